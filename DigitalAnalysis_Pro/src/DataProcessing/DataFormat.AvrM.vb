' Builds a table of moving averages for each stock in RSTable, and later refreshes that table's
' live prices. For each stock, GetAvrM takes the current price from the tab-separated 1.txt and
' the newest close from MainTable. It averages Close from the Stocks.txt history over 5, 10, 20,
' 50 and 100 terms, then fills the trend columns Q, R and the equality column M. Only a run that
' finishes sets ISAvrM and PriceData.ReAvrM. GetLivePrToAvrM rereads 1.txt and overwrites just the
' Pr column, so it relies on the column order GetAvrM builds.
Imports System.Data.OleDb
Imports CLSys

Namespace DataProcessing

Partial Public Class DataFormat

#Region "AvrM"

    ''' <summary>
    ''' Public API for AvrM 
    ''' </summary>
    ''' <remarks>
    ''' Processing Unit : Stocks price for different Avr terms
    ''' Result Unit : AvrM table & ISAvrM=True
    ''' 
    '''  5,10,20,50,100
    ''' </remarks>
    Public Shared Function GetAvrM() As DataTable
        '------------------------------------------
        ' Comment:
        ' [DataColumn]: CodeID, Company, AvrM(5,10,20,50,100), C_Type, C_Sh, Pr, Close, Q, R, M
        ' Q : Z compared to S
        ' R : S compared to D
        ' M : any two averages are equal
        '------------------------------------------
        Dim ReAvrM As DataTable
        ' Sum collects one term's closes; it starts at zero and is reset after each average, so no
        ' sum carries over between terms.
        Dim Sum As Double
        Dim Row As DataRow
        Dim View1, HistoryView As System.Data.DataView

        ' The status form shows progress through P1 and is disposed in the Finally block even when
        ' a row throws.
        Dim SF As New frmStatus
        SF.Label1.Visible = True
        SF.P1.Visible = True
        SF.Show()
        Try
        ReAvrM = New DataTable
        View1 = New DataView

        '____________________________________________________________
        'Open Live File
        View1.Table = GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

        'Open Static File
        HistoryView = GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 100).DefaultView


        '____________________________________________________________
        ' Add Column to Data table 
        ReAvrM.Columns.Add("CodeID", Type.GetType("System.String"))
        ReAvrM.Columns.Add("Company", Type.GetType("System.String"))
        ' Column positions matter, because later code writes by index: X, Y, Z, S and D (indices 2
        ' to 6) hold the 5, 10, 20, 50 and 100 term averages, then C_Type at 7, C_Sh at 8, Pr at 9
        ' and Close at 10.
        ReAvrM.Columns.Add("X", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("Y", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("Z", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("S", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("D", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("C_Type", Type.GetType("System.Int16"))
        ReAvrM.Columns.Add("C_Sh", Type.GetType("System.Int16"))
        ReAvrM.Columns.Add("Pr", Type.GetType("System.Double"))
        ReAvrM.Columns.Add("Close", Type.GetType("System.Double"))


        ' P1 counts stocks in RSTable, so the bar also advances past skipped stocks.
        SF.P1.Maximum = RSTable.Count
        '__________________________________________________________
        ' Calculate Avr
        ' And Update the latest data from Live File : View1 
        Dim arR, arC, arS As Int16
        ' The counters are Int16, so more than 32767 stocks would overflow.
        For arR = 0 To RSTable.Count - 1
            Row = ReAvrM.NewRow
            ' Update the latest data from Live File : View1 
            MainTable.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "'"
            MainTable.Sort = "Date Desc"
            View1.RowFilter = "Code='" & RSTable.Item(arR).Row("CodeID") & "'"
            ' A stock with no live row is left out.
            If View1.Count = 0 Then Continue For

            ' Save live price & last close
            Row.Item(9) = View1.Item(0).Row.Item("pr")
            ' MainTable was sorted Date Desc above, so index 0 holds this ticker's newest close.
            Row.Item(10) = MainTable(0).Row.Item("Close")


            ' DoEvents lets the status form repaint while the loop runs on the UI thread.
            System.Windows.Forms.Application.DoEvents()


            '2 5
            '3 10
            '4 20
            '5 50
            '6 100
            For arC = 2 To 6 Step 1

                ' arC is both the term selector and the column index: 2 gives X from 5 terms and 6
                ' gives D from 100 terms.
                Select Case arC
                    Case 2
                        HistoryView.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "' AND Date>=" & GetDate(5)
                    Case 3
                        HistoryView.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "' AND Date>=" & GetDate(10)
                    Case 4
                        HistoryView.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "' AND Date>=" & GetDate(20)
                    Case 5
                        HistoryView.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "' AND Date>=" & GetDate(50)
                    Case 6
                        HistoryView.RowFilter = "ticker='" & RSTable.Item(arR).Row("CodeID") & "' AND Date>=" & GetDate(100)
                End Select

                ' Save Code & Company
                Row.Item(0) = RSTable.Item(arR).Row("CodeID")
                Row.Item(1) = RSTable.Item(arR).Row("Company")

                ' Example: five filtered closes 10, 11, 12, 13 and 15 sum to 61, and 61 / 5 =
                ' 12.2, which rounds to 12.
                For arS = 0 To HistoryView.Count - 1
                    Sum += HistoryView.Item(arS).Row.Item("Close")
                Next
                ' Math.Round rounds halves to even, so 12.5 gives 12; with no history rows, 0 / 0
                ' gives NaN.
                Row.Item(arC) = Math.Round(Sum / HistoryView.Count)
                Sum = 0

            Next
            Row.Item(7) = RSTable.Item(arR).Row("C_Type")
            Row.Item(8) = RSTable.Item(arR).Row("C_Sh")


            ' The row is added only here, so a stock skipped for having no live row leaves no
            ' partial row behind.
            ReAvrM.Rows.Add(Row)
            SF.P1.Value = arR

        Next

        ' Run Analysis
        '_______________________________________________
        ReAvrM.Columns.Add("Q", Type.GetType("System.String"))
        ReAvrM.Columns.Add("R", Type.GetType("System.String"))
        ReAvrM.Columns.Add("M", Type.GetType("System.String"))

        Dim IsEqual As Boolean
        Dim AC1 As ArrayList
        ' Q, R and M are added after the rows exist, so they start as DBNull until this loop fills
        ' them; arC now indexes rows.
        For arC = 0 To ReAvrM.Rows.Count - 1

            'Q : Z compared to S , R : S compared to D
            If ReAvrM.Rows(arC).Item("Z") > ReAvrM.Rows(arC).Item("S") Then
                ReAvrM.Rows(arC).Item("Q") = "صعود"
            ElseIf ReAvrM.Rows(arC).Item("Z") < ReAvrM.Rows(arC).Item("S") Then
                ReAvrM.Rows(arC).Item("Q") = "هبوط"
            Else
                ReAvrM.Rows(arC).Item("Q") = "مرحلة تغيير"
            End If

            ' R compares the 50 and 100 term averages; if either is NaN, both tests are false and
            ' the third label is used.
            If ReAvrM.Rows(arC).Item("S") > ReAvrM.Rows(arC).Item("D") Then
                ReAvrM.Rows(arC).Item("R") = "صعود"
            ElseIf ReAvrM.Rows(arC).Item("S") < ReAvrM.Rows(arC).Item("D") Then
                ReAvrM.Rows(arC).Item("R") = "هبوط"
            Else
                ReAvrM.Rows(arC).Item("R") = "مرحلة تغيير"
            End If

            'M : any two averages are equal
            IsEqual = False
            AC1 = New ArrayList
            AC1.Add(ReAvrM.Rows(arC).Item("X"))
            AC1.Add(ReAvrM.Rows(arC).Item("Y"))
            AC1.Add(ReAvrM.Rows(arC).Item("Z"))
            AC1.Add(ReAvrM.Rows(arC).Item("S"))
            AC1.Add(ReAvrM.Rows(arC).Item("D"))

            ' Every ordered pair of distinct positions among the five averages is compared, so
            ' X=12 and Y=12 alone set IsEqual.
            For arS = 0 To AC1.Count - 1
                For arR = 0 To AC1.Count - 1
                    If arR <> arS Then
                        If AC1.Item(arR) = AC1.Item(arS) Then
                            IsEqual = True
                        End If
                    End If
                Next
            Next
            If IsEqual Then
                ReAvrM.Rows(arC).Item("M") = "نعم"
            Else
                ReAvrM.Rows(arC).Item("M") = "لا"
            End If
            AC1.Clear()

        Next

        '_______________________________________________
        ' close the Status Form, also when a row fails
        Finally
            ' After disposal, an exception still propagates, so the flag and PriceData are left
            ' unchanged.
            SF.Dispose()
        End Try

        ' Reached only when every row succeeds.
        ISAvrM = True
        PriceData.ReAvrM = ReAvrM
        Return ReAvrM

    End Function

    ''' <summary>
    ''' Get Only Latest prices for AvrM table
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function GetLivePrToAvrM() As DataTable
        Dim View1 As New DataView
        ' The function's result is the ReAvrM member itself, so the Pr updates below change that
        ' table in place.
        GetLivePrToAvrM = ReAvrM

        View1.Table = GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")

        For ari As Int16 = 0 To GetLivePrToAvrM.Rows.Count - 1
            View1.RowFilter = "Code='" & GetLivePrToAvrM.Rows(ari).Item(0) & "'"
            If View1.Count = 0 Then Continue For

            ' Index 9 is Pr in GetAvrM's layout; stocks with no live row keep their previous
            ' price.
            GetLivePrToAvrM.Rows(ari).Item(9) = View1.Item(0).Row.Item("pr")

        Next

    End Function

#End Region


End Class


End Namespace
