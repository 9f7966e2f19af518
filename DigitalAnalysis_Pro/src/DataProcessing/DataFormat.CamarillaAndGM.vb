' Builds two display tables of price levels for every stock listed in PriceData.RSTable. It
' combines each stock's stored daily bars in PriceData.MainTable with its live quote, read from
' the tab-delimited 1.txt in the application folder. GetCamarilla derives L4, L3, H3 and H4 from
' the latest close and a bar range through Formulas, then adds the next support and resistance for
' the live price. GetGMM picks targets from the stock's stored levels according to its DayTrend
' text, and sets a band 10% either side of a base price. Both reset the shared MainTable view's
' RowFilter and Sort for each code, so those settings stay on the last code after a call, and both
' leave out stocks absent from the live file.
Imports System.Data


Namespace DataProcessing
Partial Public Class DataFormat

    ''' <summary>
    ''' Returns one row per listed stock that has a live quote, rereading the live file on each
    ''' call; column indexes used below follow the order the columns are added.
    ''' </summary>
    Public Shared Function GetCamarilla() As DataTable
        Dim Cl As Double
        Dim DV As New DataView
        DV.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

        Dim DT As New DataTable
        DT.Columns.Add("CodeID", Type.GetType("System.String"))
        DT.Columns.Add("Company", Type.GetType("System.String"))
        DT.Columns.Add("L4", Type.GetType("System.Double"))
        DT.Columns.Add("L3", Type.GetType("System.Double"))
        DT.Columns.Add("P", Type.GetType("System.Double"))
        DT.Columns.Add("H3", Type.GetType("System.Double"))
        DT.Columns.Add("H4", Type.GetType("System.Double"))
        DT.Columns.Add("Next_S", Type.GetType("System.String"))
        DT.Columns.Add("Next_R", Type.GetType("System.String"))
        DT.Columns.Add("Pr", Type.GetType("System.String"))
        DT.Columns.Add("CL", Type.GetType("System.String"))

        For i As Short = 0 To PriceData.RSTable.Count - 1
            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
            ' Sorting by date descending makes row 0 the latest stored bar and row 1 the one
            ' before, so the ticker needs at least one stored bar.
            PriceData.MainTable.Sort = "Date Desc"
            Dim Yhigh As Double = PriceData.MainTable(0).Row("high")
            Dim YLow As Double = PriceData.MainTable(0).Row("low")
            Cl = PriceData.MainTable(0).Row("Close")
            Dim Yopen As Double = PriceData.MainTable(0).Row("Open")
            ' A high equal to the low means the latest bar has no range, so the previous bar's
            ' high, low and open are used instead, when the ticker has a previous bar.
            If Yhigh = YLow AndAlso PriceData.MainTable.Count > 1 Then
                ' For example, if the latest bar has high and low both 10 and the previous bar has
                ' high 11 and low 9, the range is built from 11 and 9 while Cl stays at the latest
                ' close of 10.
                Yhigh = Math.Max(PriceData.MainTable(1).Row("high"), PriceData.MainTable(0).Row("high"))
                YLow = Math.Min(PriceData.MainTable(1).Row("low"), PriceData.MainTable(0).Row("low"))
                Yopen = PriceData.MainTable(1).Row("Open")
            Else
                Yhigh = PriceData.MainTable(0).Row("high")
                YLow = PriceData.MainTable(0).Row("low")
                Yopen = PriceData.MainTable(0).Row("Open")
            End If

            ' The range from the chosen high and low feeds all four level formulas together with
            ' Cl.
            Dim Range As Double = Formulas.GetRange(Yhigh, YLow)
            Dim drrow As DataRow
            drrow = DT.NewRow
            drrow(0) = PriceData.RSTable(i).Row("CodeID")
            drrow(1) = PriceData.RSTable(i).Row("Company")
            drrow(2) = Math.Round(Formulas.GetL4(Cl, Range), 2)
            drrow(3) = Math.Round(Formulas.GetL3(Cl, Range), 2)
            ' P is taken as already stored for the stock, not recomputed from this bar.
            drrow(4) = Math.Round(PriceData.RSTable(i).Row("P"), 2)
            drrow(5) = Math.Round(Formulas.GetH3(Cl, Range), 2)
            drrow(6) = Math.Round(Formulas.GetH4(Cl, Range), 2)
            ' DV(0) is the first live quote for this code. A stock missing from the live file
            ' is left out.
            DV.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
            If DV.Count = 0 Then Continue For
            ' Formulas compares the live price against the stored S1 to S4, R1 to R4 and P levels;
            ' a text result is stored as it is, and only a numeric one is rounded.
            Dim Next_S As Object = Formulas.GetNext_S(DV(0).Row("pr"), PriceData.RSTable(i).Row("S1"), PriceData.RSTable(i).Row("S2"), PriceData.RSTable(i).Row("S3"), PriceData.RSTable(i).Row("S4"), PriceData.RSTable(i).Row("R1"), PriceData.RSTable(i).Row("R2"), PriceData.RSTable(i).Row("R3"), PriceData.RSTable(i).Row("R4"), PriceData.RSTable(i).Row("P"))
            If Next_S.GetType.ToString = "System.String" Then
                drrow(7) = Next_S
            Else
                drrow(7) = Math.Round(CDbl(Next_S), 2)
            End If
            Dim Next_R As Object = Formulas.GetNext_R(DV(0).Row("pr"), PriceData.RSTable(i).Row("S1"), PriceData.RSTable(i).Row("S2"), PriceData.RSTable(i).Row("S3"), PriceData.RSTable(i).Row("S4"), PriceData.RSTable(i).Row("R1"), PriceData.RSTable(i).Row("R2"), PriceData.RSTable(i).Row("R3"), PriceData.RSTable(i).Row("R4"), PriceData.RSTable(i).Row("P"))
            If Next_R.GetType.ToString = "System.String" Then
                drrow(8) = Next_R
            Else
                drrow(8) = Math.Round(CDbl(Next_R), 2)
            End If

            drrow(9) = DV(0).Row("pr")
            ' CL holds the latest bar's close even when the previous bar supplied the range.
            drrow(10) = Cl
            ' A row is added only here, so a row built for a stock without a live quote is
            ' dropped.
            DT.Rows.Add(drrow)
        Next
        Return DT
    End Function

    ''' <summary>
    ''' Unlike GetCamarilla, the live-quote check comes first, so MainTable's filter and sort are
    ''' changed only for quoted stocks; every column holds text.
    ''' </summary>
    Public Shared Function GetGMM() As DataTable
        Dim DV As New DataView
        DV.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

        Dim DT As New DataTable
        DT.Columns.Add("CodeID", Type.GetType("System.String"))
        DT.Columns.Add("Company", Type.GetType("System.String"))
        DT.Columns.Add("Price", Type.GetType("System.String"))
        DT.Columns.Add("A", Type.GetType("System.String"))
        DT.Columns.Add("B", Type.GetType("System.String"))
        DT.Columns.Add("C", Type.GetType("System.String"))
        DT.Columns.Add("D", Type.GetType("System.String"))
        DT.Columns.Add("DayTrend", Type.GetType("System.String"))
        DT.Columns.Add("X", Type.GetType("System.String"))
        DT.Columns.Add("Y", Type.GetType("System.String"))

        DT.Columns.Add("CL", Type.GetType("System.String"))

        For i As Short = 0 To PriceData.RSTable.Count - 1
            DV.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
            If DV.Count = 0 Then Continue For
            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
            PriceData.MainTable.Sort = "Date Desc"
            Dim dr As DataRow
            dr = DT.NewRow
            dr(0) = PriceData.RSTable(i).Row("CodeID")
            dr(1) = PriceData.RSTable(i).Row("Company")
            dr(2) = DV(0).Row("pr")
            ' The first case fills A to D with one fixed text. The second takes R1 and R2 as A and
            ' B, and the third takes S1 and S2; both use P as C and the opposite first level as D,
            ' rounded to whole numbers. Any other trend value leaves A to D empty.
            Select Case PriceData.RSTable(i).Row("DayTrend")
                Case "متذبذب"
                    dr(3) = "غير واضح"
                    dr(4) = "غير واضح"
                    dr(5) = "غير واضح"
                    dr(6) = "غير واضح"
                Case "صعود"
                    dr(3) = Math.Round(PriceData.RSTable(i).Row("R1"), 0)
                    dr(4) = Math.Round(PriceData.RSTable(i).Row("R2"), 0)
                    dr(5) = Math.Round(PriceData.RSTable(i).Row("P"), 0)
                    dr(6) = Math.Round(PriceData.RSTable(i).Row("S1"), 0)
                Case "هبوط"
                    dr(3) = Math.Round(PriceData.RSTable(i).Row("S1"), 0)
                    dr(4) = Math.Round(PriceData.RSTable(i).Row("S2"), 0)
                    dr(5) = Math.Round(PriceData.RSTable(i).Row("P"), 0)
                    dr(6) = Math.Round(PriceData.RSTable(i).Row("R1"), 0)
            End Select


            dr(7) = PriceData.RSTable(i).Row("DayTrend")
            Dim Pr As Double

            ' With EndDay off, the live change ch is taken from the live price, so pr 52 with ch 2
            ' gives a base of 50; with EndDay on, the live price is the base.
            If PriceData.EndDay Then
                Pr = DV(0).Row("pr")
            Else
                Pr = DV(0).Row("pr") - DV(0).Row("ch")
            End If

            ' X and Y sit 10% above and below the base, so a base of 50 gives 55 and 45.
            dr(8) = Math.Round(Pr + (Pr * 0.1), 2)
            dr(9) = Math.Round(Pr - (Pr * 0.1), 2)
            ' The latest stored close, from row 0 of the date-descending view.
            dr(10) = PriceData.MainTable(0).Row("Close")
            DT.Rows.Add(dr)
        Next
        Return DT
    End Function




End Class
End Namespace
