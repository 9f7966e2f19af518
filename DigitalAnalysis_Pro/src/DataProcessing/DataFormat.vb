' Builds two DataTables for pivot-point stock analysis from files in the application's startup
' folder. GetResistanceAndSupportTable reads the stock list from XML and the daily history from
' Stocks.txt, then computes a pivot, four supports, four resistances and two trend labels for each
' ticker. It leaves the history view and the stock list in PriceData.MainTable and
' PriceData.BasicData. GTable walks PriceData.RSTable, re-filters PriceData.MainTable for each
' ticker, joins the live quotes from 1.txt, and labels direction, exit signal, next levels and
' buy/sell pressure. GTable therefore reads MainTable only after GetResistanceAndSupportTable has
' stored it.
Option Strict Off
Option Explicit On

Imports DigitalAnalysis_Pro.AnalysisTableManagement

Namespace DataProcessing
Partial Public Class DataFormat
    Public Shared TASITr As Boolean

    ''' <summary>
    ''' Returns one row per listed ticker that has history. MyStocks picks MyStocks.Xml over
    ''' BasicData.Xml as the list; column 0 of the list is the ticker, column 1 the company, and
    ''' C_Type and C_Sh are copied through unchanged.
    ''' </summary>
    Public Shared Function GetResistanceAndSupportTable(MyStocks As Boolean) As DataTable
        Dim DataView2 As New DataView
        Dim dv1 As New DataView
        Dim DataRow1 As DataRow
        Dim TodayPrice As Double
        Dim LastPrice As Double
        Dim H As Double
        Dim L As Double
        Dim Intraday As Double
        Dim RV As DataRowView
        Dim CP_Range As Double
        Dim CP_Pivot As Double


        Dim dt As New DataTable
        Dim RSDs As New DataSet
        '---------------------------
        dt.Columns.Add("CodeID", GetType(System.String))
        dt.Columns.Add("Company", GetType(System.String))
        dt.Columns.Add("S4", GetType(System.Double))
        dt.Columns.Add("S3", GetType(System.Double))
        dt.Columns.Add("S2", GetType(System.Double))
        dt.Columns.Add("S1", GetType(System.Double))
        dt.Columns.Add("P", GetType(System.Double))
        dt.Columns.Add("R1", GetType(System.Double))
        dt.Columns.Add("R2", GetType(System.Double))
        dt.Columns.Add("R3", GetType(System.Double))
        dt.Columns.Add("R4", GetType(System.Double))
        dt.Columns.Add("DayTrend", GetType(System.String))
        dt.Columns.Add("C_Type", GetType(System.Int16))
        dt.Columns.Add("C_Sh", GetType(System.Int16))
        dt.Columns.Add("MainDayTrend", GetType(System.String))
        '----------------------------
        If MyStocks = True Then
            ' Any failure reading MyStocks.Xml, including a missing file, falls back to
            ' BasicData.Xml; a failure there is not caught.
            Try
                RSDs.ReadXml(Application.StartupPath & "\MyStocks.Xml", XmlReadMode.Auto)
            Catch ex As Exception
                RSDs.ReadXml(Application.StartupPath & "\BasicData.Xml", XmlReadMode.Auto)
            End Try
        Else
            RSDs.ReadXml(Application.StartupPath & "\BasicData.Xml", XmlReadMode.Auto)
        End If

        ' One shared view over all tickers' history, narrowed per ticker inside the loop by
        ' RowFilter and sorted ascending by date, so index Count-1 is the latest day.
        DataView2 = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 5).DefaultView
        dv1 = RSDs.Tables(0).DefaultView

        For Each RV In dv1
            DataView2.RowFilter = "ticker='" & RV.Item(0) & "'"
            DataView2.Sort = "ticker,Date"
            '----------------------------
            If DataView2.Count <> Nothing Then

                'Prepare Code
                TodayPrice = DataView2.Item(DataView2.Count - 1).Item("high")
                ' This pair only tests whether the latest day had zero range; both are overwritten
                ' below. The enclosing test compares Count with Nothing, which is 0 for an
                ' Integer, so a ticker with no history rows gets no output row.
                LastPrice = DataView2.Item(DataView2.Count - 1).Item("low")
                ' On a day where high equals low, the range would be zero. This branch widens it
                ' across the last two days and takes the previous day's open, when the ticker has a
                ' previous day.
                If TodayPrice = LastPrice AndAlso DataView2.Count > 1 Then
                    Intraday = DataView2.Item(DataView2.Count - 2).Item("open")
                    H = Math.Max(DataView2.Item(DataView2.Count - 2).Item("high"), DataView2.Item(DataView2.Count - 1).Item("high"))
                    L = Math.Min(DataView2.Item(DataView2.Count - 2).Item("low"), DataView2.Item(DataView2.Count - 1).Item("low"))
                    TodayPrice = DataView2.Item(DataView2.Count - 1).Item("close")
                Else
                    Intraday = DataView2.Item(DataView2.Count - 1).Item("open")
                    H = DataView2.Item(DataView2.Count - 1).Item("high")
                    L = DataView2.Item(DataView2.Count - 1).Item("low")
                    TodayPrice = DataView2.Item(DataView2.Count - 1).Item("close")
                End If
                'get range and pivot Data 
                CP_Pivot = Formulas.GetPivot(H, L, TodayPrice)
                ' S1 and R1 are built from the pivot and the chosen high or low, while S2 to S4
                ' and R2 to R4 use the range; every level is rounded to two decimals.
                CP_Range = Formulas.GetRange(H, L)
                DataRow1 = dt.NewRow
                DataRow1.Item(0) = RV.Item(0)
                DataRow1.Item(1) = RV.Item(1)
                DataRow1.Item(2) = Math.Round(Formulas.GetS4(CP_Pivot, CP_Range), 2)
                DataRow1.Item(3) = Math.Round(Formulas.GetS3(CP_Pivot, CP_Range), 2)
                DataRow1.Item(4) = Math.Round(Formulas.GetS2(CP_Pivot, CP_Range), 2)
                DataRow1.Item(5) = Math.Round(Formulas.GetS1(CP_Pivot, H), 2)
                DataRow1.Item(6) = Math.Round(CP_Pivot, 2)
                DataRow1.Item(7) = Math.Round(Formulas.GetR1(CP_Pivot, L), 2)
                DataRow1.Item(8) = Math.Round(Formulas.GetR2(CP_Pivot, CP_Range), 2)
                DataRow1.Item(9) = Math.Round(Formulas.GetR3(CP_Pivot, CP_Range), 2)
                DataRow1.Item(10) = Math.Round(Formulas.GetR4(CP_Pivot, CP_Range), 2)
                DataRow1.Item(12) = RV.Item("C_Type")
                DataRow1.Item(13) = RV.Item("C_Sh")
                Dim Arr As Array
                Try


                    ' The five slots hold closes oldest first, and fewer rows leave the later
                    ' slots as Nothing. Any exception while filling the array or inside the two
                    ' trend formulas goes to the handler below.
                    Arr = Array.CreateInstance(GetType(Object), 5)
                    For i As Int16 = 0 To DataView2.Count - 1
                        Arr.SetValue(DataView2.Item(i).Item("close"), i)
                    Next


                    DataRow1.Item(11) = Formulas.DayTrend(Arr, CP_Pivot)
                    DataRow1.Item(14) = Formulas.MainDayTrend(Arr)
                Catch ex As Exception
                    ' Shows a critical message about bad historical data, then End stops the whole
                    ' application, so no table is returned.
                    MsgBox("عفواً يوجد خطأ بالبيانات التاريخية", MsgBoxStyle.Critical, "النظام الرقمي")
                    End
                End Try

                dt.Rows.Add(DataRow1)
            End If
        Next
        ' The stored view still carries the last ticker's RowFilter and the ticker,Date sort;
        ' GTable replaces both before reading it.
        AnalysisTableManagement.PriceData.MainTable = DataView2
        AnalysisTableManagement.PriceData.BasicData = RSDs.Tables(0).DefaultView
        Return dt
    End Function


    ''' <summary>
    ''' Builds the live view. It needs PriceData.RSTable and MainTable to be filled first, and every
    ''' stock needs a history row, or Item(0) throws; a stock with no row in 1.txt is left out.
    ''' </summary>
    Public Shared Function GTable() As DataTable
        Dim LastPrice As Double
        Dim PriceRange As Double
        Dim TodayPrice As Double
        Dim AVG As Double
        Dim DataView1 As New DataView
        Dim DataView2 As New DataView
        ' A separate history load, used only for the per-ticker average of closes below.
        DataView2 = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 10).DefaultView
        ' Live quotes are tab-delimited and matched to a stock through their Code column.
        DataView1.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        Dim T As DataTable
        Dim R As DataRow
        T = New DataTable
        T.Columns.Add("CodeID", GetType(System.String))
        T.Columns.Add("Company", GetType(System.String))
        T.Columns.Add("Price", GetType(System.Double))
        T.Columns.Add("Change", GetType(System.Double))
        T.Columns.Add("X", GetType(System.String))
        T.Columns.Add("Y", GetType(System.String))
        T.Columns.Add("q", GetType(System.String))
        T.Columns.Add("Next_S", GetType(System.String))
        T.Columns.Add("Next_R", GetType(System.String))
        T.Columns.Add("P", GetType(System.Double))
        T.Columns.Add("L4", GetType(System.Double))
        T.Columns.Add("T", GetType(System.String))
        T.Columns.Add("SB", GetType(System.String))
        T.Columns.Add("SR", GetType(System.String))
        Dim K As Short
        Dim J As Short
        Dim High_ As Double
        Dim Low_ As Double
        Dim Open_ As Double
        Dim Next_S As Object
        Dim Next_R As Object
        Dim X As Single
        ' Each RSTable row must supply CodeID, Company, P, S1 to S4, R1 to R4 and MainDayTrend.
        For K = 0 To PriceData.RSTable.Count - 1
            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable.Item(K).Row.Item("CodeID") & "'"
            ' Descending order puts the latest day at index 0 and the previous day at index 1.
            PriceData.MainTable.Sort = "Date Desc"
            High_ = PriceData.MainTable.Item(0).Row.Item("high")
            Low_ = PriceData.MainTable.Item(0).Row.Item("low")
            LastPrice = PriceData.MainTable.Item(0).Row.Item("Close")
            Open_ = PriceData.MainTable.Item(0).Row.Item("Open")
            ' As in GetResistanceAndSupportTable, a zero-range day widens high and low across the
            ' last two days. LastPrice stays the latest close in both branches.
            If High_ = Low_ AndAlso PriceData.MainTable.Count > 1 Then
                High_ = Math.Max(PriceData.MainTable.Item(1).Row.Item("high"), PriceData.MainTable.Item(0).Row.Item("high"))
                Low_ = Math.Min(PriceData.MainTable.Item(1).Row.Item("low"), PriceData.MainTable.Item(0).Row.Item("low"))
                Open_ = PriceData.MainTable.Item(1).Row.Item("Open")
            Else
                High_ = PriceData.MainTable.Item(0).Row.Item("high")
                Low_ = PriceData.MainTable.Item(0).Row.Item("low")
                Open_ = PriceData.MainTable.Item(0).Row.Item("Open")
            End If
            PriceRange = Formulas.GetRange(High_, Low_)
            DataView1.RowFilter = "Code='" & PriceData.RSTable.Item(K).Row.Item("CodeID") & "'"
            If DataView1.Count = 0 Then Continue For
            R = T.NewRow
            R.Item(0) = PriceData.RSTable.Item(K).Row.Item("CodeID")
            R.Item(1) = PriceData.RSTable.Item(K).Row.Item("Company")
            R.Item(2) = DataView1.Item(0).Row.Item("pr")
            R.Item(3) = DataView1.Item(0).Row.Item("ch")
            R.Item(9) = Math.Round(PriceData.RSTable.Item(K).Row.Item("P"), 2)
            ' L4 comes from the latest historical close and the range, not from the live price.
            R.Item(10) = Math.Round(Formulas.GetL4(LastPrice, PriceRange), 2)
            ' This flags an exit when the live price is at or below L4, or 0.5 away from it to
            ' two decimals. For example, with L4 = 20.00, a price of 20.50 or 19.80 exits and
            ' 20.40 does not.
            If Math.Round(Math.Abs(DataView1.Item(0).Row.Item("pr") - R.Item(10)), 2) = 0.5 Or DataView1.Item(0).Row.Item("pr") <= R.Item(10) Then
                R.Item(11) = "خروج"
            Else
                R.Item(11) = "----"
            End If
            ' Column X compares the live price with the pivot: above it is rising, below it is
            ' falling, and equal is fluctuating.
            Select Case R.Item(2)
                Case Is > R.Item(9)
                    R.Item(4) = "صعود"
                Case Is < R.Item(9)
                    R.Item(4) = "هبوط"
                Case Is = R.Item(9)
                    R.Item(4) = "متذبذب"
            End Select
            DataView2.RowFilter = "ticker='" & PriceData.RSTable.Item(K).Row.Item("CodeID") & "'"
            For J = 0 To DataView2.Count - 1
                ' AVG is declared outside the loop, so it is reset to zero after each ticker
                ' further down.
                AVG = AVG + DataView2.Item(J).Row.Item("Close")
            Next
            ' With no history rows this is 0/0, which gives NaN. No comparison below is then true,
            ' so column q stays empty.
            AVG = AVG / DataView2.Count
            ' Column q compares the latest historical close, not the live price, with the average
            ' close. For example, closes of 10, 11 and 12 give an average of 11, so a close of 12
            ' is rising.
            TodayPrice = LastPrice
            If TodayPrice < AVG Then
                R.Item(6) = "هبوط"
            ElseIf TodayPrice > AVG Then
                R.Item(6) = "صعود"
            ElseIf TodayPrice = AVG Then
                R.Item(6) = "مختلط"
            End If
            AVG = 0
            R.Item(5) = PriceData.RSTable.Item(K).Row.Item("MainDayTrend")
            ' GetNext_S returns either a string, which is stored as is, or a number, which is
            ' rounded to two decimals; GetNext_R below follows the same pattern.
            Next_S = Formulas.GetNext_S(DataView1.Item(0).Row.Item("pr"), PriceData.RSTable.Item(K).Row.Item("S1"), PriceData.RSTable.Item(K).Row.Item("S2"), PriceData.RSTable.Item(K).Row.Item("S3"), PriceData.RSTable.Item(K).Row.Item("S4"), PriceData.RSTable.Item(K).Row.Item("R1"), PriceData.RSTable.Item(K).Row.Item("R2"), PriceData.RSTable.Item(K).Row.Item("R3"), PriceData.RSTable.Item(K).Row.Item("R4"), PriceData.RSTable.Item(K).Row.Item("P"))
            If Next_S.GetType.ToString = "System.String" Then
                R.Item(7) = Next_S
            Else
                R.Item(7) = Math.Round(CDbl(Next_S), 2)
            End If


            Next_R = Formulas.GetNext_R(DataView1.Item(0).Row.Item("pr"), PriceData.RSTable.Item(K).Row.Item("S1"), PriceData.RSTable.Item(K).Row.Item("S2"), PriceData.RSTable.Item(K).Row.Item("S3"), PriceData.RSTable.Item(K).Row.Item("S4"), PriceData.RSTable.Item(K).Row.Item("R1"), PriceData.RSTable.Item(K).Row.Item("R2"), PriceData.RSTable.Item(K).Row.Item("R3"), PriceData.RSTable.Item(K).Row.Item("R4"), PriceData.RSTable.Item(K).Row.Item("P"))


            If Next_R.GetType.ToString = "System.String" Then
                R.Item(8) = Next_R
            Else
                R.Item(8) = Math.Round(CDbl(Next_R), 2)
            End If


            ' The TASI row gets no pressure label.
            If R.Item(0) = "TASI" Then
                R.Item(12) = "------"
            Else
                ' A zero sell quantity is labelled strong outright, which also avoids dividing by
                ' zero.
                If DataView1.Item(0).Row.Item("Sell") = 0 Then
                    R.Item(12) = "شديدة"
                Else
                    ' The buy/sell ratio decides the label: above 1.5 is light, otherwise weak.
                    ' For example, buy 300 and sell 150 gives 2, so the label is light.
                    X = DataView1.Item(0).Row.Item("buy") / DataView1.Item(0).Row.Item("Sell")
                    Select Case X
                        Case Is > 1.5
                            R.Item(12) = "خفيفة"
                        Case Is <= 1.5
                            R.Item(12) = "ضعيفة"
                    End Select
                End If
            End If
            ' SR is OUT when the next support is OUT; otherwise it is the live price minus the
            ' next support. For example, 25.30 - 24.75 gives 0.55.
            If R.Item(7) = "OUT" Then
                R.Item(13) = "OUT"
            Else
                R.Item(13) = Math.Round(R.Item(2) - R.Item(7), 2)
            End If
            T.Rows.Add(R)
        Next
        Return T
    End Function

    ''' <summary>
    ''' Only b and d go into the list, so the result is True exactly when b equals d; a and c never
    ''' affect it.
    ''' </summary>
    Private Shared Function IsEq(ByVal a As Short, ByVal b As Short, ByVal c As Short, ByVal d As Short) As Boolean
        Dim al As New ArrayList
        al.Add(b)
        al.Add(d)
        For i As Short = 0 To al.Count - 1
            For j As Short = 0 To al.Count - 1
                If j <> i Then
                    If al(j) = al(i) Then
                        Return True
                    End If
                End If
            Next
        Next
        Return False
    End Function


End Class
End Namespace
