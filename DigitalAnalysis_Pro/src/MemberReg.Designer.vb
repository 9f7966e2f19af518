<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberReg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MemberReg))
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Me.btn_Exit = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.P_RegOrder = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.R_Real = New System.Windows.Forms.RadioButton
        Me.R_Try = New System.Windows.Forms.RadioButton
        Me.P_account = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.mobile = New System.Windows.Forms.PictureBox
        Me.pass = New System.Windows.Forms.PictureBox
        Me.email = New System.Windows.Forms.PictureBox
        Me.UserID = New System.Windows.Forms.PictureBox
        Me.txt_Email = New System.Windows.Forms.TextBox
        Me.txt_UserID = New System.Windows.Forms.TextBox
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.txt_Mobile = New System.Windows.Forms.TextBox
        Me.txt_City = New System.Windows.Forms.TextBox
        Me.txt_RePassword = New System.Windows.Forms.TextBox
        Me.txt_FullName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Reg = New System.Windows.Forms.Button
        Me.lbl_Err = New System.Windows.Forms.Label
        Me.P_Login = New PureComponents.NicePanel.NicePanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Next_3 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.P_Login.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Exit
        '
        Me.btn_Exit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btn_Exit.Location = New System.Drawing.Point(24, 520)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.TabIndex = 8
        Me.btn_Exit.Text = "خروج"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.P_RegOrder)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Location = New System.Drawing.Point(0, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(424, 528)
        Me.Panel2.TabIndex = 25
        Me.Panel2.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(400, 40)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = "لطلب تفعيل الإشتراك  فضلاً ابدأ بتعبأة النموذج التالي من واقع البيانات المسجلة ب" & _
            "النظام :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P_RegOrder
        '
        Me.P_RegOrder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_RegOrder.Location = New System.Drawing.Point(4, 136)
        Me.P_RegOrder.Name = "P_RegOrder"
        Me.P_RegOrder.Size = New System.Drawing.Size(416, 344)
        Me.P_RegOrder.TabIndex = 79
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(72, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 9)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(72, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(272, 24)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "شكراً لقد تمت عملية التسجيل بنجاح"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.R_Real)
        Me.Panel1.Controls.Add(Me.R_Try)
        Me.Panel1.Controls.Add(Me.P_account)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.mobile)
        Me.Panel1.Controls.Add(Me.pass)
        Me.Panel1.Controls.Add(Me.email)
        Me.Panel1.Controls.Add(Me.UserID)
        Me.Panel1.Controls.Add(Me.txt_Email)
        Me.Panel1.Controls.Add(Me.txt_UserID)
        Me.Panel1.Controls.Add(Me.txt_Password)
        Me.Panel1.Controls.Add(Me.txt_Mobile)
        Me.Panel1.Controls.Add(Me.txt_City)
        Me.Panel1.Controls.Add(Me.txt_RePassword)
        Me.Panel1.Controls.Add(Me.txt_FullName)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btn_Reg)
        Me.Panel1.Controls.Add(Me.lbl_Err)
        Me.Panel1.Location = New System.Drawing.Point(56, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 520)
        Me.Panel1.TabIndex = 24
        '
        'R_Real
        '
        Me.R_Real.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R_Real.Location = New System.Drawing.Point(176, 288)
        Me.R_Real.Name = "R_Real"
        Me.R_Real.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.R_Real.Size = New System.Drawing.Size(152, 24)
        Me.R_Real.TabIndex = 57
        Me.R_Real.Text = "اشتراك"
        '
        'R_Try
        '
        Me.R_Try.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.R_Try.Location = New System.Drawing.Point(0, 288)
        Me.R_Try.Name = "R_Try"
        Me.R_Try.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.R_Try.Size = New System.Drawing.Size(176, 24)
        Me.R_Try.TabIndex = 56
        Me.R_Try.Text = "حساب تجريبي لمدة اسبوع"
        '
        'P_account
        '
        Me.P_account.Location = New System.Drawing.Point(0, 286)
        Me.P_account.Name = "P_account"
        Me.P_account.Size = New System.Drawing.Size(328, 200)
        Me.P_account.TabIndex = 55
        Me.P_account.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(13, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(297, 14)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "جميع المعلومات المدخلة محفوظة لدينا بشكل آمن وسري"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mobile
        '
        Me.mobile.Image = CType(resources.GetObject("mobile.Image"), System.Drawing.Image)
        Me.mobile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mobile.Location = New System.Drawing.Point(64, 234)
        Me.mobile.Name = "mobile"
        Me.mobile.Size = New System.Drawing.Size(16, 16)
        Me.mobile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mobile.TabIndex = 34
        Me.mobile.TabStop = False
        Me.mobile.Visible = False
        '
        'pass
        '
        Me.pass.Image = CType(resources.GetObject("pass.Image"), System.Drawing.Image)
        Me.pass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pass.Location = New System.Drawing.Point(64, 131)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(16, 16)
        Me.pass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pass.TabIndex = 33
        Me.pass.TabStop = False
        Me.pass.Visible = False
        '
        'email
        '
        Me.email.Image = CType(resources.GetObject("email.Image"), System.Drawing.Image)
        Me.email.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.email.Location = New System.Drawing.Point(64, 184)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(16, 16)
        Me.email.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.email.TabIndex = 32
        Me.email.TabStop = False
        Me.email.Visible = False
        '
        'UserID
        '
        Me.UserID.Image = CType(resources.GetObject("UserID.Image"), System.Drawing.Image)
        Me.UserID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UserID.Location = New System.Drawing.Point(64, 105)
        Me.UserID.Name = "UserID"
        Me.UserID.Size = New System.Drawing.Size(16, 16)
        Me.UserID.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UserID.TabIndex = 31
        Me.UserID.TabStop = False
        Me.UserID.Visible = False
        '
        'txt_Email
        '
        Me.txt_Email.Location = New System.Drawing.Point(80, 184)
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.Size = New System.Drawing.Size(160, 21)
        Me.txt_Email.TabIndex = 5
        Me.txt_Email.Text = ""
        '
        'txt_UserID
        '
        Me.txt_UserID.Location = New System.Drawing.Point(80, 105)
        Me.txt_UserID.Name = "txt_UserID"
        Me.txt_UserID.Size = New System.Drawing.Size(160, 21)
        Me.txt_UserID.TabIndex = 2
        Me.txt_UserID.Text = ""
        '
        'txt_Password
        '
        Me.txt_Password.Location = New System.Drawing.Point(80, 131)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(160, 21)
        Me.txt_Password.TabIndex = 3
        Me.txt_Password.Text = ""
        '
        'txt_Mobile
        '
        Me.txt_Mobile.Location = New System.Drawing.Point(80, 234)
        Me.txt_Mobile.Name = "txt_Mobile"
        Me.txt_Mobile.Size = New System.Drawing.Size(160, 21)
        Me.txt_Mobile.TabIndex = 7
        Me.txt_Mobile.Text = ""
        '
        'txt_City
        '
        Me.txt_City.Location = New System.Drawing.Point(80, 209)
        Me.txt_City.Name = "txt_City"
        Me.txt_City.Size = New System.Drawing.Size(160, 21)
        Me.txt_City.TabIndex = 6
        Me.txt_City.Text = ""
        '
        'txt_RePassword
        '
        Me.txt_RePassword.Location = New System.Drawing.Point(80, 156)
        Me.txt_RePassword.Name = "txt_RePassword"
        Me.txt_RePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_RePassword.Size = New System.Drawing.Size(160, 21)
        Me.txt_RePassword.TabIndex = 4
        Me.txt_RePassword.Text = ""
        '
        'txt_FullName
        '
        Me.txt_FullName.Location = New System.Drawing.Point(80, 78)
        Me.txt_FullName.Name = "txt_FullName"
        Me.txt_FullName.Size = New System.Drawing.Size(160, 21)
        Me.txt_FullName.TabIndex = 1
        Me.txt_FullName.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(17, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(288, 21)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "فضلاً تأكد من إدخال البيانات بشكل صحيح"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(253, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 24)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "كلمة المرور "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(237, 234)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 24)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "رقم الجوال"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(3, 234)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 24)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Mobile"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 24)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "User ID"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(3, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 24)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "RePassword"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(3, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 24)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Password"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(3, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 24)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "E-Mail"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(3, 205)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 24)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "City"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(3, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Real Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(237, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 24)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "البريد الإلكتروني"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(237, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 24)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "اعادة كلمة المرور"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(237, 209)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 24)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "المدينة"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(245, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "اسم المستخدم"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(253, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "الإسم الثلاثي (الحقيقي)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Reg
        '
        Me.btn_Reg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btn_Reg.Location = New System.Drawing.Point(56, 488)
        Me.btn_Reg.Name = "btn_Reg"
        Me.btn_Reg.TabIndex = 7
        Me.btn_Reg.Text = "تسجيل"
        '
        'lbl_Err
        '
        Me.lbl_Err.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Err.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_Err.ForeColor = System.Drawing.Color.Red
        Me.lbl_Err.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Err.Location = New System.Drawing.Point(16, 24)
        Me.lbl_Err.Name = "lbl_Err"
        Me.lbl_Err.Size = New System.Drawing.Size(288, 56)
        Me.lbl_Err.TabIndex = 35
        Me.lbl_Err.Text = "عفواً لم يتم اتمام جميع الحقول المطلوبة"
        Me.lbl_Err.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Err.Visible = False
        '
        'P_Login
        '
        Me.P_Login.BackColor = System.Drawing.Color.Transparent
        Me.P_Login.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.Wave
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Normal
        ContainerImage1.Transparency = 50
        Me.P_Login.ContainerImage = ContainerImage1
        Me.P_Login.ContextMenuButton = False
        Me.P_Login.Controls.Add(Me.Panel4)
        Me.P_Login.Controls.Add(Me.Panel3)
        Me.P_Login.Controls.Add(Me.btn_Exit)
        Me.P_Login.Controls.Add(Me.Panel2)
        Me.P_Login.Controls.Add(Me.Panel1)
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.SquareBullet
        HeaderImage1.Image = Nothing
        Me.P_Login.FooterImage = HeaderImage1
        Me.P_Login.FooterText = "Digital Analysis  Pro"
        Me.P_Login.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.Wave
        HeaderImage2.Image = Nothing
        Me.P_Login.HeaderImage = HeaderImage2
        Me.P_Login.HeaderText = "الإشتراك بالنظام"
        Me.P_Login.IsExpanded = True
        Me.P_Login.Location = New System.Drawing.Point(0, 0)
        Me.P_Login.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.TitlePanel
        Me.P_Login.Name = "P_Login"
        Me.P_Login.OriginalFooterVisible = True
        Me.P_Login.OriginalHeight = 0
        Me.P_Login.Size = New System.Drawing.Size(432, 568)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Sunken
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Normal
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.DiagonalBackward
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Rectangle
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.HorizontalFading
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Small
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(157, Byte), Integer))
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.VerticalFading
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Medium
        PanelHeaderStyle2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.P_Login.Style = PanelStyle1
        Me.P_Login.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Location = New System.Drawing.Point(8, 32)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(408, 520)
        Me.Panel4.TabIndex = 27
        Me.Panel4.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(64, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(272, 32)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "(حساب تجريبي لمدة اسبوع)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(136, 480)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "خروج"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Brown
        Me.Label58.Location = New System.Drawing.Point(64, 120)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(272, 104)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "شكراً لقد تمت عملية التسجيل بنجاح"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label51)
        Me.Panel3.Controls.Add(Me.Label50)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.Next_3)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Location = New System.Drawing.Point(8, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(408, 520)
        Me.Panel3.TabIndex = 26
        Me.Panel3.Visible = False
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(72, 240)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(256, 16)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "سامبا                                        123456789"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(65, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(272, 23)
        Me.Label20.TabIndex = 56
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label51.Location = New System.Drawing.Point(105, 80)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label51.Size = New System.Drawing.Size(72, 23)
        Me.Label51.TabIndex = 55
        Me.Label51.Text = "300 ريال"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(241, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label50.Size = New System.Drawing.Size(48, 23)
        Me.Label50.TabIndex = 54
        Me.Label50.Text = "شهر"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(8, 192)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(392, 32)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "تحويل مبالغ الإشتراك او الإيداع على احدى الحسابات التالية"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(56, 312)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(272, 24)
        Me.Label39.TabIndex = 39
        Me.Label39.Text = "البنك العربي الوطني              01000000000001 "
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(56, 288)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(272, 16)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "البنك الاهلي                        11000000000002"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(56, 256)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(272, 22)
        Me.Label31.TabIndex = 35
        Me.Label31.Text = "مصرف الراجحي                    220000000000003"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(65, 101)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 9)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 9)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'Next_3
        '
        Me.Next_3.Location = New System.Drawing.Point(16, 492)
        Me.Next_3.Name = "Next_3"
        Me.Next_3.TabIndex = 22
        Me.Next_3.Text = "التالي"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(65, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(272, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "بيانات الحسابات وطرق الإتصال"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(65, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(272, 9)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(56, 344)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(272, 24)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "البنك الرياض                         1500000000004 "
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MemberReg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(432, 568)
        Me.Controls.Add(Me.P_Login)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(432, 568)
        Me.MinimumSize = New System.Drawing.Size(432, 568)
        Me.Name = "MemberReg"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MemberReg"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.P_Login.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Reg As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Err As System.Windows.Forms.Label
    Friend WithEvents mobile As System.Windows.Forms.PictureBox
    Friend WithEvents pass As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents email As System.Windows.Forms.PictureBox
    Friend WithEvents UserID As System.Windows.Forms.PictureBox
    Friend WithEvents txt_Email As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Next_3 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txt_Mobile As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_City As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_RePassword As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_FullName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R_Try As System.Windows.Forms.RadioButton
    Friend WithEvents R_Real As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_account As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents P_Login As PureComponents.NicePanel.NicePanel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents P_RegOrder As System.Windows.Forms.Panel
End Class
