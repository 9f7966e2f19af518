Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DigitalAnalysis_Pro
Imports Xunit

''' <summary>The start: registration and sign-in, then the main window behind the check (a paid
''' member added by the test, the price files placed as if unpacked).</summary>
Public Class StartTests

    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        ' Find searches all descendants. Single throws when the name is absent or occurs twice, so
        ' a renamed control fails the test at once.
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks the named button or link; returns the texts of the dialogs closed meanwhile.</summary>
    Private Shared Function Press(ByVal f As Control, ByVal name As String, Optional ByVal onDialog As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Return TestUi.Answering(Sub() Click(f, name), onDialog)
    End Function

    ''' <summary>
    ''' The handlers run through the protected OnLinkClicked or OnClick, called by reflection, so no
    ''' mouse input is needed. A LinkLabel gets its first link, which is the event argument its
    ''' LinkClicked handlers receive.
    ''' </summary>
    Private Shared Sub Click(ByVal f As Control, ByVal name As String)
        Dim c = f.Controls.Find(name, True).Single()
        If TypeOf c Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New LinkLabelLinkClickedEventArgs(CType(c, LinkLabel).Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        End If
    End Sub

    Private Shared Sub Fill(ByVal f As Control, ParamArray pairs() As String)
        ' Pairs alternate control name and text. For example, ("txt_UserID", "a", "txt_Password",
        ' "b") sets two boxes; an odd count fails on the last index.
        For i = 0 To pairs.Length - 1 Step 2
            f.Controls.Find(pairs(i), True).Single().Text = pairs(i + 1)
        Next
    End Sub

    Private Shared Function SignIn(ByVal l As Login, ByVal name As String, ByVal password As String) As List(Of String)
        Fill(l, "txt_UserID", name, "txt_Password", password)
        Return Press(l, "btn_Login")
    End Function

    <Fact>
    Public Sub RegistrationStoresAnUnpaidMemberAndRefusesATakenOrEmptyUserName()
        StandIn.Use()
        Dim name = NewName()
        Dim details = {"txt_UserID", name, "txt_Password", "pw", "txt_RePassword", "pw", "txt_Mobile", "0500000001", "txt_Email", name & "@mail.example"}
        Using f As New MemberReg
            f.Show()
            ' Next_3 is pressed before the fields are filled and btn_Reg is pressed.
            Press(f, "Next_3")
            Fill(f, details)
            Assert.Empty(Press(f, "btn_Reg"))
            ' Panel2 becoming visible, with no message box, marks a stored registration.
            Assert.True(Find(Of Panel)(f, "Panel2").Visible)
        End Using
        Using l As New Login
            l.Show()
            Assert.Equal({"عفواً لم يتم تفعيل اشتراكك بعد - هل تريد ارسال طلب تفعيل الإشتراك ؟"}, SignIn(l, name, "pw"))
        End Using
        Using f As New MemberReg
            f.Show()
            Press(f, "Next_3")
            ' Pressing with empty fields shows the error picture and label instead of any message
            ' box.
            Assert.Empty(Press(f, "btn_Reg"))
            Assert.True(Find(Of PictureBox)(f, "UserID").Visible And Find(Of Label)(f, "lbl_Err").Visible)
            Fill(f, details)
            ' The same details again are refused, because the user name is now taken.
            Assert.StartsWith("عفوا لا يمكن اتمام عملية التسجيل لإدخالك اسم مستخدم", Press(f, "btn_Reg").Single())
        End Using
    End Sub

    <Fact>
    Public Sub LoginRefusesAnUnknownUserAndLetsAPaidMemberIn()
        Dim name = NewName()
        Dim id = AddMember(name, 30)
        Client.Authenticated = False
        Using l As New Login
            l.Show()
            Assert.Equal({"فضلاً تأكد من اسم المستخدم وكلمة المرور"}, SignIn(l, "nobody", name))
            ' A refused login leaves the form open; a successful one disposes it.
            Assert.False(l.IsDisposed)
            Assert.Empty(SignIn(l, name, name))
            Assert.True(Client.Authenticated And l.IsDisposed)
        End Using
        ' The identity name is the member's id as text.
        Assert.Equal(CStr(id), Client.UserInfo.Identity.Name)
        Client.EndSession()
    End Sub

    ''' <summary>Signs a new paid member in, places the price files and loads the main window.</summary>
    Private Shared Function OpenMain() As StockFrm
        Dim name = NewName()
        AddMember(name, 30)
        ' The member is signed in before StockFrm is created, so the main window opens as it would
        ' after a successful login.
        TestUi.Answering(Sub() Client.CheckUser(name, name))
        TestUi.Place("Stocks.txt", "1.txt", "BasicData.Xml", "2332.gif")
        Dim f As New StockFrm
        ' The history form is left to run rather than closed; any other dialog opened during Show
        ' is closed.
        TestUi.Answering(AddressOf f.Show, Function(d) TypeOf d Is GetHistoryData)
        Return f
    End Function

    ''' <summary>Closing the main window ends the program, so it is only hidden, its timers stopped.</summary>
    Private Shared Sub Shut(ByVal f As StockFrm)
        f.Hide()
        For Each t In {"Timer1", "Timer2"}
            ' Both timers are read as non-public properties and stopped, so a hidden window cannot
            ' keep ticking into later tests.
            CType(GetType(StockFrm).GetProperty(t, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Timer).Enabled = False
        Next
        ' Ending the session lets the next OpenMain log in. Otherwise a second login is refused
        ' while a session is open.
        Client.EndSession()
    End Sub

    Private Shared Function Shown(ByVal f As StockFrm) As Control
        ' PAnl holds one screen at a time; Single fails if a switch left two.
        Return Find(Of Panel)(f, "PAnl").Controls.Cast(Of Control).Single()
    End Function

    ''' <summary>The rows of the fullest grid on the screen.</summary>
    Private Shared Function Rows(ByVal screen As Control) As Integer
        ' all is declared before its lambda so that the lambda can call itself. It yields every
        ' descendant, each control followed by its own children. Max throws when the screen has no
        ' grid.
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(all(x)))
        Return all(screen).OfType(Of GridControl).Max(Function(g) CType(g.DefaultView, GridView).RowCount)
    End Function

    <Fact>
    Public Sub TheMainWindowShowsTheVersionTheEndDateAndTheMainTable()
        Dim f = OpenMain()
        Try
            Assert.Equal("الإصدار " & CLSys.VSys.Version, Find(Of PureComponents.NicePanel.NicePanel)(f, "NicePanel2").HeaderText)
            Assert.Equal("ينتهي اشتراكك في  " & Today.AddDays(30).ToShortDateString, Find(Of PureComponents.NicePanel.NicePanel)(f, "NicePanel3").HeaderText)
            Assert.IsType(Of RSdll.GTable1)(Shown(f))
            Assert.True(Rows(Shown(f)) > 0)
        Finally
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub EachLinkOpensItsScreenWithRows()
        Dim f = OpenMain()
        ' Only InputNumber dialogs are handled: 5 is entered and Button1 clicked. Returning True
        ' keeps the timer from also closing the form; any other dialog is closed and recorded,
        ' failing Assert.Empty.
        Dim days = Function(d As Form)
                       If Not TypeOf d Is InputNumber Then Return False
                       Fill(d, "TextBox1", "5")
                       Click(d, "Button1")
                       Return True
                   End Function
        Try
            ' Each entry is "control name:expected screen type name"; Split gives the two parts as
            ' link(0) and link(1).
            For Each link In {"Lnk_Main:GTable1", "Lnk_Cam:Camarilla", "Lnk_GMM:GM", "Lnk_EM:OM", "Lnk_EO:ExpectedOp", "Lnk_TASI:GT",
                              "Lnk_MS:MState", "LinkLabel8:ExpRisk", "LinkLabel3:ExpMogh", "LinkLabel13:JPCandles", "LinkLabel14:Market",
                              "LinkLabel4:VolAnalysis", "FebLink:Feb", "DAOLink:DAO", "Lnk_RS:RS", "Lnk_AvrM:AvrM", "Lnk_RS_F:RS_F_D_E",
                              "LinkLabel12:Form1"}.Select(Function(s) s.Split(":"c))
                ' The screen before the click is kept, to check after the switch whether it was
                ' disposed.
                Dim before = Shown(f)
                Assert.Empty(Press(f, link(0), days))
                Assert.Equal(link(1), Shown(f).GetType().Name)
                Assert.True(Rows(Shown(f)) > 0, link(0))
                ' The view that left the panel is disposed, but for AvrM, which is kept for reuse.
                Assert.True(before.IsDisposed Xor TypeOf before Is AnalysisTable.AvrM, link(0))
            Next
            Press(f, "LinkLabel11")
            ' LinkLabel11's screen must list at least one user.
            Assert.NotEmpty(Find(Of ListBox)(Shown(f), "LUsersList").Items)

            Press(f, "LinkLabel5")
            Dim d = Shown(f)
            ' Y and Z are filled, then OK and Yes are pressed; P_Ctrl must then hold a grid with
            ' rows.
            Fill(d, "Y", "1", "Z", "100")
            Press(d, "OK")
            Press(d, "Yes")
            Assert.True(Rows(Find(Of Panel)(d, "P_Ctrl")) > 0)
            Dim first = Find(Of Panel)(d, "P_Ctrl").Controls(0)
            ' Y is raised to 100000 and OK pressed again. The St2 group must then show a positive
            ' lbl_los value.
            Fill(d, "Y", "100000")
            Press(d, "OK")
            Assert.True(Find(Of GroupBox)(d, "St2").Visible And Val(Find(Of Label)(d, "lbl_los").Text) > 0)
            Find(Of RadioButton)(d, "r_1").Checked = True
            ' Choosing r_1 and pressing OK1 replaces P_Ctrl's first control, which is disposed,
            ' with another grid with rows.
            Press(d, "OK1")
            Assert.True(Rows(Find(Of Panel)(d, "P_Ctrl")) > 0 And first.IsDisposed)
        Finally
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub TheTypeFilterNarrowsTheMainTable()
        Dim f = OpenMain()
        Try
            Dim all = Rows(Shown(f))
            Find(Of ComboBox)(f, "cmb_Type").SelectedIndex = 1
            Press(f, "Button1")
            ' The filtered table must keep at least one row and lose at least one. For example, 20
            ' rows before means 1 to 19 after.
            Assert.InRange(Rows(Shown(f)), 1, all - 1)
        Finally
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub MutingTheMessagesIsKeptInSttClDllForTheNextStart()
        ' SttCl.dll is written as plain text and seeded "False", so the test starts with the
        ' messages not muted.
        File.WriteAllText(Path.Combine(TestUi.AppDir, "SttCl.dll"), "False")
        Dim f = OpenMain()
        Find(Of CheckBox)(f, "CheckBox1").Checked = True
        Shut(f)
        ' Checking the box has written "True" by the time Shut returns.
        Assert.Equal("True", File.ReadAllText(Path.Combine(TestUi.AppDir, "SttCl.dll")))
        f = OpenMain()
        Try
            Assert.True(Find(Of CheckBox)(f, "CheckBox1").Checked)
            ' The second window starts muted: the box is checked and LinkLabel12 is disabled.
            Assert.False(Find(Of LinkLabel)(f, "LinkLabel12").Enabled)
        Finally
            ' The box is unchecked again before shutting, so later tests do not start with the
            ' messages muted.
            Find(Of CheckBox)(f, "CheckBox1").Checked = False
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub GetLiveDataWritesTheServedLiveZip()
        StandIn.Use()
        Dim zip = Path.Combine(TestUi.AppDir, "1.zip"), folder = Path.Combine(Path.GetTempPath(), NewName())
        File.Delete(zip)
        GetLiveDataAndActiveCnn.GetLiveData()
        Dim z As New Chilkat.Zip
        Assert.True(z.OpenZip(zip))
        ' The zip must hold exactly one entry, byte-equal to the served live file.
        Assert.Equal(1, z.Unzip(folder))
        Assert.Equal(File.ReadAllBytes(Path.Combine(DataFolder, "live", "1.txt")), File.ReadAllBytes(Path.Combine(folder, "1.txt")))
        File.Delete(zip)
    End Sub

    ''' <summary>Each market state served by a stand-in started on a copy of the data with that state.</summary>
    <Fact>
    Public Sub GetMsgShowsTheMarketStateAndTheEndOfDay()
        Dim folder = Path.Combine(Path.GetTempPath(), NewName())
        For Each source In Directory.GetFiles(DataFolder, "*", SearchOption.AllDirectories)
            ' The relative path below DataFolder is appended to the temp folder, so the copy keeps
            ' the same layout.
            Dim target = folder & source.Substring(DataFolder.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(source, target)
        Next
        ' shipped keeps the original text, so each case edits a fresh copy of it.
        Dim state = Path.Combine(folder, "state.txt"), shipped = File.ReadAllText(state)
        Dim f As New StockFrm, header = Find(Of PureComponents.NicePanel.NicePanel)(f, "MarketState")
        Try
            ' Each case lists the state value written, the expected header text and colour, and
            ' the EndDay value GetMsg should leave. For example, state 2 gives a closed market,
            ' red, and EndDay True.
            For Each s In {New Object() {1, "السوق مفتوح", Color.GreenYellow, False}, New Object() {0, "السوق مغلق", Color.Red, False},
                             New Object() {2, "السوق مغلق", Color.Red, True}}
                ' Only the digits after "MarketState" and a tab change; the rest of the file stays
                ' as shipped.
                File.WriteAllText(state, Text.RegularExpressions.Regex.Replace(shipped, "MarketState\t\d+", "MarketState" & vbTab & s(0)))
                ' A new server is started on the edited copy for each case, and Client is pointed
                ' straight at it.
                Client.ConnectionString = "Data Source=127.0.0.1," & SqlServer.Tds.Start(0, folder) & ";User ID=test;Password=test;Encrypt=False"
                Client.SessionUserID = 1
                ' Clearing the header first means the asserted text and colour can only come from
                ' this GetMsg call.
                header.HeaderText = ""
                header.Style.HeaderStyle.ForeColor = Color.Empty
                ' EndDay is set to the opposite of the expected value, so the assertion proves
                ' that GetMsg set it.
                AnalysisTableManagement.PriceData.EndDay = Not s(3)
                ' GetMsg is private and is invoked by reflection, with any dialogs it opens
                ' closed.
                TestUi.Answering(Sub() GetType(StockFrm).GetMethod("GetMsg", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing))
                Assert.Equal({s(1), s(2), s(3)}, {header.HeaderText, header.Style.HeaderStyle.ForeColor, AnalysisTableManagement.PriceData.EndDay})
            Next
        Finally
            f.Dispose()
            ' After the data folder is loaded, StandIn.Use points Client back at the port kept in
            ' StandIn, replacing the per-case servers.
            SqlServer.Db.Load(DataFolder)
            StandIn.Use()
        End Try
    End Sub
End Class
