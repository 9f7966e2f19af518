' Builds per-ticker tables of projected price levels from three sources: a tab-separated live
' quote file, a comma-separated history file loaded for a number of days, and the shared PriceData
' views. DAO and Eliot walk the rows of PriceData.RSTable and skip tickers with no live quote.
' They take the period's highest high and lowest low and project levels from one of those two
' values, which one depending on their dates; the two methods differ only in the fractions and
' columns they output. ExpMogh instead walks the tickers returned by the GetAllFastOp stored
' procedure, combining the latest bars in PriceData.MainTable with the support and resistance
' columns of a copy of RSTable through Formulas. The RowFilter and Sort values these methods set
' on the shared PriceData views remain in place after they return.
Namespace DataProcessing
Partial Public Class DataFormat

#Region "Eliot And DAO"
    ''' <summary>
    ''' Returns one row per quoted ticker with levels at 33, 50 and 66 percent of the period's
    ''' high-low range, using NumDay days of history.
    ''' </summary>
    Public Shared Function DAO(ByVal NumDay As Integer) As DataTable
        Dim R1 As DataRow
        Dim mgView As New DataView

        Dim lstCompID As New ArrayList
        ' The live file supplies the Code, pr and ch columns read below, and each ticker's quote
        ' row is found by filtering this view.
        mgView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        Dim p_periodview As DataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", NumDay).DefaultView
        Dim R As Short
        Dim currprice As Double
        Dim output As New DataTable
        output.Columns.Add("CodeID", Type.GetType("System.String"))
        output.Columns.Add("Company", Type.GetType("System.String"))
        output.Columns.Add("Price", Type.GetType("System.Double"))
        output.Columns.Add("33", Type.GetType("System.String"))
        output.Columns.Add("50", Type.GetType("System.String"))
        output.Columns.Add("66", Type.GetType("System.Double"))
        ' R is a Short, so the loop can index at most 32767 rows of RSTable.
        For R = 0 To PriceData.RSTable.Count - 1
            R1 = output.NewRow
            PriceData.BasicData.RowFilter = "CodeID='" & PriceData.RSTable(R).Row("CodeID") & "'"
            mgView.RowFilter = "Code='" & PriceData.RSTable(R).Row("CodeID") & "'"
            ' The row created above is never added for a skipped ticker, so the output has no
            ' empty rows.
            If mgView.Count = 0 Then Continue For

            If PriceData.EndDay Then
                currprice = mgView(0).Row("pr")
            Else
                currprice = mgView(0).Row("pr") - mgView(0).Row("ch")
            End If

            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(R).Row("CodeID") & "'"
            PriceData.MainTable.Sort = "Date Desc"

            mgView.RowFilter = "Code='" & PriceData.RSTable(R).Row("CodeID") & "'"
            p_periodview.RowFilter = "ticker='" & PriceData.RSTable(R).Row("CodeID") & "'"
            ' An ascending sort on high puts the largest high in the last row. If the ticker has
            ' no history rows, Count - 1 is -1 and the indexer throws.
            p_periodview.Sort = "high"

            Dim Max As Double = p_periodview(p_periodview.Count - 1).Row("high")
            Dim maxdateStr As String = CStr(p_periodview(p_periodview.Count - 1).Row("date"))
            ' Re-sorting ascending on low puts the smallest low first, and its date is kept so it
            ' can be compared with the date of the high.
            p_periodview.Sort = "low"
            Dim Min As Double = p_periodview(0).Row("low")
            Dim mindateStr As String = CStr(p_periodview(0).Row("date"))
            R1(0) = PriceData.RSTable(R).Row("CodeID")
            R1(1) = PriceData.RSTable(R).Row("Company")
            R1(2) = mgView(0).Row("pr")
            ' Dates are compared as text, so the branch depends on the date strings sorting in
            ' time order. If the high is later, levels are projected above Max; otherwise they are
            ' measured up from Min. With Max 120 and Min 100, the first case gives 126.6, 130 and
            ' 133.2, and the second gives 106.6, 110 and 113.2.
            If maxdateStr > mindateStr Then
                R1(3) = Math.Round(Max + ((Max - Min) * 0.33), 2)
                R1(4) = Math.Round(Max + ((Max - Min) * 0.5), 2)
                R1(5) = Math.Round(Max + ((Max - Min) * 0.66), 2)
            Else
                R1(3) = Math.Round(Min + ((Max - Min) * 0.33), 2)
                R1(4) = Math.Round(Min + ((Max - Min) * 0.5), 2)
                R1(5) = Math.Round(Min + ((Max - Min) * 0.66), 2)
            End If
            output.Rows.Add(R1)

        Next
        Return output
    End Function
    ''' <summary>
    ''' Returns one row per quoted ticker with the opposite extreme plus levels at 23.6, 38.2, 50,
    ''' 61.8 and 76.4 percent of the period's high-low range.
    ''' </summary>
    Public Shared Function Eliot(ByVal NumDay As Integer) As DataTable
        Dim R1 As DataRow
        Dim mgView As New DataView

        Dim lstCompID As New ArrayList
        mgView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        Dim p_periodview As DataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", NumDay).DefaultView
        Dim R As Short
        Dim currprice As Double
        Dim output As New DataTable
        output.Columns.Add("CodeID", Type.GetType("System.String"))
        output.Columns.Add("Company", Type.GetType("System.String"))
        output.Columns.Add("Price", Type.GetType("System.Double"))
        output.Columns.Add("0", Type.GetType("System.String"))
        output.Columns.Add("23", Type.GetType("System.String"))
        output.Columns.Add("38", Type.GetType("System.Double"))
        output.Columns.Add("50", Type.GetType("System.Double"))
        output.Columns.Add("61", Type.GetType("System.String"))
        output.Columns.Add("76", Type.GetType("System.Double"))
        For R = 0 To PriceData.RSTable.Count - 1
            R1 = output.NewRow
            PriceData.BasicData.RowFilter = "CodeID='" & PriceData.RSTable(R).Row("CodeID") & "'"
            mgView.RowFilter = "Code='" & PriceData.RSTable(R).Row("CodeID") & "'"
            If mgView.Count = 0 Then Continue For

            If PriceData.EndDay Then
                currprice = mgView(0).Row("pr")
            Else
                currprice = mgView(0).Row("pr") - mgView(0).Row("ch")
            End If

            PriceData.MainTable.RowFilter = "ticker='" & PriceData.RSTable(R).Row("CodeID") & "'"
            PriceData.MainTable.Sort = "Date Desc"

            mgView.RowFilter = "Code='" & PriceData.RSTable(R).Row("CodeID") & "'"
            p_periodview.RowFilter = "ticker='" & PriceData.RSTable(R).Row("CodeID") & "'"
            p_periodview.Sort = "high"

            Dim Max As Double = p_periodview(p_periodview.Count - 1).Row("high")
            Dim maxdateStr As String = CStr(p_periodview(p_periodview.Count - 1).Row("date"))
            p_periodview.Sort = "low"
            Dim Min As Double = p_periodview(0).Row("low")
            Dim mindateStr As String = CStr(p_periodview(0).Row("date"))
            R1(0) = PriceData.RSTable(R).Row("CodeID")
            R1(1) = PriceData.RSTable(R).Row("Company")
            R1(2) = mgView(0).Row("pr")
            ' If the high is later, column "0" holds Min and the levels extend above Max;
            ' otherwise column "0" holds Max and the levels rise from Min. With Max 120 and Min
            ' 100 in the second case, the results are 104.72, 107.64, 110, 112.36 and 115.28.
            If maxdateStr > mindateStr Then
                R1(3) = Min
                R1(4) = Math.Round(Max + ((Max - Min) * 0.236), 2)
                R1(5) = Math.Round(Max + ((Max - Min) * 0.382), 2)
                R1(6) = Math.Round(Max + ((Max - Min) * 0.5), 2)
                R1(7) = Math.Round(Max + ((Max - Min) * 0.618), 2)
                R1(8) = Math.Round(Max + ((Max - Min) * 0.764), 2)
            Else
                R1(3) = Max
                R1(4) = Math.Round(Min + ((Max - Min) * 0.236), 2)
                R1(5) = Math.Round(Min + ((Max - Min) * 0.382), 2)
                R1(6) = Math.Round(Min + ((Max - Min) * 0.5), 2)
                R1(7) = Math.Round(Min + ((Max - Min) * 0.618), 2)
                R1(8) = Math.Round(Min + ((Max - Min) * 0.764), 2)
            End If
            output.Rows.Add(R1)

        Next
        Return output
    End Function
