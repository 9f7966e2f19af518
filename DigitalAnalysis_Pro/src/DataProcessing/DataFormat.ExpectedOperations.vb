' Builds the expected-operations table, one row per stock in RSTable other than TASI that has a
' live quote. For each stock it takes the live price from a tab-separated text file and the latest
' bars from MainTable, works out a high/low range, and asks ShowEO whether to mark a buy. Buy rows
' get entry, target and stop levels from GetL3, GetL4 and GetH3 together with the stock's P and R1
' values, a GetGC result and a sector-trend note from GetTASI. RSTable, BasicData, MainTable and
' EndDay are shared state that must be filled before the call. TASITr is set at the end to show
' whether any buy was found.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

Namespace DataProcessing
Partial Public Class DataFormat

#Region "          Expected Operations"

    ''' <summary>
    ''' Rows that are not buys keep dash markers in OP, B and Tr and leave the P, L3, X, Y and Stop
    ''' columns null.
    ''' </summary>
    Public Shared Function ExpectedOperations() As DataTable
        Dim MDAy_Close, LP, TC, LC, Range, Price, MDay_Open As Double
        Dim tmpDr As DataRow
        Dim tmpDv As DataView
        Dim LiveDataView As New DataView()
        Dim S_RD As DataView
        Dim FinalTable As DataTable
        Dim I, xx As Short
        Dim NoBuy As Boolean

        ' Live quotes come from 1.txt beside the executable. S_RD comes from the comma-separated
        ' Stocks.txt and is used only by GetGC.
        LiveDataView.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath & "\1.txt")
        S_RD = DataSource.GetHistoryDataFromTextFile(",", Application.StartupPath & "\Stocks.txt", 10).DefaultView
        FinalTable = New DataTable()
        ' Rows below are filled by column index 0 to 10, so inserting or moving a column here
        ' shifts every Item(n) assignment.
        With FinalTable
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
            .Columns.Add("Tr", Type.GetType("System.String"))

        End With
        For I = 0 To RSTable.Count - 1

            ' The index row itself is skipped, so it never appears in the result.
            If RSTable(I).Row("CodeID") <> "TASI" Then
                'Set Filter For Expected Data
                BasicData.RowFilter = "CodeID='" & RSTable(I).Row("CodeID") & "'"
                ' A stock with no live row (a suspended one) is left out of the table.
                LiveDataView.RowFilter = "Code='" & RSTable(I).Row("CodeID") & "'"
                If LiveDataView.Count = 0 Then Continue For

                ' With EndDay the live price pr is the reference. Otherwise pr minus ch, the price
                ' before today's change, is used. Example: pr 25.4 and ch 0.4 give LC 25.0.
                If EndDay = True Then

                    LC = CType(LiveDataView.Item(0).Row("pr"), Double)
                Else
                    LC = CType(LiveDataView.Item(0).Row("pr") - LiveDataView.Item(0).Row("ch"), Double)


                End If
                'Set Filter For  taste Data MDB
                MainTable.RowFilter = "ticker='" & RSTable(I).Row("CodeID") & "'"
                ' Sorting newest first makes index 0 the latest bar and index 1 the one before it.
                ' A ticker with no bars here fails on index 0.
                MainTable.Sort = "Date Desc"

                LP = CType(MainTable(0).Row("high"), Double)
                TC = CType(MainTable(0).Row("low"), Double)
                MDAy_Close = CType(MainTable(0).Row("Close"), Double)
                MDay_Open = CType(MainTable(0).Row("Open"), Double)
                ' A flat bar (high equals low) gives no range, so the previous session's high, low
                ' and open are folded in, when there is a previous session. Example: day 0
                ' high=low=30 and day 1 high 31, low 29 give LP 31 and TC 29.
                If LP = TC AndAlso MainTable.Count > 1 Then
                    LP = Math.Max(MainTable.Item(1).Row("high"), MainTable.Item(0).Row("high"))
                    TC = Math.Min(MainTable.Item(1).Row("low"), MainTable.Item(0).Row("low"))
                    MDay_Open = CType(MainTable(1).Row("Open"), Double)
                Else
                    LP = CType(MainTable(0).Row("high"), Double)
                    TC = CType(MainTable(0).Row("low"), Double)
                    MDay_Open = CType(MainTable(0).Row("Open"), Double)
                End If
                ' This range and Price, the latest close, are the inputs to every GetL3, GetL4 and
                ' GetH3 call below.
                Range = GetRange(LP, TC)
                Price = CType(MainTable(0).Row("Close"), Double)


                LiveDataView.RowFilter = "Code='" & RSTable(I).Row("CodeID") & "'"
                tmpDr = FinalTable.NewRow
                tmpDr.Item(0) = RSTable(I).Row("CodeID")
                tmpDr.Item(1) = RSTable(I).Row("Company")
                tmpDr.Item(2) = LiveDataView.Item(0).Row("pr")
                ' ShowEO receives the company, reference price, open, high, low, latest close, P,
                ' L3, L4, the higher of R1 and H3, and MainDayTrend. Only a True result fills the
                ' level columns.
                If ShowEO(tmpDr.Item(1), LC, MDay_Open, LP, TC, MainTable(0).Row("Close"), _
                        RSTable(I).Row("P"), GetL3(Price, Range), GetL4(Price, Range), Math.Max(RSTable(I).Row("R1"), GetH3(Price, Range)), RSTable(I).Row("MainDayTrend")) = True Then
                    tmpDr.Item(3) = "شراء"
                    ' The P column takes the higher, and the L3 column the lower, of the P/L3
                    ' midpoint and L3 minus 1. Example: P 50 and L3 48 give a midpoint of 49 and
                    ' L3 minus 1 of 47, so P is 49 and L3 is 47.
                    tmpDr.Item(4) = Math.Round(Math.Max((RSTable(I).Row("P") + GetL3(Price, Range)) / 2, GetL3(Price, Range) - 1), 1)
                    tmpDr.Item(5) = Math.Round(Math.Min((RSTable(I).Row("P") + GetL3(Price, Range)) / 2, GetL3(Price, Range) - 1), 1)
                    tmpDr.Item(6) = Math.Round(GetH3(Price, Range), 1)
                    tmpDr.Item(7) = Math.Round(RSTable(I).Row("R1"), 1)
                    ' The stop sits one unit below L4, rounded to one decimal.
                    tmpDr.Item(8) = Math.Round(GetL4(Price, Range) - 1, 1)
                    ' GetGC gets the lower of R1 and H3, unlike ShowEO, which got the higher. It
                    ' also gets the live buy/sell ratio, the live volume and V2 from the filtered
                    ' BasicData row.
                    tmpDr.Item(9) = GetGC(S_RD, RSTable(I).Row("CodeID"), GetL3(Price, Range), _
                                      Math.Min(RSTable(I).Row("R1"), GetH3(Price, Range)), GetL4(Price, Range), LiveDataView.Item(0).Row("buy") / LiveDataView.Item(0).Row("Sell"), LiveDataView.Item(0).Row("Vol"), BasicData.Item(0).Row("V2"))
                    tmpDv = GetTASI().DefaultView
                    ' C_Type picks the sector index code, and column 8 of that index row from
                    ' GetTASI is compared with a fixed trend string to choose one of two notes.
                    ' Values outside 1 to 8 match no case and leave Tr null.
                    Select Case RSTable(I).Row("C_Type")
                        Case 1 'TBSI
                            tmpDv.RowFilter = "Code='TBSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If
                        Case 2 'TISI
                            tmpDv.RowFilter = "Code='TISI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If

                        Case 3 'TCSI
                            tmpDv.RowFilter = "Code='TCSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If

                        Case 4 'TSSI
                            tmpDv.RowFilter = "Code='TSSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If

                        Case 5 'TESI
                            tmpDv.RowFilter = "Code='TESI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If

                        Case 6 'TGSI
                            tmpDv.RowFilter = "Code='TGSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If
                        Case 7 'TTSI
                            tmpDv.RowFilter = "Code='TTSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If

                        Case 8 'TNSI
                            tmpDv.RowFilter = "Code='TNSI'"
                            If tmpDv.Item(0).Row(8) = "صعود" Then
                                tmpDr.Item(10) = "جيد للعمل"
                            Else
                                tmpDr.Item(10) = "الرجاء الحذر"
                            End If
                    End Select
                Else
                    ' Dashes mark the row as having no signal. The numeric level columns stay
                    ' null.
                    tmpDr.Item(3) = "-----"
                    tmpDr.Item(9) = "-----"
                    tmpDr.Item(10) = "-----"
                End If

                FinalTable.Rows.Add(tmpDr)
            End If
        Next
        ' The buy rows are counted after the table is complete, using the same marker string
        ' written into OP above.
        NoBuy = True
        For xx = 0 To FinalTable.Rows.Count - 1
            If FinalTable.Rows(xx).Item(3) = "شراء" Then
                NoBuy = False
            End If
        Next
        ' When no stock is marked for buying, an information box is shown and TASITr is cleared.
        ' Otherwise TASITr is set, and callers reading it see the outcome of the latest run.
        If NoBuy = True Then
            MsgBox("السوق خطر جدا هذا اليوم ولا توجد اشارة لأي عملية شراء جيدة تناسب شروط الامان المطلوب , لكن ان اردت ان تعرف اماكن افضل اسعار للشراء نرجو مراجعة صفحة توقعات عمليات المتداولين وصفحة مناطق الشراء والبيع الجيدة مباشرة لكن نرجو ان تنتبه كثيرا فالسوق ما زال خطرا", MsgBoxStyle.Information, "النظام الرقمي")
            TASITr = False
        Else
            TASITr = True
        End If
        Return FinalTable


    End Function
#End Region

End Class
End Namespace
