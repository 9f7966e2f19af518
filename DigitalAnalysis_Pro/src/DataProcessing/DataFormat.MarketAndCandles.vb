' Builds per-company result tables by joining two sources: the tab-separated live file 1.txt in
' the startup folder, read through DataSource.GetLiveDataFromTextFile into a local view filtered
' by Code, and the shared PriceData.MainTable history view, filtered by ticker and sorted newest
' first so that row 0 is the latest stored bar. Each public function walks PriceData.RSTable and
' skips a code with no live row. The filter and sort on the shared MainTable are changed in place
' and stay set to the last code processed, so later readers of that view see that state. Two
' private helpers score a setup from values passed in.
Imports System.Data.OleDb
Imports CLSys

Namespace DataProcessing
    Partial Public Class DataFormat


        ''' <summary>
        ''' Produces one row per code other than TASI. Columns 2 to 6 come from the latest stored
        ''' bar and columns 7 to 11 from the live row, and each group runs the same three steps: a
        ''' price-minus-average value, a midpoint against the bar's range, then two labels that pick
        ''' a classification.
        ''' </summary>
        Public Shared Function GetMState()
            Dim i As Short
            Dim Avg As Double
            Dim Val As Double
            Dim RT As New DataView
            Dim dtState As New DataTable
            Dim dr As DataRow
            ' The file is read once per call, and every code is then looked up through RowFilter
            ' on this same view.
            RT.Table = DataSource.GetLiveDataFromTextFile(vbTab, Windows.Forms.Application.StartupPath & "\1.txt")
            dtState.Columns.Add("CodeID", GetType(String))
            dtState.Columns.Add("Company", GetType(String))
            dtState.Columns.Add("IS", GetType(Double))
            dtState.Columns.Add("TS", GetType(String))
            dtState.Columns.Add("HS", GetType(Double))

            dtState.Columns.Add("YM", GetType(String))
            dtState.Columns.Add("YH", GetType(String))

            dtState.Columns.Add("IS1", GetType(Double))
            dtState.Columns.Add("TS1", GetType(String))
            dtState.Columns.Add("HS1", GetType(Double))
            dtState.Columns.Add("YM1", GetType(String))
            dtState.Columns.Add("YH1", GetType(String))
            Dim P As Double
            For i = 0 To PriceData.RSTable.Count - 1
                If PriceData.RSTable(i).Row("CodeID") <> "TASI" Then
                    dr = dtState.NewRow
                    ' A code with no row in the live file is left out. A code holding a single
                    ' quote would break the filter expression.
                    RT.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                    If RT.Count = 0 Then Continue For
                    ' Filtering and sorting the shared history view makes MainTable(0) the newest
                    ' stored bar of this ticker. A ticker with no history rows makes that index
                    ' fail.
                    PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
                    PriceData.MainTable.Sort = "Date Desc"

                    ' Val is the live traded value divided by volume, an average traded price. For
                    ' example, 4,900,000 over 100,000 gives 49.
                    Val = RT(0).Row("Val") / RT(0).Row("Vol")
                    dr(0) = PriceData.RSTable(i).Row("CodeID")
                    dr(1) = PriceData.RSTable(i).Row("Company")
                    ' With a close of 50 and Val of 49, IS is 1.00.
                    dr(2) = Math.Round((PriceData.MainTable(0).Row("Close") - Val), 2)  'IS
                    ' P is the close minus the bar's high-low range. With high 52 and low 48 it is
                    ' 50 - 4 = 46, so HS becomes (1 + 46) / 2 = 23.5.
                    P = (PriceData.MainTable(0).Row("Close") - (PriceData.MainTable(0).Row("High") - PriceData.MainTable(0).Row("Low"))) 'P
                    dr(4) = Math.Round((dr(2) + P) / 2, 2)  '   HS 
                    'P4.9=============================================================================================
                    If PriceData.MainTable(0).Row("High") = PriceData.MainTable(0).Row("Low") Then
                        dr(3) = "غير متوفر"
                        dr(5) = "----"
                        dr(6) = "----"
                    Else
                        ' The threshold is 1, not 0, so an IS of 0.5 still counts as "يبيع".
                        If dr(2) < 1 Then
                            dr(5) = "يبيع"
                        Else
                            dr(5) = "يشتري"
                        End If
                        ' A below-threshold HS on a down bar, or an at-or-above-threshold HS on an
                        ' up bar, is relabelled "يراقب". So on an up bar column 6 can only hold
                        ' "يجمع" or "يراقب", and on a down bar only "يصرف" or "يراقب".
                        If dr(4) < 1 Then
                            dr(6) = "يجمع"
                            If (PriceData.MainTable(0).Row("Close") - PriceData.MainTable(0).Row("Open")) < 0 Then dr(6) = "يراقب"
                        Else
                            dr(6) = "يصرف"
                            If (PriceData.MainTable(0).Row("Close") - PriceData.MainTable(0).Row("Open")) > 0 Then dr(6) = "يراقب"
                        End If
                        '===================================================================================================================================
                        If (PriceData.MainTable(0).Row("Close") - PriceData.MainTable(0).Row("Open")) > 0 Then
                            If dr(5) = "يشتري" And dr(6) = "يجمع" Then
                                dr(3) = "اتفاق"
                            ElseIf dr(5) = "يشتري" And dr(6) = "يراقب" Then
                                dr(3) = "صغار المتداولين"
                            ElseIf dr(5) = "يبيع" And dr(6) = "يجمع" Then
                                dr(3) = "كبار المستثمرين"
                            ElseIf dr(5) = "يبيع" And dr(6) = "يراقب" Then
                                dr(3) = "قوة شرائية"
                            End If

                        ElseIf (PriceData.MainTable(0).Row("Close") - PriceData.MainTable(0).Row("Open")) < 0 Then

                            If dr(5) = "يبيع" And dr(6) = "يصرف" Then
                                dr(3) = "اتفاق"
                            ElseIf dr(5) = "يشتري" And dr(6) = "يصرف" Then
                                dr(3) = "كبار المستثمرين"
                            ElseIf dr(5) = "يبيع" And dr(6) = "يراقب" Then
                                dr(3) = "صغار المتداولين"
                            ElseIf dr(5) = "يشتري" And dr(6) = "يراقب" Then
                                dr(3) = "قوة شرائية"
                            End If
                        Else
                            dr(3) = "<>"
                        End If
                    End If
                    'P16=======================================================================================
                    Avg = RT(0).Row("RVal") / RT(0).Row("RVol")
                    dr(7) = Math.Round((RT(0).Row("pr") - Avg), 2)  'C16
                    'C=================================================================================================
                    P = (RT(0).Row("pr") - (RT(0).Row("High") - RT(0).Row("low"))) 'P
                    dr(9) = Math.Round((dr(7) + P) / 2, 2)


                    ' Same threshold of 1 as the historical column 5.
                    If dr(7) < 1 Then
                        dr(10) = "يبيع"
                    Else
                        dr(10) = "يشتري"
                    End If
                    'F=====================================================================================================
                    If dr(9) < 1 Then
                        dr(11) = "يجمع"
                        If RT(0).Row("ch") < 0 Then dr(11) = "يراقب"
                    Else
                        dr(11) = "يصرف"
                        If RT(0).Row("ch") > 0 Then dr(11) = "يراقب"
                    End If
                    'K=====================================================================================================
                    If RT(0).Row("ch") > 0 Then
                        If dr(10) = "يبيع" And dr(11) = "يجمع" Then
                            dr(8) = "كبار المستثمرين"
                        ElseIf dr(10) = "يشتري" And dr(11) = "يراقب" Then
                            dr(8) = "صغار المتداولين"
                        ElseIf dr(10) = "يشتري" And dr(11) = "يجمع" Then
                            dr(8) = "اتفاق"
                        ElseIf dr(10) = "يبيع" And dr(11) = "يراقب" Then
                            dr(8) = "قوة شرائية"
                        End If
                    ElseIf RT(0).Row("ch") < 0 Then
                        If dr(10) = "يبيع" And dr(11) = "يصرف" Then
                            dr(8) = "اتفاق"
                        ElseIf dr(10) = "يشتري" And dr(11) = "يصرف" Then
                            dr(8) = "كبار المستثمرين"
                        ElseIf dr(10) = "يبيع" And dr(11) = "يراقب" Then
                            dr(8) = "صغار المتداولين"
                        ElseIf dr(10) = "يشتري" And dr(11) = "يراقب" Then
                            dr(8) = "قوة شرائية"
                        End If
                    Else
                        dr(8) = "<>"
                    End If

                    dtState.Rows.Add(dr)
                End If
            Next


            Return dtState

        End Function


        ''' <summary>
        ''' Returns one row per code with a live row, TASI included, naming the candle pattern found
        ''' on the last three stored bars.
        ''' </summary>
        Public Shared Function GetJPCandles() As DataTable
            Dim L As Double
            Dim JPCandles As DataTable = New DataTable
            Dim rw As DataRow
            Dim RT As New DataView
            Dim i As Short

            RT.Table = DataSource.GetLiveDataFromTextFile(vbTab, Windows.Forms.Application.StartupPath & "\1.txt")
            JPCandles.Columns.Add("CodeID", GetType(String))
            JPCandles.Columns.Add("Company", GetType(String))
            JPCandles.Columns.Add("CandleName", GetType(String))
            JPCandles.Columns.Add("Pic", GetType(Int16))
            JPCandles.Columns.Add("Result", GetType(String))
            JPCandles.Columns.Add("Type", GetType(Int16))
            For i = 0 To PriceData.RSTable.Count - 1
                RT.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                If RT.Count = 0 Then Continue For
                ' The live price minus the live change is taken as the previous close, for example
                ' 50 - 1.5 = 48.5.
                L = RT(0).Row("pr") - RT(0).Row("ch")
                PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
                PriceData.MainTable.Sort = "Date Desc"
                rw = JPCandles.NewRow
                rw(0) = PriceData.RSTable(i).Row("CodeID")
                rw(1) = PriceData.RSTable(i).Row("Company")
                ' Rows 0, 1 and 2 are the three newest bars after the descending date sort, so the
                ' ticker needs at least three stored bars. GetCandleType gets the opens and closes
                ' of all three but the high and low of the newest only.
                rw(2) = GetCandleType(PriceData.MainTable(0).Row("Open"), PriceData.MainTable(1).Row("Open"), PriceData.MainTable(2).Row("Open"), PriceData.MainTable(0).Row("high"), PriceData.MainTable(0).Row("low"), PriceData.MainTable(0).Row("Close"), PriceData.MainTable(1).Row("Close"), PriceData.MainTable(2).Row("Close"), L)

                ' Type 1 marks the listed rising patterns and 0 the falling ones. Any other name
                ' returned leaves Result and Type empty, but the row is still added.
                Select Case rw(2)
                    Case "شمعة المطرقة", "شمعة المطرقة المقلوبة", "البالعة العلوية", "شمعة نجمة الصباح", "فجوه سعريه الى أعلى"
                        rw(4) = " مؤشر الشموع اليابانية متفائل في احتمالية جيدة في صعود السعر خلال الأيام القادمة ان شاء الله"
                        rw(5) = 1
                    Case "شمعة الرجل المشنوق", "شمعة الشهاب الساقط", "البالعة السفلية", "شمعة نجمة المساء", "فجوه سعريه الى أسفل"
                        rw(4) = "مؤشر الشموع اليابانية وجد تحذير من احتمالية هبوط هذا السهم والعلم عند الله  فالرجاء الحذر "
                        rw(5) = 0
                End Select
                JPCandles.Rows.Add(rw)
            Next
            Return JPCandles
        End Function
        ''' <summary>
        ''' Returns a live quote row per code other than TASI, joined with the latest stored close.
        ''' </summary>
        Public Shared Function MarketMonitoring() As DataTable

            Dim Monitoring_DT As New DataTable
            Dim rw As DataRow
            Dim RT As New DataView
            Dim i As Int16
            Monitoring_DT.Columns.Add("CodeID", GetType(String))
            Monitoring_DT.Columns.Add("Company", GetType(String))
            Monitoring_DT.Columns.Add("Pr", GetType(Double)) 'F2
            Monitoring_DT.Columns.Add("Ch", GetType(Double)) 'F2
            Monitoring_DT.Columns.Add("Ch%", GetType(Double)) 'F2
            Monitoring_DT.Columns.Add("Mada", GetType(Double))
            Monitoring_DT.Columns.Add("P", GetType(Double))
            Monitoring_DT.Columns.Add("H", GetType(Double))
            Monitoring_DT.Columns.Add("L", GetType(Double))
            Monitoring_DT.Columns.Add("YC", GetType(Double))
            Monitoring_DT.Columns.Add("RVol", GetType(Double)) 'F2
            Monitoring_DT.Columns.Add("RVal", GetType(Double))
            Monitoring_DT.Columns.Add("HP", GetType(Double))
            Monitoring_DT.Columns.Add("LP", GetType(Double))
            Monitoring_DT.Columns.Add("O", GetType(Double))


            RT.Table = DataSource.GetLiveDataFromTextFile(vbTab, Windows.Forms.Application.StartupPath & "\1.txt")

            For i = 0 To PriceData.RSTable.Count - 1
                If PriceData.RSTable(i).Row("CodeID") <> "TASI" Then
                    RT.RowFilter = "Code='" & PriceData.RSTable(i).Row("CodeID") & "'"
                    If RT.Count = 0 Then Continue For
                    PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(i).Row("CodeID") & "'"
                    PriceData.MainTable.Sort = "Date Desc"
                    rw = Monitoring_DT.NewRow

                    rw(0) = PriceData.RSTable(i).Row("CodeID")
                    ' Trim removes spaces around the company name only here, not in the other two
                    ' tables.
                    rw(1) = Trim(PriceData.RSTable(i).Row("Company"))
                    rw(2) = RT(0).Row("pr")
                    rw(3) = RT(0).Row("ch")
                    rw(4) = RT(0).Row("ch%")
                    rw(5) = RT(0).Row("mada") '5
                    ' P is the average of live high, low and price, rounded to 2 places. For
                    ' example, (52 + 48 + 50) / 3 = 50.00.
                    rw(6) = Math.Round((CDbl(RT(0).Row("high")) + CDbl(RT(0).Row("low")) + CDbl(RT(0).Row("pr"))) / 3, 2)
                    rw(7) = RT(0).Row("high")
                    rw(8) = RT(0).Row("low")
                    ' YC is the close of the newest stored bar, not a value from the live file.
                    rw(9) = PriceData.MainTable(0).Row("Close")
                    rw(10) = RT(0).Row("RVol")
                    rw(11) = RT(0).Row("RVal")
                    ' Columns 12 and 13 (HP, LP) are never assigned here and stay empty.
                    rw(14) = RT(0).Row("Open")
                    Monitoring_DT.Rows.Add(rw)
                End If
            Next

            Return Monitoring_DT
        End Function
        ''' <summary>
        ''' Returns True only when every check below passes, testing the values in order and
        ''' returning False at the first failure.
        ''' </summary>
        Private Shared Function ShowEO(ByVal name As String, ByVal TodayPrice As Double, ByVal O As Double, ByVal H As Double, ByVal L As Double, ByVal C As Double, ByVal p As Double, ByVal L3 As Double, ByVal L4 As Double, ByVal Y As Double, ByVal DT As String) As Boolean
            Dim j, k As Short
            Dim arr As System.Collections.ArrayList = New System.Collections.ArrayList
            ' With only two entries, the pairwise loop just rejects a bar whose open equals its
            ' close.
            arr.Add(O) : arr.Add(C)
            For j = 0 To arr.Count - 1
                For k = 0 To arr.Count - 1
                    If k <> j Then
                        If arr(k) = arr(j) Then Return False
                    End If
                Next
            Next
            ' DT must equal "صعود" exactly, so any other text, including the empty string, fails.
            If DT <> "صعود" Then Return False
            ' The close must lie within 5 of TodayPrice. For example, a close of 47 with
            ' TodayPrice 50 passes, and 45 fails.
            If Math.Abs(C - TodayPrice) >= 5 Then Return False
            If TodayPrice <= p Then Return False
            ' The drop from L3 to L4 may not exceed the gap from L3 up to Y. For example, L3 10,
            ' L4 9 and Y 12 pass, since 1 is not above 2.
            If L3 - L4 > Y - L3 Then Return False
            Return True

        End Function

        ''' <summary>
        ''' Grades a code by counting how many of four conditions hold and mapping the count to a
        ''' label. dv's RowFilter is overwritten and left set to the second date window.
        ''' </summary>
        Private Shared Function GetGC(ByVal dv As DataView, ByVal Code As String, ByVal L3 As Double, ByVal X As Double, ByVal L4 As Double, ByVal BS As Double, ByVal Vol As Double, ByVal NS As Double) As String
            Dim k As Int16 = 1
            Dim i As Int16
            Dim Sum50 As Double
            Dim Sum100 As Double
            Dim C As Int16

            ' The two averages are compared once both passes have run.
            For k = 1 To 2
                Select Case k
                    Case 1
                        ' DateCondition.GetDate(5) sets the start date of the first window;
                        ' GetDate(10) below sets the second. The date is put into the filter text
                        ' as it is returned.
                        dv.RowFilter = "ticker='" & Code & "' AND Date>=" & DateCondition.GetDate(5)
                        For i = 0 To dv.Count - 1
                            Sum50 = Sum50 + dv(i).Row("Close")
                        Next
                        ' Math.Round with no digits rounds the average to a whole number. An empty
                        ' window divides 0 by 0, which gives NaN, and NaN makes the comparison
                        ' below false.
                        Sum50 = Math.Round(Sum50 / dv.Count)
                    Case 2
                        dv.RowFilter = "ticker='" & Code & "' AND Date>=" & DateCondition.GetDate(10)
                        For i = 0 To dv.Count - 1
                            Sum100 = Sum100 + dv(i).Row("Close")
                        Next
                        Sum100 = Math.Round(Sum100 / dv.Count)
                End Select
                ' One point when the first window's rounded average close is above the second's.
                ' For example, 51 against 49 scores.
                If k = 2 AndAlso Sum50 > Sum100 Then
                    C = C + 1
                End If
            Next
            ' One point when three times the L3-to-L4 drop is no larger than the rise from L3 to
            ' X. For example, L3 10, L4 9 and X 14 give 3 <= 4, which scores.
            If (L3 - L4) * 3 <= (X - L3) Then C = C + 1
            ' BS must be strictly above 1.5, so exactly 1.5 scores nothing.
            If BS > 1.5 Then C = C + 1
            ' One point when Vol is over 5% of NS. For example, 6,000 against 100,000 is 0.06,
            ' which scores.
            If Vol / NS > 0.05 Then C = C + 1

            ' C ranges from 0 to 4. A score of 0 matches no case, so the function returns
            ' Nothing.
            Select Case C
                Case 1
                    Return "مقبول"
                Case 2
                    Return "جيد"
                Case 3
                    Return "جيد جدا"
                Case 4
                    Return "ممتاز"
            End Select
        End Function


    End Class

End Namespace