#End Region
    ''' <summary>
    ''' Returns Price, a next-level value (NEXT_S) and a stop value for each ticker that the stored
    ''' procedure lists and that has a live quote.
    ''' </summary>
    Public Shared Function ExpMogh() As DataTable
        Dim mogView As New DataView
        ' Filtering this copy leaves the filter on RSTable's own view untouched.
        Dim P_view As DataView = PriceData.RSTable.Table.Copy.DefaultView
        mogView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        Dim p_periodview As DataView = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 10).DefaultView
        Dim _conn As New SqlClient.SqlConnection(Client.ConnectionString)
        Dim _comm As New SqlClient.SqlCommand("GetAllFastOp", _conn)
        _comm.CommandType = CommandType.StoredProcedure
        _conn.Open()
        ' CloseConnection ties the connection's lifetime to the reader, so closing the reader in
        ' the Finally block also closes the connection.
        Dim _reader As SqlClient.SqlDataReader = _comm.ExecuteReader(CommandBehavior.CloseConnection)
        Dim outputTable As New DataTable
        outputTable.Columns.Add("CodeID", Type.GetType("System.String"))
        outputTable.Columns.Add("Company", Type.GetType("System.String"))
        outputTable.Columns.Add("Price", Type.GetType("System.Double"))
        outputTable.Columns.Add("NEXT_S", Type.GetType("System.Double"))
        outputTable.Columns.Add("Stop", Type.GetType("System.Double"))
        Try
        ' When the procedure returns no rows, the table comes back with its columns and no rows.
        If _reader.HasRows Then
            While _reader.Read()
                ' The first column of each result row is the ticker code used in every filter.
                PriceData.BasicData.RowFilter = "CodeID='" & _reader(0) & "'"
                mogView.RowFilter = "Code='" & _reader(0) & "'"
                If mogView.Count = 0 Then Continue While
                P_view.RowFilter = "CodeID='" & _reader(0) & "'"
                PriceData.MainTable.RowFilter = "ticker='" & _reader(0) & "'"
                ' A descending date sort makes Item(0) the latest bar and Item(1) the bar before
                ' it. A ticker with no rows in MainTable makes Item(0) throw.
                PriceData.MainTable.Sort = "Date Desc"
                Dim HIGH As Double = CDbl(PriceData.MainTable.Item(0).Row.Item("high"))
                Dim LOW As Double = CDbl(PriceData.MainTable.Item(0).Row.Item("low"))
                Dim Prev_Close As Double = CDbl(PriceData.MainTable.Item(0).Row.Item("Close"))
                Dim Prev_Open As Double = CDbl(PriceData.MainTable.Item(0).Row.Item("Open"))
                ' A flat latest bar would give a zero range, so it is widened with the previous
                ' bar, when the ticker has one.
                If HIGH = LOW AndAlso PriceData.MainTable.Count > 1 Then
                    HIGH = Math.Max(PriceData.MainTable.Item(1).Row.Item("high"), PriceData.MainTable.Item(0).Row.Item("high"))
                    LOW = Math.Min(PriceData.MainTable.Item(1).Row.Item("low"), PriceData.MainTable.Item(0).Row.Item("low"))
                    Prev_Open = CDbl(PriceData.MainTable.Item(1).Row.Item("Open"))
                Else
                    HIGH = PriceData.MainTable.Item(0).Row.Item("high")
                    LOW = PriceData.MainTable.Item(0).Row.Item("low")
                    Prev_Open = PriceData.MainTable.Item(0).Row.Item("Open")
                End If

                ' The range and pivot come from HIGH and LOW, which may span two bars. Prev_Close
                ' always comes from the latest bar.
                Dim range As Double = Formulas.GetRange(HIGH, LOW)
                Dim Prev_AdjClose As Double = PriceData.MainTable.Item(0).Row.Item("Close")
                Dim PIVOT As Double = Formulas.GetPivot(HIGH, LOW, Prev_Close)

                mogView.RowFilter = "Code='" & _reader(0) & "'"

                Dim Newrow As DataRow = outputTable.NewRow
                Newrow.Item(0) = _reader(0)
                ' The company name comes from the first matching row of the RSTable copy, which
                ' must exist for the ticker.
                Newrow.Item(1) = P_view.Item(0).Row.Item("Company")
                Newrow.Item(2) = mogView.Item(0).Row.Item("pr")
                ' GetNext_S receives the live price, S1 to S4 and R1 to R4 from the RSTable copy,
                ' and the pivot. Its result is rounded to two decimals.
                Newrow.Item(3) = Math.Round(Formulas.GetNext_S(mogView.Item(0).Row.Item("pr"), P_view.Item(0).Row.Item("S1"), P_view.Item(0).Row.Item("S2"), P_view.Item(0).Row.Item("S3"), P_view.Item(0).Row.Item("S4"), P_view.Item(0).Row.Item("R1"), P_view.Item(0).Row.Item("R2"), P_view.Item(0).Row.Item("R3"), P_view.Item(0).Row.Item("R4"), PIVOT), 2)
                ' The Stop column is GetL4 of the latest close and the range, rounded to two
                ' decimals.
                Newrow.Item(4) = Math.Round(Formulas.GetL4(Prev_Close, range), 2)
                outputTable.Rows.Add(Newrow)
            End While
        End If
        Finally
            _reader.Close()
        End Try
        Return outputTable
    End Function
End Class
End Namespace
