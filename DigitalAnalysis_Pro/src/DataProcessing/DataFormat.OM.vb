' For each ticker row in PriceData.RSTable, this filters PriceData.MainTable to that ticker with
' the newest bar first, averages its daily high-low ranges and reads a base price from the live
' text file. It then measures that average against the R1-R4 and S1-S4 levels and the Formulas
' H3/H4/L3/L4 values, and writes the resulting levels into the HH, LL, SS, QQ, L3+2 and S3
' columns. MainTable's RowFilter and Sort are changed for each ticker and stay set to the last one
' afterwards. SubList is one shared scratch list that is cleared after every selection step.
Namespace DataProcessing
Partial Public Class DataFormat

    Public Shared Function GetOM() As DataTable


        Dim OM As New DataTable
        Dim codeData As New DataView
        Dim ups As Double
        Dim downs As Double
        Dim ups_l3_2 As Double
        Dim ups2 As Double
        Dim downs2 As Double
        Dim ups2_l3_2 As Double
        Dim l3_2 As Double


        Dim l1 As Double, r1 As Double
        Dim l2 As Double, r2 As Double
        Dim l3 As Double, r3 As Double
        Dim l4 As Double
        Dim a1 As Double, a2 As Double
        Dim s1 As Double, s2 As Double, s3 As Double, s4 As Double, c2 As Double
        Dim Open As Double

        Dim SubList As New ArrayList

        ' Every column is typed String, so the Double values assigned below are stored as text,
        ' and SS is read back through CDbl before the second Max.
        OM.Columns.Add("CodeID", GetType(System.String))

        OM.Columns.Add("Company", GetType(System.String))

        OM.Columns.Add("avr", GetType(System.String))

        OM.Columns.Add("HH", GetType(System.String))
        OM.Columns.Add("LL", GetType(System.String))
        OM.Columns.Add("SS", GetType(System.String))
        OM.Columns.Add("QQ", GetType(System.String))

        OM.Columns.Add("L3+2", GetType(System.String))
        OM.Columns.Add("S3", GetType(System.String))

        For i As Short = 0 To PriceData.RSTable.Count - 1

            Dim rang As Double = 0.0, row As DataRow = OM.NewRow()


            row(0) = PriceData.RSTable(i).Row("CodeID")
            row(1) = PriceData.RSTable(i).Row("Company")

            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"

            PriceData.MainTable.Sort = "Date Desc"

            Dim high As Double, low As Double
            Dim inc_temp As Short

            ' After the descending date sort, index 0 is the newest bar, so the ticker needs at
            ' least one price row here.
            high = PriceData.MainTable(0).Row("high")
            low = PriceData.MainTable(0).Row("low")
            c2 = PriceData.MainTable(0).Row("Close")
            Open = PriceData.MainTable(0).Row("Open")
            Dim dblPR_C As Double
            ' On a flat bar (high = low), the previous day is merged in to get a usable range, and
            ' 20 is added to SS later, when the ticker has a previous day.
            If high = low AndAlso PriceData.MainTable.Count > 1 Then ' the current high equals the low
                high = Math.Max(PriceData.MainTable(1).Row("high"), PriceData.MainTable(0).Row("high"))
                low = Math.Min(PriceData.MainTable(1).Row("low"), PriceData.MainTable(0).Row("low"))
                Open = PriceData.MainTable(1).Row("Open")
                inc_temp = 20
            Else
                high = PriceData.MainTable(0).Row("high")
                low = PriceData.MainTable(0).Row("low")
                Open = PriceData.MainTable(0).Row("Open")
                inc_temp = 0
            End If
            ' This always uses the newest bar's own high and low, even when the flat-bar branch
            ' widened high and low.
            Dim HLC_Avr2 As Double = Formulas.GetRange(PriceData.MainTable(0).Row("high"), PriceData.MainTable(0).Row("low"))
            dblPR_C = PriceData.MainTable(0).Row("Close")
            For j As Short = 0 To PriceData.MainTable.Count - 1
                rang += PriceData.MainTable(j).Row("high") - PriceData.MainTable(j).Row("low")
            Next
            ' Mean daily range over all of the ticker's bars, for example ranges 2, 4 and 3 give 9
            ' / 3 = 3.
            Dim tAvr As Double = rang / PriceData.MainTable.Count

            row(2) = tAvr

            ' L3+2 is set before the live-data check, but the row is added to the table only at
            ' the end. With close 50, high 52 and low 48: 50 - 4 * 1.1 / 2 + 2 = 49.8.
            row(7) = Math.Round((PriceData.MainTable(0).Row("close")) - ((high - low) * 1.1 / 2) + 2, 2)
            ' The live file is reread for every stock. A code with no matching row is left out.
            codeData.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

            codeData.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
            If codeData.Count = 0 Then Continue For

            Dim Upper6 As Double
            ' At end of day the live price is the base. Otherwise price minus change is used.
            ' Upper7 and Upper8 are a 10% band around it, so 20 gives 22 and 18.
            If PriceData.EndDay = True Then
                Upper6 = codeData(0).Row("pr")
            Else
                Upper6 = codeData(0).Row("pr") - codeData(0).Row("ch")
            End If

            Dim Upper7 As Double, Upper8 As Double

            Upper7 = Upper6 + Upper6 * 0.1
            Upper8 = Upper6 - Upper6 * 0.1

            'hh' take-profit Q3
            a1 = tAvr + Upper6
            l1 = Math.Abs(a1 - PriceData.RSTable(i).Row("R1"))
            r1 = Math.Abs(a1 - PriceData.RSTable(i).Row("R2"))
            l2 = Math.Abs(a1 - PriceData.RSTable(i).Row("R3"))
            r2 = Math.Abs(a1 - PriceData.RSTable(i).Row("R4"))
            l3 = Math.Abs(a1 - Formulas.GetH3(dblPR_C, HLC_Avr2))
            r3 = Math.Abs(a1 - Formulas.GetH4(dblPR_C, HLC_Avr2))
            SubList.Add(a1)
            SubList.Add(l1)
            SubList.Add(r1)
            SubList.Add(l2)
            SubList.Add(r2)
            SubList.Add(l3)
            SubList.Add(r3)
            ' After sorting, Q3 is the smallest of a1 and its absolute distances to the six
            ' resistance-side levels. Because a1 is in the list, Q3 never exceeds a1.
            SubList.Sort()
            Dim Q3 As Double
            Q3 = SubList(0)
            SubList.Clear()

            'll' take-profit q3Low
            a2 = Upper6 - tAvr

            s1 = Math.Abs(a2 - PriceData.RSTable(i).Row("S1"))
            s2 = Math.Abs(a2 - PriceData.RSTable(i).Row("S2"))
            s3 = Math.Abs(a2 - PriceData.RSTable(i).Row("S3"))
            s4 = Math.Abs(a2 - PriceData.RSTable(i).Row("S4"))
            l3_2 = Math.Abs(a2 - Formulas.GetL3(dblPR_C, HLC_Avr2))
            l4 = Math.Abs(a2 - Formulas.GetL4(dblPR_C, HLC_Avr2))
            SubList.Add(a2)
            SubList.Add(s1)
            SubList.Add(s2)
            SubList.Add(s3)
            SubList.Add(s4)
            SubList.Add(l3_2)
            SubList.Add(l4)
            ' q3Low is picked the same way from a2 and its distances to the six support-side
            ' levels.
            SubList.Sort()
            Dim q3Low As Double
            q3Low = SubList(0)
            SubList.Clear()

            ups = a1 + Q3
            downs = a1 - q3Low
            ups_l3_2 = a1

            ' The ElseIf chain adds at most one candidate, the first one below Upper7, so the sort
            ' and the last-element pick return that value. With base 20 and average range 1: a1 =
            ' 21, Upper7 = 22, and Q3 = 0.5 gives HH = 21.5. If no candidate qualifies, HH falls
            ' back to Upper7.
            If (ups < Upper7) Then
                SubList.Add(ups)
            ElseIf (downs < Upper7) Then
                SubList.Add(downs)
            ElseIf (ups_l3_2 < Upper7) Then
                SubList.Add(ups_l3_2)
            End If

            SubList.Sort()

            If (SubList.Count() = 0) Then
                row(3) = Math.Round(Upper7, 2)
            Else
                row(3) = Math.Round(SubList(SubList.Count() - 1), 2)
            End If
            SubList.Clear()

            ups2 = a2 + Q3
            downs2 = a2 - q3Low
            ups2_l3_2 = a2

            ' This mirrors HH: LL takes the first of ups2, downs2 and a2 that lies above Upper8,
            ' or else Upper8.
            If (ups2 > Upper8) Then
                SubList.Add(ups2)
            ElseIf (downs2 > Upper8) Then
                SubList.Add(downs2)
            ElseIf (ups2_l3_2 > Upper8) Then
                SubList.Add(ups2_l3_2)
            End If

            SubList.Sort()

            If (SubList.Count() = 0) Then
                row(4) = Math.Round(Upper8, 2)
            Else
                row(4) = Math.Round(SubList(0), 2)
            End If
            SubList.Clear()

            ' SS is the largest of the three HH candidates, plus 20 on a flat bar. Unlike HH, it
            ' is not held under Upper7.
            row(5) = Math.Max(ups, downs)
            row(5) = Math.Max(CDbl(row(5)), ups_l3_2) + inc_temp

            Dim strQQ_S, strQQ_R As String

            strQQ_S = Formulas.GetNext_S(codeData(0).Row("pr"), PriceData.RSTable(i).Row("S1"), PriceData.RSTable(i).Row("S2"), PriceData.RSTable(i).Row("S3"), PriceData.RSTable(i).Row("S4"), PriceData.RSTable(i).Row("R1"), PriceData.RSTable(i).Row("R2"), PriceData.RSTable(i).Row("R3"), PriceData.RSTable(i).Row("R4"), PriceData.RSTable(i).Row("P"))
            strQQ_R = Formulas.GetNext_R(codeData(0).Row("pr"), PriceData.RSTable(i).Row("S1"), PriceData.RSTable(i).Row("S2"), PriceData.RSTable(i).Row("S3"), PriceData.RSTable(i).Row("S4"), PriceData.RSTable(i).Row("R1"), PriceData.RSTable(i).Row("R2"), PriceData.RSTable(i).Row("R3"), PriceData.RSTable(i).Row("R4"), PriceData.RSTable(i).Row("P"))
            ' QQ is high + 2 * (P - low) unless that exceeds Upper7, in which case the GetNext_R
            ' result from the live price is used instead.
            If Math.Round(high + (2 * (PriceData.RSTable(i).Row("P") - low)), 2) > Upper7 Then
                row(6) = strQQ_R
            Else
                row(6) = Math.Round(high + (2 * (PriceData.RSTable(i).Row("P") - low)), 2)
            End If

            ' S3 is low - 2 * (high - P), for example 48 - 2 * (52 - 50) = 44. If that falls below
            ' Upper8, the GetNext_S result replaces it.
            If Math.Round(low - (2 * (high - PriceData.RSTable(i).Row("P"))), 2) < Upper8 Then
                row(8) = strQQ_S
            Else
                row(8) = Math.Round(low - (2 * (high - PriceData.RSTable(i).Row("P"))), 2)
            End If

            ' Tickers without a live row skip this step, so OM can have fewer rows than RSTable.
            OM.Rows.Add(row)
        Next

        Return OM
    End Function
End Class
End Namespace
