' Builds display tables of price levels for stock codes from several sources: the shared PriceData
' views, a tab-separated live quote file and a comma-separated history file in the startup folder,
' and a stored procedure for the expectation list. NewExpMogh walks the procedure's codes and
' combines each code's latest bars, pivot-table levels and live price into target, stop and
' support columns. GetTASI and GetTASITrind read only the live file and compare a last price with
' a high-low-price average to choose a direction label. GetRS_F_D_E measures each code's
' lowest-to-highest close over a window of days and projects Fibonacci-style multiples of that
' span, with CheckNumber masking results below 1.
Imports System.Data.SqlClient
Imports DigitalAnalysis_Pro.DataProcessing.DataSource
Imports System.Math

Namespace DataProcessing

Partial Public Class DataFormat

#Region "Expectation Tables"

    ''' <summary>
    ''' Returns one row for each code from GetAllNewFastOp that also has a live quote. The row holds
    ''' the live price, the procedure's second column as a base Pr, T1 two percent above Pr, T2 as
    ''' the next resistance or a dash placeholder, Stop three percent below Pr, and Best as the next
    ''' support.
    ''' </summary>
    Public Shared Function NewExpMogh() As DataTable
        Dim PivotDT As Data.DataView, LiveDT As New Data.DataView

        ' Copies the whole underlying table, so rows hidden by RSTable's own filter can still be
        ' found here, and filtering PivotDT leaves RSTable unchanged.
        PivotDT = PriceData.RSTable.Table.Copy.DefaultView

        LiveDT.Table = GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

        Dim PreviousDT As DataView = GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 10).DefaultView

        Dim Conn As New Data.SqlClient.SqlConnection(Client.ConnectionString)
        Dim Cmd As New Data.SqlClient.SqlCommand("GetAllNewFastOp", Conn) With {.CommandType = CommandType.StoredProcedure}
        Conn.Open()
        ' CloseConnection ties the connection to the reader, so Reader.Close in the Finally block
        ' also closes Conn.
        Dim Reader As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Dim dataTable As New DataTable
        dataTable.Columns.Add("CodeID", Type.GetType("System.String"))
        dataTable.Columns.Add("Company", Type.GetType("System.String"))
        dataTable.Columns.Add("Price", Type.GetType("System.Double"))
        dataTable.Columns.Add("Pr", Type.GetType("System.Double"))
        dataTable.Columns.Add("T1", Type.GetType("System.Double"))
        ' T2 is a string column so it can hold either a rounded level or the dash placeholder.
        dataTable.Columns.Add("T2", Type.GetType("System.String"))
        dataTable.Columns.Add("Stop", Type.GetType("System.Double"))
        dataTable.Columns.Add("Best", Type.GetType("System.Double"))
        Try
        If Reader.HasRows Then
            Dim Row As DataRow
            Dim High, Low, Close, Open, Pivot, Rng As Double
            Dim NextResistance, NextSupport As Double

            While Reader.Read()

                ' Each code from the procedure must have rows in the pivot table and the price
                ' history, or the (0) lookups fail; one with no row in 1.txt is left out. These
                ' shared views keep the last code's filter and sort after the loop.
                PriceData.BasicData.RowFilter = "CodeID='" & Reader(0) & "'"
                LiveDT.RowFilter = "Code='" & Reader(0) & "'"
                If LiveDT.Count = 0 Then Continue While
                PivotDT.RowFilter = "CodeID='" & Reader(0) & "'"

                PriceData.MainTable.RowFilter = "ticker='" & Reader(0) & "'"
                ' With this sort, row 0 is the newest bar for the code and row 1 is the bar before
                ' it.
                PriceData.MainTable.Sort = "Date Desc"

                'سعر
                High = PriceData.MainTable(0).Row.Item("high")
                Low = PriceData.MainTable(0).Row.Item("low")
                Close = PriceData.MainTable(0).Row.Item("Close")
                Open = PriceData.MainTable(0).Row.Item("Open")
                ' A day with no range takes the wider high and low of the last two rows and the
                ' earlier Open, while Close stays today's, when the code has an earlier row.
                If High = Low AndAlso PriceData.MainTable.Count > 1 Then
                    High = Max(PriceData.MainTable(1).Row.Item("high"), PriceData.MainTable(0).Row.Item("high"))
                    Low = Min(PriceData.MainTable(1).Row.Item("low"), PriceData.MainTable(0).Row.Item("low"))
                    Open = PriceData.MainTable(1).Row.Item("Open")
                Else
                    High = PriceData.MainTable(0).Row.Item("high")
                    Low = PriceData.MainTable(0).Row.Item("low")
                    Open = PriceData.MainTable(0).Row.Item("Open")
                End If ' سعر لا يوجد به تم التداول 

                Rng = Formulas.GetRange(High, Low)
                ' The pivot uses the high and low chosen above but always today's close.
                Pivot = Formulas.GetPivot(High, Low, Close)

                ' Both lookups take the live price, the four support and four resistance levels
                ' from the code's pivot row, and this bar's pivot. Their results are rounded to
                ' two places.
                NextResistance = Round(Formulas.GetNext_R(LiveDT(0).Row.Item("pr"), PivotDT(0).Row.Item("S1"), PivotDT(0).Row.Item("S2"), PivotDT(0).Row.Item("S3"), PivotDT(0).Row.Item("S4"), PivotDT(0).Row.Item("R1"), PivotDT(0).Row.Item("R2"), PivotDT(0).Row.Item("R3"), PivotDT(0).Row.Item("R4"), Pivot), 2)

                NextSupport = Round(Formulas.GetNext_S(LiveDT(0).Row.Item("pr"), PivotDT(0).Row.Item("S1"), PivotDT(0).Row.Item("S2"), PivotDT(0).Row.Item("S3"), PivotDT(0).Row.Item("S4"), PivotDT(0).Row.Item("R1"), PivotDT(0).Row.Item("R2"), PivotDT(0).Row.Item("R3"), PivotDT(0).Row.Item("R4"), Pivot), 2)

                LiveDT.RowFilter = "Code='" & Reader(0) & "'"

                Row = dataTable.NewRow
                Row.Item(0) = Reader(0)
                Row.Item(1) = PivotDT(0).Row.Item("Company")
                Row.Item(2) = LiveDT(0).Row.Item("pr")
                Row.Item(3) = Reader(1)
                ' Example: with Pr 50, T1 is 51 and Stop is 48.5. A next resistance of 50.8 is
                ' below 51, so T2 shows the dash.
                Row.Item(4) = Round(Reader(1) + (Reader(1) * 0.02), 2)
                ' The check uses the unrounded T1 value, not the rounded figure stored in column
                ' 4.
                If NextResistance < Reader(1) + (Reader(1) * 0.02) Then
                    Row.Item(5) = "-----"
                Else
                    Row.Item(5) = Round(NextResistance, 2)
                End If
                Row.Item(6) = Round(Reader(1) - (Reader(1) * 0.03), 2)
                Row.Item(7) = Round(NextSupport, 2)
                dataTable.Rows.Add(Row)

            End While
        End If
        Finally
            ' Runs even if a lookup throws partway through the loop. The exception still
            ' propagates, so rows built so far are not returned.
            Reader.Close()
        End Try
        Return dataTable
    End Function

    ''' <summary>
    ''' Builds a level table for every live-file row whose code contains SI, using that row's High,
    ''' Low and last price pr instead of stored history.
    ''' </summary>
    Public Shared Function GetTASI() As DataTable

        Dim StockTable As New Data.DataView
        Dim Row As DataRow
        StockTable.Table = GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        StockTable.RowFilter = "Code like '%SI%'"
        Dim i As Int16
        Dim Range As Double
        Dim dt As New DataTable
        dt.Columns.Add("Code", Type.GetType("System.String"))
        dt.Columns.Add("Name", Type.GetType("System.String"))
        dt.Columns.Add("Price", Type.GetType("System.Double"))
        dt.Columns.Add("P", Type.GetType("System.Double"))
        dt.Columns.Add("L3", Type.GetType("System.Double"))
        dt.Columns.Add("H3", Type.GetType("System.Double"))
        dt.Columns.Add("H4", Type.GetType("System.Double"))
        dt.Columns.Add("L4", Type.GetType("System.Double"))
        dt.Columns.Add("DT", Type.GetType("System.String"))

        For i = 0 To StockTable.Count - 1
            Row = dt.NewRow
            Dim ch As Double = StockTable(i).Row.Item("pr") - StockTable(i).Row.Item("ch")
            Range = StockTable(i).Row.Item("High") - StockTable(i).Row.Item("Low")
            Row.Item(0) = StockTable(i).Row.Item(0)
            Row.Item(1) = StockTable(i).Row.Item(1)
            Row.Item(2) = StockTable(i).Row.Item(2) ' Price
            ' P is the average of High, Low and pr rounded to a whole number. Example: High 110,
            ' Low 100 and pr 105 give 315 / 3 = 105.
            Row.Item(3) = Round((CDbl(StockTable(i).Row.Item("High")) + CDbl(StockTable(i).Row.Item("Low")) + CDbl(StockTable(i).Row.Item("pr"))) / 3, 0) ' P
            ' Each level is pr offset by the range times 1.1. With range 10 and pr 105: L3 = 105 -
            ' 2.75 = 102.25, H3 = 107.75, H4 = 105 + 5.5 = 110.5, L4 = 99.5.
            Row.Item(4) = Round(StockTable(i).Row.Item("pr") - Range * 1.1 / 4, 2) ' L3
            Row.Item(5) = Round(StockTable(i).Row.Item("pr") + Range * 1.1 / 4, 2) ' H3
            Row.Item(6) = Round(StockTable(i).Row.Item("pr") + Range * 1.1 / 2, 2) ' H4
            Row.Item(7) = Round(StockTable(i).Row.Item("pr") - Range * 1.1 / 2, 2) ' L4

            ' Compares the raw price with the whole-number P in column 3. A price equal to P
            ' matches neither case, so the DT column stays null.
            Select Case StockTable(i).Row.Item("pr")

                Case Is > Row.Item(3)
                    Row.Item(8) = "صعود"
                Case Is < Row.Item(3)
                    Row.Item(8) = "هبوط"

            End Select

            dt.Rows.Add(Row)
        Next

        Return dt

    End Function

    ''' <summary>
    ''' Returns the direction label for the TASI row: the first label when its price is above the
    ''' average of High, Low and pr, the second when below. Unlike GetTASI, the average is rounded
    ''' to two places. Because i is never assigned, it is 0, so the first TASI row is used. A price
    ''' equal to the pivot reaches no Return, so the result is Nothing.
    ''' </summary>
    Public Shared Function GetTASITrind() As String

        Dim StockTable As New Data.DataView
        Dim i As Int16
        Dim Pivot As Double
        StockTable.Table = GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        StockTable.RowFilter = "Code='TASI'"
        Pivot = Round((CDbl(StockTable(i).Row.Item("High")) + CDbl(StockTable(i).Row.Item("Low")) + CDbl(StockTable(i).Row.Item("pr"))) / 3, 2)
        Select Case StockTable(i).Row.Item("pr")
            Case Is > Pivot
                Return "صعود"
            Case Is < Pivot
                Return "هبوط"
        End Select

    End Function

    ''' <summary>
    ''' Returns a table with nine projected levels for each code in RSTable except TASI, based on
    ''' the last Days entries of the history file. Every code must have at least one history row, or
    ''' the (0) lookup fails.
    ''' </summary>
    Public Shared Function GetRS_F_D_E(ByVal Days As Int16)
        Dim RSDataTable As New ArrayList
        Dim Row As DataRow
        Dim HistoryTable As DataView
        Dim DT As String
        Dim EndPrice As Double
        Dim j As Int16
        Dim FirstDate As String
        Dim PriceDificent As Double
        Dim StartPrice As Double
        Dim FibDataTable As New DataTable

        HistoryTable = GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", Days).DefaultView
        FibDataTable.Columns.Add("CodeID", Type.GetType("System.String"))
        FibDataTable.Columns.Add("Company", Type.GetType("System.String"))
        FibDataTable.Columns.Add("a", Type.GetType("System.String"))
        FibDataTable.Columns.Add("b", Type.GetType("System.String"))
        FibDataTable.Columns.Add("c", Type.GetType("System.String"))
        FibDataTable.Columns.Add("d", Type.GetType("System.String"))
        FibDataTable.Columns.Add("e", Type.GetType("System.String"))
        FibDataTable.Columns.Add("f", Type.GetType("System.String"))
        FibDataTable.Columns.Add("g", Type.GetType("System.String"))
        FibDataTable.Columns.Add("h", Type.GetType("System.String"))
        FibDataTable.Columns.Add("i", Type.GetType("System.String"))
        For j = 0 To PriceData.RSTable.Count - 1
            If PriceData.RSTable(j).Row.Item("CodeID") <> "TASI" Then
                Row = FibDataTable.NewRow
                HistoryTable.RowFilter = "ticker='" & PriceData.RSTable(j).Row.Item("CodeID") & "'"
                Row.Item(0) = PriceData.RSTable(j).Row.Item("CodeID")
                Row.Item(1) = PriceData.RSTable(j).Row.Item("Company")
                ' An ascending sort on Close puts the lowest close at row 0 and the highest at the
                ' end. This makes StartPrice the minimum, EndPrice the maximum, and PriceDificent
                ' never negative.
                HistoryTable.Sort = "Close"
                StartPrice = HistoryTable(0).Row.Item("Close")
                EndPrice = HistoryTable(HistoryTable.Count - 1).Row.Item("Close")
                PriceDificent = EndPrice - StartPrice
                ' The dates are held as strings, so the check below compares them as text. A
                ' single row, or a low and high on the same date, falls to the Else branch.
                FirstDate = HistoryTable(0).Row.Item("Date")
                DT = HistoryTable(HistoryTable.Count - 1).Row.Item("Date")

                ' When the lowest close comes first, the swing is treated as upward. Columns a to
                ' d then extend above the low, e is the high, and f to i retrace down from the
                ' high.
                If FirstDate < DT Then

                    ' Example: low 20, high 30, span 10. Columns a to i become 62.36, 56.18,
                    ' 46.18, 36.18, 30, 27.64, 26.18, 23.82 and 22.36.
                    Row.Item(2) = CheckNumber(StartPrice + PriceDificent * 4.236) ' buy 4 => 4.236
                    Row.Item(3) = CheckNumber(StartPrice + PriceDificent * 3.618) ' buy 3 = 3.618
                    Row.Item(4) = CheckNumber(StartPrice + PriceDificent * 2.618) ' buy 2 = 2.618
                    Row.Item(5) = CheckNumber(StartPrice + PriceDificent * 1.618) ' buy 1 = 1.618
                    Row.Item(6) = CheckNumber(EndPrice) ' قمة , دعم = زر
                    Row.Item(7) = CheckNumber(EndPrice - PriceDificent * 0.236) ' sell 1 = 0.236
                    Row.Item(8) = CheckNumber(EndPrice - PriceDificent * 0.382) ' sell 2 = 0.382
                    Row.Item(9) = CheckNumber(EndPrice - PriceDificent * 0.618) ' sell 3 = 0.618
                    Row.Item(10) = CheckNumber(EndPrice - PriceDificent * 0.764) ' sell 4 = 0.764


                Else

                    ' For a downward swing, a to d retrace up from the low, e is the low, and f to
                    ' i extend below the high. With low 20 and high 30 this gives 27.64, 26.18,
                    ' 23.82, 22.36, 20, 13.82 and 3.82, and the last two (-6.18 and -12.36) become
                    ' the label.
                    Row.Item(2) = CheckNumber(StartPrice + PriceDificent * 0.764)
                    Row.Item(3) = CheckNumber(StartPrice + PriceDificent * 0.618)
                    Row.Item(4) = CheckNumber(StartPrice + PriceDificent * 0.382)
                    Row.Item(5) = CheckNumber(StartPrice + PriceDificent * 0.236)
                    Row.Item(6) = CheckNumber(StartPrice) ' قمة , دعم = زر
                    Row.Item(7) = CheckNumber(EndPrice - PriceDificent * 1.618)
                    Row.Item(8) = CheckNumber(EndPrice - PriceDificent * 2.618)
                    Row.Item(9) = CheckNumber(EndPrice - PriceDificent * 3.618)
                    Row.Item(10) = CheckNumber(EndPrice - PriceDificent * 4.236)

                End If


                FibDataTable.Rows.Add(Row)
            End If
        Next


        Return FibDataTable
    End Function

    ''' <summary>
    ''' Returns the number unchanged when it is 1 or more, otherwise a fixed text label. This is why
    ''' the Fib columns are typed as strings.
    ''' </summary>
    Private Shared Function CheckNumber(ByVal Num As Double)
        If Num < 1 Then
            Return "لا أتوقع"
        Else
            Return Num
        End If
    End Function

#End Region


End Class
End Namespace
