' Produces three per-stock report tables by combining a live quote file, a comma-separated history
' file and the shared PriceData views. Every function walks PriceData.RSTable and narrows the
' shared views with a RowFilter built from the row's CodeID. It then reads row 0 or the last row,
' so each read depends on the filter set just above it. A code with no row in the live file
' produces no output row. Cells a branch does not set stay DBNull. Filters and sorts applied to
' the shared PriceData views stay in place after each function returns, matching the last code
' visited.
Namespace DataProcessing
Partial Public Class DataFormat
#Region "P Functions"

    ''' <summary>
    ''' بتاع توظيف رأس المال فقط
    ''' </summary>
    Public Shared Function ExpectedOperationsForRisk() As DataTable
        ' Builds one row per code other than TASI. A buy signal needs both the rebuilt open and
        ' the latest stored close to be above the code's P value from RSTable. Only then are the
        ' entry, target and stop columns filled from Formulas levels on the latest close and
        ' range.
        Dim LiveDataView As New DataView
        Dim HisDataView As DataView
        Dim NewRow As DataRow
        Dim ResTable As DataTable
        Dim Open, Close, D3, D4, Range, High, Low As Double

        ' Live quotes come from 1.txt in the application folder, tab separated; this method reads
        ' its Code, pr, ch, buy, Sell and Vol columns.
        LiveDataView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        ' The history view loaded here is used only as an argument to GetGC in this method.
        HisDataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 10).DefaultView
        ResTable = New DataTable

        With ResTable
            .Columns.Add("CodeID", Type.GetType("System.String"))
            .Columns.Add("Company", Type.GetType("System.String"))
            .Columns.Add("Price", Type.GetType("System.Double"))
            .Columns.Add("OP", Type.GetType("System.String"))
            .Columns.Add("P", Type.GetType("System.Double"))
            .Columns.Add("L3", Type.GetType("System.Double"))
            .Columns.Add("X", Type.GetType("System.Double"))
            .Columns.Add("Y", Type.GetType("System.Double"))
            .Columns.Add("Stop", Type.GetType("System.Double"))
            .Columns.Add("B", Type.GetType("System.String"))
        End With

        Dim i As Short
        For i = 0 To PriceData.RSTable.Count - 1
            If PriceData.RSTable(i).Row("CodeID") <> "TASI" Then
                ' BasicData is narrowed to this code so that BasicData(0) in the GetGC call reads
                ' this code's V2.
                PriceData.BasicData.RowFilter = "CodeID='" & PriceData.RSTable(i).Row("CodeID") & "'"
                LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                If LiveDataView.Count = 0 Then Continue For
                ' Before the end of day the open is rebuilt as price minus change, e.g. pr 25.4
                ' and ch 0.6 give 24.8. A code with no live row is left out.
                If PriceData.EndDay Then
                    Open = LiveDataView(0).Row("pr")
                Else
                    Open = LiveDataView(0).Row("pr") - LiveDataView(0).Row("ch")
                End If
                PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
                ' Sorting by date descending puts the latest stored bar at index 0 and the one
                ' before it at index 1.
                PriceData.MainTable.Sort = "Date Desc"
                High = PriceData.MainTable(0).Row("high")
                Low = PriceData.MainTable(0).Row("low")
                Close = PriceData.MainTable(0).Row("Close")
                D3 = PriceData.MainTable(0).Row("Open")
                ' A latest bar with high equal to low has no range, so the previous session is
                ' merged in, when the ticker has a previous session.
                If High = Low AndAlso PriceData.MainTable.Count > 1 Then
                    High = Math.Max(PriceData.MainTable(1).Row("high"), PriceData.MainTable(0).Row("high"))
                    Low = Math.Min(PriceData.MainTable(1).Row("low"), PriceData.MainTable(0).Row("low"))
                    D3 = PriceData.MainTable(1).Row("Open")
                Else
                    High = PriceData.MainTable(0).Row("high")
                    Low = PriceData.MainTable(0).Row("low")
                    D3 = PriceData.MainTable(0).Row("Open")
                End If

                ' Range comes from the possibly merged high and low, but D4 below is always the
                ' latest bar's close. The levels are therefore centred on the last close even when
                ' two sessions were merged.
                Range = Formulas.GetRange(High, Low)
                D4 = PriceData.MainTable(0).Row("Close")

                LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                NewRow = ResTable.NewRow
                NewRow.Item(0) = PriceData.RSTable(i).Row("CodeID")
                NewRow.Item(1) = PriceData.RSTable(i).Row("Company")
                NewRow.Item(2) = LiveDataView(0).Row("pr")
                ' Both comparisons must hold. For example, with P 20, an open of 20.5 and a close
                ' of 19.8, the code is not marked.
                If (Open > PriceData.RSTable(i).Row("P") And D4 > PriceData.RSTable(i).Row("P")) Then
                    NewRow.Item(3) = "شراء"
                    ' The two bounds of the entry zone are the midpoint of P and L3, and L3 minus
                    ' 1; the larger goes to P and the smaller to L3. For P 20 and L3 21 the
                    ' midpoint is 20.5 and L3 minus 1 is 20, giving P 20.5 and L3 20.
                    NewRow.Item(4) = Math.Round(Math.Max((PriceData.RSTable(i).Row("P") + Formulas.GetL3(D4, Range)) / 2, Formulas.GetL3(D4, Range) - 1), 1)
                    NewRow.Item(5) = Math.Round(Math.Min((PriceData.RSTable(i).Row("P") + Formulas.GetL3(D4, Range)) / 2, Formulas.GetL3(D4, Range) - 1), 1)
                    ' X is the H3 level, Y is the code's R1 value and Stop sits one unit below L4,
                    ' each rounded to one decimal.
                    NewRow.Item(6) = Math.Round(Formulas.GetH3(D4, Range), 1)
                    NewRow.Item(7) = Math.Round(PriceData.RSTable(i).Row("R1"), 1)
                    NewRow.Item(8) = Math.Round(Formulas.GetL4(D4, Range) - 1, 1)
                    ' GetGC receives L3, the lower of R1 and H3 as an upper bound, L4, the live
                    ' buy to Sell ratio, the live volume and this code's V2 from BasicData.
                    NewRow.Item(9) = GetGC(HisDataView, PriceData.RSTable(i).Row("CodeID"), Formulas.GetL3(D4, Range), Math.Min(PriceData.RSTable(i).Row("R1"), Formulas.GetH3(D4, Range)), Formulas.GetL4(D4, Range), LiveDataView(0).Row("buy") / LiveDataView(0).Row("Sell"), LiveDataView(0).Row("Vol"), PriceData.BasicData(0).Row("V2"))
                Else
                    ' Codes that do not qualify get the placeholder in OP and B only; the numeric
                    ' level columns stay DBNull.
                    NewRow.Item(3) = "-----"
                    NewRow.Item(9) = "-----"
                End If

                ResTable.Rows.Add(NewRow)
            End If

        Next

        Dim NoBuy As Boolean
        NoBuy = True
        Dim j As Short
        For j = 0 To ResTable.Rows.Count - 1
            If ResTable.Rows(j).Item(3) = "شراء" Then
                NoBuy = False
            End If
        Next
        If NoBuy Then
        End If

        Return ResTable
    End Function

    ''' <summary>
    ''' اعلى حجم تداول فى عدد ايام لسهم
    ''' </summary>
    Public Shared Function VolAnalysis() As DataTable
        ' For each code other than TASI, builds volume bands from its history volumes and averages
        ' them. It then labels the live relative volume against that average and the live price
        ' against the RSTable P value.
        Dim LiveDataView As New DataView
        Dim HisDataView As DataView
        Dim NewRow As DataRow
        Dim ResTable As DataTable
        Dim Open, Close, D3, D4, Range As Double

        Dim VolArr As New ArrayList
        Dim VolRange As Object
        Dim Max, Min, Vol, P As Double

        Dim MidVol, Vol3x, Vol4x, Vol4, VolH3, VolH4, ReferenVol, ReVol As Double

        LiveDataView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        ' The loader is called with 5, and the averaging below divides by the same 5.
        HisDataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 5).DefaultView

        ResTable = New DataTable

        With ResTable
            .Columns.Add("CodeID", Type.GetType("System.String"))
            .Columns.Add("Company", Type.GetType("System.String"))
            .Columns.Add("Price", Type.GetType("System.Double"))
            .Columns.Add("ReVol", Type.GetType("System.String"))
            .Columns.Add("VolL3", Type.GetType("System.String"))
            .Columns.Add("VolH3", Type.GetType("System.Double"))
            .Columns.Add("VolH4", Type.GetType("System.Double"))
            .Columns.Add("VolL4", Type.GetType("System.String"))
            .Columns.Add("M", Type.GetType("System.Double"))
            .Columns.Add("g", Type.GetType("System.String"))
            .Columns.Add("k", Type.GetType("System.String"))
        End With

        Dim i, j As Short
        For i = 0 To PriceData.RSTable.Count - 1
            If PriceData.RSTable(i).Row("CodeID") <> "TASI" Then
                PriceData.BasicData.RowFilter = "CodeID='" & PriceData.RSTable(i).Row("CodeID") & "'"
                LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                If LiveDataView.Count = 0 Then Continue For
                If PriceData.EndDay Then ' if it is end Day
                    Open = LiveDataView(0).Row("pr")
                Else
                    Open = LiveDataView(0).Row("pr") - LiveDataView(0).Row("ch")
                End If

                PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
                PriceData.MainTable.Sort = "Date Desc"

                LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                HisDataView.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"

                ' VolArr and MidVol are declared outside the loop and reset only at its bottom, so
                ' they hold one code's values at a time. A code with no history rows leaves VolArr
                ' empty, and VolArr(0) below then fails.
                For j = 0 To HisDataView.Count - 1 'loop for all days(Default 5x)
                    VolArr.Add(HisDataView(j).Row("Vol"))
                Next
                ' The first and last volumes are captured before the sort reorders the list. Vol4,
                ' the last volume in the view's order, is the centre of the bands.
                Vol = VolArr(0)
                Vol4 = VolArr(VolArr.Count - 1)
                VolArr.Sort()
                Max = VolArr(VolArr.Count - 1)
                Min = VolArr(0)
                VolRange = Max - Min

                ' The bands spread 1.1 times the volume range around Vol4 in quarters and halves.
                ' With Vol4 1000, Max 1200 and Min 800 the range is 400, so Vol4x is 890, Vol3x
                ' 780, VolH3 1110 and VolH4 1220.
                Vol4x = Vol4 - VolRange * 1.1 / 4
                Vol3x = Vol4 - VolRange * 1.1 / 2
                VolH3 = Vol4 + VolRange * 1.1 / 4
                VolH4 = Vol4 + VolRange * 1.1 / 2
                ReVol = LiveDataView(0).Row("Rvol")
                For j = 0 To VolArr.Count - 1
                    MidVol = MidVol + VolArr(j)
                Next
                ' The sum is divided by the fixed 5, so M equals the mean only when the code has
                ' exactly five history rows. With four rows summing to 4000 it is 800.
                MidVol = MidVol / 5

                NewRow = ResTable.NewRow
                NewRow.Item(0) = PriceData.RSTable(i).Row("CodeID")
                NewRow.Item(1) = PriceData.RSTable(i).Row("Company")
                NewRow.Item(2) = LiveDataView(0).Row("pr")
                NewRow.Item(3) = ReVol
                ' Vol4x fills the VolL3 column and Vol3x the VolL4 column. A band below zero is
                ' shown as the placeholder instead of a negative volume.
                If Vol4x < 0 Then
                    NewRow.Item(4) = "-----"
                Else
                    NewRow.Item(4) = Math.Round(Vol4x, 0)
                End If
                NewRow.Item(5) = Math.Round(VolH3, 0)
                NewRow.Item(6) = Math.Round(VolH4, 0)
                If Vol3x < 0 Then
                    NewRow.Item(7) = "-----"
                Else
                    NewRow.Item(7) = Math.Round(Vol3x, 0)
                End If

                NewRow.Item(8) = Math.Round(MidVol, 0)
                ' ReVol sits in a string column while M is a double, so the comparison runs on
                ' converted values. For a numeric ReVol exactly one of the three labels applies.
                If NewRow.Item(3) > NewRow.Item(8) Then
                    NewRow.Item(9) = "جيد"
                ElseIf NewRow.Item(3) < NewRow.Item(8) Then
                    NewRow.Item(9) = "منخفض"
                ElseIf NewRow.Item(3) = NewRow.Item(8) Then
                    NewRow.Item(9) = "متوسط"
                End If
                ' P is rounded to two decimals before it is compared with the live price in column
                ' 2. A price of 25.40 against a P of 25.404 therefore counts as equal.
                ReferenVol = Math.Round(PriceData.RSTable(i).Row("P"), 2)
                If NewRow.Item(2) > ReferenVol Then
                    NewRow.Item(10) = "صعود"
                ElseIf NewRow.Item(2) < ReferenVol Then
                    NewRow.Item(10) = "هبوط"
                ElseIf NewRow.Item(2) = ReferenVol Then
                    NewRow.Item(10) = "متذبذب"
                End If
                ResTable.Rows.Add(NewRow)
            End If
            ' These resets sit outside the TASI check, so they also run after TASI. A code skipped
            ' by Continue For never filled them, so nothing carries over to the next code.
            MidVol = 0
            VolArr.Clear()
        Next
        Return ResTable
    End Function

    ''' <summary>
    ''' فيبوناتشي آجل
    ''' </summary>
    Public Shared Function Feb(ByVal NumDay As Integer) As DataTable
        ' Takes the highest high and lowest low from each code's history rows and projects
        ' Fibonacci ratio levels from them. Unlike the two functions above, it does not skip TASI.
        Dim LiveDataView As New DataView
        Dim HisDataView As DataView
        Dim NewRow As DataRow
        Dim ResTable As DataTable
        Dim VolArr As New ArrayList
        Dim Open, Close, D3, D4, Range, TempVar, Max, Min, Vol, P As Double
        Dim MidVol, Vol3x, Vol4x As Double

        LiveDataView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        ' NumDay is passed straight to the history loader; the swing high and low come from
        ' whatever rows it returns for each ticker.
        HisDataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", NumDay).DefaultView

        ResTable = New DataTable

        With ResTable
            .Columns.Add("CodeID", Type.GetType("System.String"))
            .Columns.Add("Company", Type.GetType("System.String"))
            .Columns.Add("Price", Type.GetType("System.Double"))
            .Columns.Add("0", Type.GetType("System.String"))
            .Columns.Add("23", Type.GetType("System.String"))
            .Columns.Add("38", Type.GetType("System.Double"))
            .Columns.Add("50", Type.GetType("System.Double"))
            .Columns.Add("61", Type.GetType("System.String"))
            .Columns.Add("76", Type.GetType("System.Double"))
        End With
        Dim i As Short
        For i = 0 To PriceData.RSTable.Count - 1

            ' The row is created before the live check, so a code skipped by Continue For leaves a
            ' row that is never added.
            NewRow = ResTable.NewRow
            PriceData.BasicData.RowFilter = "CodeID='" & PriceData.RSTable(i).Row("CodeID") & "'"
            LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
            If LiveDataView.Count = 0 Then Continue For
            If PriceData.EndDay Then
                Open = LiveDataView(0).Row("pr")
            Else
                Open = LiveDataView(0).Row("pr") - LiveDataView(0).Row("ch")
            End If

            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
            PriceData.MainTable.Sort = "Date Desc"

            LiveDataView.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"

            Dim TheHigh, TheLow As Double
            Dim TheDateH, TheDateL As String
            HisDataView.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
            ' Sorting ascending by high puts the highest high last, and sorting by low puts the
            ' lowest low first. Each lookup needs at least one history row for the code.
            HisDataView.Sort = "high"
            TheHigh = HisDataView(HisDataView.Count - 1).Row("high")
            TheDateH = HisDataView(HisDataView.Count - 1).Row("date")

            HisDataView.Sort = "low"
            TheLow = HisDataView(0).Row("low")
            TheDateL = HisDataView(0).Row("date")

            NewRow.Item(0) = PriceData.RSTable(i).Row("CodeID")
            NewRow.Item(1) = PriceData.RSTable(i).Row("Company")
            NewRow.Item(2) = LiveDataView(0).Row("pr")
            ' Dates are compared as strings, so which swing counts as later follows the text order
            ' of the date field.
            If TheDateH > TheDateL Then
                ' When the high is later than the low, column 0 shows the low and the levels
                ' extend above the high. With high 30 and low 20, the 23 column is 32.36 and the
                ' 76 column is 37.64.
                NewRow.Item(3) = TheLow
                NewRow.Item(4) = Math.Round(TheHigh + (TheHigh - TheLow) * 0.236, 2)
                NewRow.Item(5) = Math.Round(TheHigh + (TheHigh - TheLow) * 0.382, 2)
                NewRow.Item(6) = Math.Round(TheHigh + (TheHigh - TheLow) * 0.5, 2)
                NewRow.Item(7) = Math.Round(TheHigh + (TheHigh - TheLow) * 0.618, 2)
                NewRow.Item(8) = Math.Round(TheHigh + (TheHigh - TheLow) * 0.764, 2)
            Else
                ' Otherwise column 0 shows the high, and the levels lie inside the swing, measured
                ' up from the low. High 30 and low 20 give 22.36 in the 23 column and 27.64 in the
                ' 76 column.
                NewRow.Item(3) = TheHigh
                NewRow.Item(4) = Math.Round(TheLow + (TheHigh - TheLow) * 0.236, 2)
                NewRow.Item(5) = Math.Round(TheLow + (TheHigh - TheLow) * 0.382, 2)
                NewRow.Item(6) = Math.Round(TheLow + (TheHigh - TheLow) * 0.5, 2)
                NewRow.Item(7) = Math.Round(TheLow + (TheHigh - TheLow) * 0.618, 2)
                NewRow.Item(8) = Math.Round(TheLow + (TheHigh - TheLow) * 0.764, 2)
            End If
            ResTable.Rows.Add(NewRow)
        Next

        Return ResTable
    End Function

#End Region

End Class
End Namespace
