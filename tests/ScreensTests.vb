Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DigitalAnalysis_Pro.AnalysisTableManagement
Imports DigitalAnalysis_Pro.DataProcessing
Imports Xunit

''' <summary>
''' Each analysis screen, opened as StockFrm opens it, shows the table of the DataFormat function
''' that feeds it (computed from the same price files as in DataFormatTests), a column for each
''' field; the inbox shows the messages of the chosen category.
''' </summary>
Public Class ScreensTests

    Public Sub New()
        DataFormatTests.UseTestData()
    End Sub

    ''' <summary>Puts screen in a shown window as StockFrm puts it in its panel.</summary>
    Private Shared Function Open(ByVal screen As Form) As Form
        Dim host As New Form
        host.Show()
        screen.TopLevel = False
        host.Controls.Add(screen)
        screen.Show()
        Application.DoEvents()
        Return host
    End Function

    ''' <summary>Opens screen, binds source to grid as RefreshData does, and checks that grid has a
    ''' column for each field of source and shows its rows, the first one's value under each field.</summary>
    Private Shared Sub AssertShows(ByVal screen As Form, ByVal grid As GridControl, ByVal source As Object)
        Dim rows As DataView = If(TypeOf source Is DataView, source, CType(source, DataTable).DefaultView)
        Using host = Open(screen)
            grid.DataSource = source
            grid.RefreshDataSource()
            Dim view = CType(grid.DefaultView, GridView)
            Assert.Equal(rows.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).OrderBy(Function(n) n),
                         view.Columns.Select(Function(c) c.FieldName).OrderBy(Function(n) n))
            Assert.True(rows.Count > 0)
            Assert.Equal(rows.Count, view.RowCount)
            For Each c In view.Columns
                Assert.Equal(rows(0)(c.FieldName), view.GetRowCellValue(0, c.FieldName))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnalysisTableScreensShowTheirTables()
        Dim gm As New AnalysisTable.GM
        AssertShows(gm, gm.RS_Grid, DataFormat.GetGMM)
        Dim om As New AnalysisTable.OM
        AssertShows(om, om.RS_Grid, DataFormat.GetOM)
        Dim vol As New AnalysisTable.VolAnalysis
        AssertShows(vol, vol.Vol_Grid, DataFormat.VolAnalysis)
        Dim avrM As New AnalysisTable.AvrM
        AssertShows(avrM, avrM.RS_Grid, DataFormat.GetAvrM)
        Dim risk As New AnalysisTable.ExpRisk
        AssertShows(risk, risk.RS_Grid, DataFormat.ExpectedOperationsForRisk)
        Dim eo As New AnalysisTable.ExpectedOp
        Dim table As DataTable = Nothing
        TestUi.Answering(Sub() table = DataFormat.ExpectedOperations())
        AssertShows(eo, eo.RS_Grid, table)
    End Sub

    <Fact>
    Public Sub ExpectedOpLabelsFollowTheMarketTrend()
        ' TASI trades at 10200, above its pivot (10250 + 10100 + 10200) / 3, so GetTASITrind is a rise.
        Using f As New DigitalAnalysis_Pro.StockFrm
            Dim link = CType(f.Controls.Find("Lnk_EO", True).Single(), LinkLabel)
            TestUi.Answering(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))}))
            Dim eo = CType(f.Controls.Find("PAnl", True).Single().Controls.Cast(Of Control).Single(), AnalysisTable.ExpectedOp)
            Assert.True(CType(eo.RS_Grid.DefaultView, GridView).RowCount > 0)
            Assert.Equal("جيد للعمل", eo.l3.Text)
            For Each l In {eo.l1, eo.l2, eo.l3}
                Assert.Equal(Color.FromArgb(192, 255, 192), l.BackColor)
                Assert.Equal(Color.Green, l.ForeColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DigitalAnalysisFormsScreensShowTheirTables()
        Dim ms As New DigitalAnalysisForms.MState
        AssertShows(ms, ms.RS_Grid, DataFormat.GetMState)
        Dim market As New DigitalAnalysisForms.Market
        AssertShows(market, market.RS_Grid, DataFormat.MarketMonitoring)
        Dim mo As New DigitalAnalysisForms.Morag
        AssertShows(mo, mo.RS_Grid, DataFormat.GetMgain("1001", 24, 100, 26))
    End Sub

    <Fact>
    Public Sub ProgramScreensShowTheirTables()
        Dim main As New DigitalAnalysis_Pro.RSdll.GTable1
        AssertShows(main, main.RS_Grid, DataFormat.GTable)
        Dim tasi As New DigitalAnalysis_Pro.RSdll.GT
        AssertShows(tasi, tasi.RS_Grid, DataFormat.GetTASI)
        ' StockFrm reaches this one late-bound.
        Dim rs As Object = New DigitalAnalysis_Pro.RSdll.RS
        AssertShows(rs, rs.RS_Grid, PriceData.RSTable)
        Dim targets As New DigitalAnalysis_Pro.RSdll.RS_F_D_E
        AssertShows(targets, targets.RS_Grid, DataFormat.GetRS_F_D_E(5))
        ' NewExpMogh reads the server (ServerTests); here a row with its fields.
        Dim quick As New DataTable
        For Each c In {"CodeID", "Company", "Price", "Pr", "T1", "T2", "Stop", "Best"}
            quick.Columns.Add(c)
        Next
        quick.Rows.Add("1001", "بنك الواحة", "26", "25", "25.5", "-----", "24.25", "25.03")
        Dim mogh As New DigitalAnalysis_Pro.RSdll.ExpMogh
        AssertShows(mogh, mogh.RS_Grid, quick)
    End Sub

    <Fact>
    Public Sub InboxShowsTheMessagesOfTheChosenCategory()
        ' The categories and the relation as LinkLabel12_LinkClicked builds them; the messages as GetMsgHistory returns them.
        Dim ds As New DataSet
        Dim types = ds.Tables.Add()
        types.Columns.Add("ID", GetType(Int16))
        types.Columns.Add("Type", GetType(String))
        types.Rows.Add(1, "الرسائل اللحظيه لمتابعة السوق")
        types.Rows.Add(2, "اعلانات هيئة سوق المال")
        types.Rows.Add(3, "اعلانات الشركات")
        Dim messages = ds.Tables.Add()
        messages.Columns.Add("Msg", GetType(String))
        messages.Columns.Add("TypeID", GetType(Int16))
        messages.Rows.Add("Open" & vbNewLine & "The market opened", 1)
        messages.Rows.Add("Rule" & vbNewLine & "A new rule", 2)
        messages.Rows.Add("Fees" & vbNewLine & "New fees", 2)
        ds.Relations.Add("OrderDetails", types.Columns(0), messages.Columns(1))

        Dim inbox As New DigitalAnalysis_Pro.MsgInP.Form1
        inbox.gridControl1.DataSource = New DataViewManager(ds).CreateDataView(types)
        Using host = Open(inbox)
            Dim categories = CType(inbox.gridControl1.DefaultView, GridView)
            Dim shown = CType(inbox.Controls.OfType(Of GridControl).Single(Function(g) g IsNot inbox.gridControl1).DefaultView, GridView)
            Assert.Equal(3, categories.RowCount)
            Assert.Equal("Open" & vbNewLine & "The market opened", shown.GetRowCellValue(0, "Msg"))
            categories.FocusedRowHandle = 1
            Assert.Equal(2, shown.RowCount)
            Assert.Equal("Fees" & vbNewLine & "New fees", shown.GetRowCellValue(1, "Msg"))
        End Using
    End Sub
End Class
