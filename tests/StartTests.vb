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
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks the named button or link; returns the texts of the dialogs closed meanwhile.</summary>
    Private Shared Function Press(ByVal f As Control, ByVal name As String, Optional ByVal onDialog As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Return TestUi.Answering(Sub() Click(f, name), onDialog)
    End Function

    Private Shared Sub Click(ByVal f As Control, ByVal name As String)
        Dim c = f.Controls.Find(name, True).Single()
        If TypeOf c Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New LinkLabelLinkClickedEventArgs(CType(c, LinkLabel).Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        End If
    End Sub

    Private Shared Sub Fill(ByVal f As Control, ParamArray pairs() As String)
        For i = 0 To pairs.Length - 1 Step 2
            f.Controls.Find(pairs(i), True).Single().Text = pairs(i + 1)
        Next
    End Sub

    Private Shared Function SignIn(ByVal l As Login, ByVal name As String, ByVal password As String) As List(Of String)
        Fill(l, "txt_UserID", name, "txt_Password", password)
        Return Press(l, "btn_Login")
    End Function

    <Fact>
    Public Sub Registration_stores_an_unpaid_member_and_refuses_a_taken_or_empty_user_name()
        StandIn.Use()
        Dim name = NewName()
        Dim details = {"txt_UserID", name, "txt_Password", "pw", "txt_RePassword", "pw", "txt_Mobile", "0500000001", "txt_Email", name & "@mail.example"}
        Using f As New MemberReg
            f.Show()
            Press(f, "Next_3")
            Fill(f, details)
            Assert.Empty(Press(f, "btn_Reg"))
            Assert.True(Find(Of Panel)(f, "Panel2").Visible)
        End Using
        Using l As New Login
            l.Show()
            Assert.Equal({"عفواً لم يتم تفعيل اشتراكك بعد - هل تريد ارسال طلب تفعيل الإشتراك ؟"}, SignIn(l, name, "pw"))
        End Using
        Using f As New MemberReg
            f.Show()
            Press(f, "Next_3")
            Assert.Empty(Press(f, "btn_Reg"))
            Assert.True(Find(Of PictureBox)(f, "UserID").Visible And Find(Of Label)(f, "lbl_Err").Visible)
            Fill(f, details)
            Assert.StartsWith("عفوا لا يمكن اتمام عملية التسجيل لإدخالك اسم مستخدم", Press(f, "btn_Reg").Single())
        End Using
    End Sub

    <Fact>
    Public Sub Login_refuses_an_unknown_user_and_lets_a_paid_member_in()
        Dim name = NewName()
        Dim id = AddMember(name, 30)
        Client.Authenticated = False
        Using l As New Login
            l.Show()
            Assert.Equal({"فضلاً تأكد من اسم المستخدم وكلمة المرور"}, SignIn(l, "nobody", name))
            Assert.False(l.IsDisposed)
            Assert.Empty(SignIn(l, name, name))
            Assert.True(Client.Authenticated And l.IsDisposed)
        End Using
        Assert.Equal(CStr(id), Client.UserInfo.Identity.Name)
        Client.EndSession()
    End Sub

    ''' <summary>Signs a new paid member in, places the price files and loads the main window.</summary>
    Private Shared Function OpenMain() As StockFrm
        Dim name = NewName()
        AddMember(name, 30)
        TestUi.Answering(Sub() Client.CheckUser(name, name))
        TestUi.Place("Stocks.txt", "1.txt", "BasicData.Xml", "2332.gif")
        Dim f As New StockFrm
        TestUi.Answering(AddressOf f.Show, Function(d) TypeOf d Is GetHistoryData)
        Return f
    End Function

    ''' <summary>Closing the main window ends the program, so it is only hidden, its timers stopped.</summary>
    Private Shared Sub Shut(ByVal f As StockFrm)
        f.Hide()
        For Each t In {"Timer1", "Timer2"}
            CType(GetType(StockFrm).GetProperty(t, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Timer).Enabled = False
        Next
        Client.EndSession()
    End Sub

    Private Shared Function Shown(ByVal f As StockFrm) As Control
        Return Find(Of Panel)(f, "PAnl").Controls.Cast(Of Control).Single()
    End Function

    ''' <summary>The rows of the fullest grid on the screen.</summary>
    Private Shared Function Rows(ByVal screen As Control) As Integer
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(all(x)))
        Return all(screen).OfType(Of GridControl).Max(Function(g) CType(g.DefaultView, GridView).RowCount)
    End Function

    <Fact>
    Public Sub The_main_window_shows_the_version_the_end_date_and_the_main_table()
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
    Public Sub Each_link_opens_its_screen_with_rows()
        Dim f = OpenMain()
        Dim days = Function(d As Form)
                       If Not TypeOf d Is InputNumber Then Return False
                       Fill(d, "TextBox1", "5")
                       Click(d, "Button1")
                       Return True
                   End Function
        Try
            For Each link In {"Lnk_Main:GTable1", "Lnk_Cam:Camarilla", "Lnk_GMM:GM", "Lnk_EM:OM", "Lnk_EO:ExpectedOp", "Lnk_TASI:GT",
                              "Lnk_MS:MState", "LinkLabel8:ExpRisk", "LinkLabel3:ExpMogh", "LinkLabel13:JPCandles", "LinkLabel14:Market",
                              "LinkLabel4:VolAnalysis", "FebLink:Feb", "DAOLink:DAO", "Lnk_RS:RS", "Lnk_AvrM:AvrM", "Lnk_RS_F:RS_F_D_E",
                              "LinkLabel12:Form1"}.Select(Function(s) s.Split(":"c))
                Assert.Empty(Press(f, link(0), days))
                Assert.Equal(link(1), Shown(f).GetType().Name)
                Assert.True(Rows(Shown(f)) > 0, link(0))
            Next
            Press(f, "LinkLabel11")
            Assert.NotEmpty(Find(Of ListBox)(Shown(f), "LUsersList").Items)

            Press(f, "LinkLabel5")
            Dim d = Shown(f)
            Fill(d, "Y", "1", "Z", "100")
            Press(d, "OK")
            Press(d, "Yes")
            Assert.True(Rows(Find(Of Panel)(d, "P_Ctrl")) > 0)
            Fill(d, "Y", "100000")
            Press(d, "OK")
            Assert.True(Find(Of GroupBox)(d, "St2").Visible And Val(Find(Of Label)(d, "lbl_los").Text) > 0)
            Find(Of RadioButton)(d, "r_1").Checked = True
            Press(d, "OK1")
            Assert.True(Rows(Find(Of Panel)(d, "P_Ctrl")) > 0)
        Finally
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub The_type_filter_narrows_the_main_table()
        Dim f = OpenMain()
        Try
            Dim all = Rows(Shown(f))
            Find(Of ComboBox)(f, "cmb_Type").SelectedIndex = 1
            Press(f, "Button1")
            Assert.InRange(Rows(Shown(f)), 1, all - 1)
        Finally
            Shut(f)
        End Try
    End Sub

    <Fact>
    Public Sub Muting_the_messages_is_kept_in_SttCl_dll_for_the_next_start()
        File.WriteAllText(Path.Combine(TestUi.AppDir, "SttCl.dll"), "False")
        Dim f = OpenMain()
        Find(Of CheckBox)(f, "CheckBox1").Checked = True
        Shut(f)
        Assert.Equal("True", File.ReadAllText(Path.Combine(TestUi.AppDir, "SttCl.dll")))
        f = OpenMain()
        Try
            Assert.True(Find(Of CheckBox)(f, "CheckBox1").Checked)
            Assert.False(Find(Of LinkLabel)(f, "LinkLabel12").Enabled)
        Finally
            Find(Of CheckBox)(f, "CheckBox1").Checked = False
            Shut(f)
        End Try
    End Sub
End Class
