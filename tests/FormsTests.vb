Imports System.IO
Imports DigitalAnalysis_Pro
Imports Xunit

''' <summary>The jobs of the program's small forms that need no server.</summary>
Public Class FormsTests

    ''' <summary>
    ''' Find searches nested controls too (the True argument). Single throws when the name matches
    ''' no control or several, so a renamed or duplicated control fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Picks the item showing text in list and clicks button.</summary>
    Private Shared Sub Move(ByVal list As ListBox, ByVal text As String, ByVal button As Button)
        ' The list holds ListItem objects matched on Value; Single requires exactly one item with
        ' that text before the button is clicked.
        list.SelectedItem = list.Items.Cast(Of ListItem).Single(Function(i) i.Value = text)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Each call builds a new MyStocks, so the second opening reads only what was saved. DoEvents
    ''' processes pending window messages so the page is fully created before the caller uses its
    ''' lists.
    ''' </summary>
    Private Shared Function OpenMyStocks(ByVal host As Form) As MyStocks
        Dim page As New MyStocks
        host.Controls.Add(page)
        host.Show()
        Application.DoEvents()
        Return page
    End Function

    <Fact>
    Public Sub MyStocksSavesTasiAndTheChosenCompanies()
        TestUi.Place("BasicData.Xml")
        Dim saved = Path.Combine(TestUi.AppDir, "MyStocks.Xml")
        ' The file is deleted first so that the read below can only see this run's save.
        File.Delete(saved)
        Using host As New Form
            Dim page = OpenMyStocks(host)
            Dim left = Find(Of ListBox)(page, "LUsersList"), right = Find(Of ListBox)(page, "RUsersList")
            ' After all companies go right, one goes left and back again, and another goes left.
            ' The right list ends holding every company but that one, which the codes check below
            ' expects to be 2001 and 3001.
            Find(Of Button)(page, "btn_AllLtoR").PerformClick()
            Move(right, "أسمنت الجبل", Find(Of Button)(page, "btn_RtoL"))
            Move(left, "أسمنت الجبل", Find(Of Button)(page, "btn_LtoR"))
            Move(right, "بنك الواحة", Find(Of Button)(page, "btn_RtoL"))
            ' Button1 saves, and the one message it shows is captured rather than left waiting for
            ' a click.
            Dim shown = TestUi.Answering(Sub() Find(Of Button)(page, "Button1").PerformClick())
            Assert.Equal({"تمت عملية الحفظ بنجاح"}, shown)
        End Using

        Dim ds As New DataSet
        ds.ReadXml(saved)
        Dim codes = ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CodeID"))).ToList()
        ' TASI is written first, and the companies follow in no fixed order, hence the sort.
        Assert.Equal("TASI", codes(0))
        Assert.Equal({"2001", "3001"}, codes.Skip(1).OrderBy(Function(c) c))

        ' Opened again, the saved companies are on the right and only the others on the left.
        Using host As New Form
            Dim page = OpenMyStocks(host)
            Assert.Equal({"بنك الواحة"}, Find(Of ListBox)(page, "LUsersList").Items.Cast(Of ListItem).Select(Function(i) i.Value))
            Assert.Equal(2, Find(Of ListBox)(page, "RUsersList").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub InputNumberTakesOnlyTwoToHundred()
        Using f As New InputNumber
            f.Show()
            Dim box = Find(Of TextBox)(f, "TextBox1"), ok = Find(Of Button)(f, "Button1")
            ' An empty box is refused without a message, while "1" and "101" each show one. In
            ' every refused case the form stays open; "50" is accepted and hides it.
            For Each refused In {"", "1", "101"}
                box.Text = refused
                Dim shown = TestUi.Answering(Sub() ok.PerformClick())
                Assert.Equal(If(refused = "", 0, 1), shown.Count)
                Assert.True(f.Visible)
            Next
            box.Text = "50"
            Assert.Empty(TestUi.Answering(Sub() ok.PerformClick()))
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CalculatorResultShowsInLabel5()
        ' The calculator's box, taken out of the main window so that it shows without logging in.
        Using f As New StockFrm, host As New Form
            ' Moving GroupBox2 into host means StockFrm itself is never shown.
            host.Controls.Add(Find(Of GroupBox)(f, "GroupBox2"))
            host.Show()
            Dim calc = Find(Of DevExpress.XtraEditors.CalcEdit)(host, "CalcEdit1")
            TestUi.Answering(Sub() calc.Controls.OfType(Of Button).Single().PerformClick(),
                             Function(popup)
                                 ' The popup's keys compute 12 + 3, so Label5 must read 15.
                                 For Each key In {"1", "2", "+", "3", "="}
                                     popup.Controls.OfType(Of Button).Single(Function(b) b.Text = key).PerformClick()
                                 Next
                                 Return True
                             End Function)
            Assert.Equal("15", Find(Of Label)(host, "Label5").Text)
        End Using
    End Sub
End Class
