' Turns a ticker's stored prices into signals and levels: a candle-pattern label from open, high,
' low and close values, a one-row table for a given price, a single L3 value, and a list of weekly
' range and pivot levels. The price methods filter copies of the shared PriceData tables by
' ticker, read the newest row and pass its high, low and close to Formulas helpers. The weekly
' method reads Stocks.txt again through DataSource.GetLastWeekData instead.
Imports CLSys
Namespace DataProcessing
Partial Public Class DataFormat

    ''' <summary>
    ''' Tests patterns in a fixed order and returns the first match, so a candle fitting two shapes
    ''' gets the earlier label. The first four tests use only O1, C1, H and L; the engulfing tests
    ''' add O2 and C2; the star tests use all three pairs. Comparisons are strict, so a candle with
    ''' C1 equal to O1 fails the first six tests. Example: O1 10, C1 11, H 11.5 and L 7 give upper
    ''' shadow 0.5 below body 1, and twice the body (2) below lower shadow 3, so the first label is
    ''' returned.
    ''' </summary>
    Private Shared Function GetCandleType(ByVal O1 As Double, ByVal O2 As Double, ByVal O3 As Double, ByVal H As Double, ByVal L As Double, ByVal C1 As Double, ByVal C2 As Double, ByVal C3 As Double, ByVal OpenPrice As Double) As String

        If ((C1 > O1) And ((H - C1) < (C1 - O1)) And ((C1 - O1) * 2 < (O1 - L))) Then 'شمعة المطرقة
            Return "شمعة المطرقة"

        ElseIf ((C1 > O1) And ((O1 - L) < (C1 - O1)) And ((C1 - O1) * 2 < (H - C1))) Then 'شمعة المطرقة المقلوبة
            Return "شمعة المطرقة المقلوبة"

        ElseIf ((C1 < O1) And ((H - O1) < (O1 - C1)) And ((O1 - C1) * 2 < (C1 - L))) Then 'شمعة الرجل المشنوق
            Return "شمعة الرجل المشنوق"

        ElseIf ((C1 < O1) And ((C1 - L) < (O1 - C1)) And ((O1 - C1) * 2 < (H - O1))) Then 'شمعة الشهاب الساقط
            Return "شمعة الشهاب الساقط"

        ElseIf (C1 > O1) And (O2 > C2) And (C2 > O1) And (C1 > O2) Then 'البالعة العلوية
            Return "البالعة العلوية"

        ElseIf (C1 < O1) And (O2 < C2) And (O2 > C1) And (O1 > C2) Then 'البالعة السفلية
            Return "البالعة السفلية"

        ElseIf (C2 < C1) And (C2 < O1) And (C2 < C3) And (C2 < O3) Then 'نجمة الصباح
            If (O2 < C1) And (O2 < O1) And (O2 < C3) _
                    And (O2 < O3) And (O1 < C1) And (O2 <= C2) And (C3 < O3) Then
                Return "شمعة نجمة الصباح"
            End If

        ElseIf (C2 > C1) And (C2 > O1) And (C2 > C3) And (C2 > O3) Then 'نجمة المساء
            If (O2 > C1) And (O2 > O1) And (O2 > C3) _
                    And (O2 > O3) And (O1 > C1) And (O2 >= C2) And (C3 > O3) Then
                Return "شمعة نجمة المساء"
            End If

        End If
        Return "لا إشارات"
    End Function

    ''' <summary>
    ''' Builds one row for price pr: Los is (pr - Y) * Z, so pr 12, Y 10 and Z 100 give 200.
    ''' Filtering copies leaves the shared tables' views untouched. A code with no matching row
    ''' leaves a view empty, and reading row 0 throws.
    ''' </summary>
    Public Shared Function GetMgain(ByVal Code As String, ByVal Y As Double, ByVal Z As Double, ByVal pr As Double) As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim Price As System.Data.DataView
        Dim dv As System.Data.DataView = PriceData.RSTable.Table.Copy.DefaultView
        Price = PriceData.MainTable.Table.Copy.DefaultView
        dt.Columns.Add("Pr", Type.GetType("System.Double"))
        dt.Columns.Add("Los", Type.GetType("System.Double"))
        dt.Columns.Add("Next_r", Type.GetType("System.String"))
        dt.Columns.Add("L4", Type.GetType("System.Double"))
        dt.Columns.Add("Saf", Type.GetType("System.String"))
        dv.RowFilter = "CodeID='" & Code & "'"
        Price.RowFilter = "ticker='" & Code & "'"
        Price.Sort = "Date Desc"
        Dim dr As System.Data.DataRow = dt.NewRow
        dr(0) = pr
        dr(1) = ((pr - Y) * Z)
        Dim next_r As Object = Formulas.GetNext_R(pr, dv(0).Row("S1"), dv(0).Row("S2"), _
                                                           dv(0).Row("S3"), dv(0).Row("S4"), _
                                                           dv(0).Row("R1"), dv(0).Row("R2"), _
                                                           dv(0).Row("R3"), dv(0).Row("R4"), _
                                                           dv(0).Row("P"))
        ' GetNext_R may return text or a number; text is stored as is, and a number is rounded to
        ' two places and stored as text in the String column.
        If next_r.GetType().ToString = "System.String" Then
            dr(2) = next_r
        Else
            dr(2) = Math.Round(CDbl(next_r), 2)
        End If

        Dim range As Double = Formulas.GetRange(Price(0).Row("high"), Price(0).Row("low"))
        dr(3) = Formulas.GetL4(Price(0).Row("Close"), range)
        ' Only a price strictly above the pivot of the latest high, low and close gets the first
        ' label; equal or lower gets the second.
        If pr > Formulas.GetPivot(Price(0).Row("high"), Price(0).Row("low"), Price(0).Row("Close")) Then
            dr(4) = "الوضع آمن"
        Else
            dr(4) = "الرجاء المتابعة"
        End If
        dt.Rows.Add(dr)
        Return dt

    End Function

    ''' <summary>
    ''' Reads the newest row for the ticker and throws as GetMgain does when the ticker has no rows.
    ''' </summary>
    Public Shared Function GetSinglCompany(ByVal Code As String) As Double
        Dim Price As System.Data.DataView
        Dim dv As New System.Data.DataView
        dv = PriceData.RSTable.Table.Copy.DefaultView
        Price = PriceData.MainTable.Table.Copy.DefaultView
        dv.RowFilter = "CodeID='" & Code & "'"
        Price.RowFilter = "ticker='" & Code & "'"
        Price.Sort = "Date Desc"
        Dim range As Double = Formulas.GetRange(Price(0).Row("high"), Price(0).Row("low"))
        Return Formulas.GetL3(Price(0).Row("Close"), range)
    End Function

    ''' <summary>
    ''' Returns seven values by position: range, L5, pivot, R1, S1, S2, S3.
    ''' </summary>
    Public Shared Function GetLastWeekFormulas(ByVal Code As String) As System.Collections.ArrayList

        Dim DateConv As Date = DateCondition.DateNow

        Select Case DateConv.DayOfWeek 'النظام الاسبوعي ياتي باخر يوم خميس

            ' Each later weekday subtracts one more day, so every case lands on the same Saturday,
            ' one week before the Saturday that opens the current Saturday-to-Friday week; Friday
            ' minus 13, for example, is seven days before the Saturday six days earlier.
            Case DayOfWeek.Saturday : DateConv = DateConv.AddDays(-7)
            Case DayOfWeek.Sunday : DateConv = DateConv.AddDays(-8)
            Case DayOfWeek.Monday : DateConv = DateConv.AddDays(-9)
            Case DayOfWeek.Tuesday : DateConv = DateConv.AddDays(-10)
            Case DayOfWeek.Wednesday : DateConv = DateConv.AddDays(-11)
            Case DayOfWeek.Thursday : DateConv = DateConv.AddDays(-12)
            Case DayOfWeek.Friday : DateConv = DateConv.AddDays(-13)

        End Select

        ' Only rows dated on or after that Saturday come back.
        Dim dv As System.Data.DataView = DataSource.GetLastWeekData(",", Application.StartupPath & "\Stocks.txt", DateConv).DefaultView
        dv.RowFilter = "ticker='" & Code & "'"
        dv.Sort = "Date"
        Dim High As New System.Collections.ArrayList
        Dim Low As New System.Collections.ArrayList
        Dim close As Double
        ' Rows are in date order. With exactly 5 rows the fifth close is used. Otherwise the loop
        ' stops at the sixth row, and with fewer rows the last close is used. No rows at all makes
        ' High(High.Count - 1) throw.
        For i As Short = 0 To CType(dv.Count - 1, Int16)
            High.Add(dv(i).Row("High"))
            Low.Add(dv(i).Row("Low"))
            If dv.Count = 5 Then
                If i = 4 Then
                    close = dv(i).Row("close")
                    Exit For
                End If
            Else
                If i = 5 OrElse i = dv.Count - 1 Then
                    close = dv(i).Row("close")
                    Exit For
                End If
            End If

        Next
        ' Ascending sort puts the largest high last and the smallest low first.
        High.Sort()
        Low.Sort()
        Dim w_high As Double = High(High.Count - 1)
        Dim w_low As Double = Low(0)
        Dim w_range As Double = w_high - w_low
        ' Example: high 110, low 90 and close 100 give range 20, L5 94.5, pivot 100, R1 110, S1 80,
        ' S2 60 and S3 40.
        Dim w_L5 As Double = close - ((w_range * 1.1) / 4)
        Dim w_Pivot As Double = (w_high + w_low + close) / 3
        Dim W_R1 As Double = 2 * w_Pivot - w_low
        Dim w_S1 As Double = w_Pivot - w_range
        Dim w_S2 As Double = w_Pivot - w_range * 2
        Dim w_S3 As Double = w_Pivot - w_range * 3
        High.Clear()
        Low.Clear()
        GetLastWeekFormulas = New System.Collections.ArrayList()
        GetLastWeekFormulas.Add(w_range)
        GetLastWeekFormulas.Add(w_L5)
        GetLastWeekFormulas.Add(w_Pivot)
        GetLastWeekFormulas.Add(W_R1)
        GetLastWeekFormulas.Add(w_S1)
        GetLastWeekFormulas.Add(w_S2)
        GetLastWeekFormulas.Add(w_S3)
    End Function

End Class
End Namespace
