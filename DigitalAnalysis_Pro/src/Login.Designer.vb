<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents P_Login As PureComponents.NicePanel.NicePanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_UserID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents btn_Login As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lnk_NewReg As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_RegOrder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_BankInfo As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Me.P_Login = New PureComponents.NicePanel.NicePanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_UserID = New System.Windows.Forms.TextBox
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.btn_Login = New System.Windows.Forms.Button
        Me.btn_Exit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lnk_NewReg = New System.Windows.Forms.LinkLabel
        Me.lnk_RegOrder = New System.Windows.Forms.LinkLabel
        Me.lnk_BankInfo = New System.Windows.Forms.LinkLabel
        Me.P_Login.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Login
        '
        Me.P_Login.BackColor = System.Drawing.Color.Transparent
        Me.P_Login.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.OutlookToday5
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Normal
        ContainerImage1.Transparency = 50
        Me.P_Login.ContainerImage = ContainerImage1
        Me.P_Login.ContextMenuButton = False
        Me.P_Login.Controls.Add(Me.Panel1)
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.Accounting2
        HeaderImage1.Image = Nothing
        Me.P_Login.FooterImage = HeaderImage1
        Me.P_Login.FooterText = "Digital Analysis  Pro"
        Me.P_Login.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.OutlookToday5
        HeaderImage2.Image = Nothing
        Me.P_Login.HeaderImage = HeaderImage2
        Me.P_Login.HeaderText = "الدخول الى النظام"
        Me.P_Login.IsExpanded = True
        Me.P_Login.Location = New System.Drawing.Point(0, 0)
        Me.P_Login.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.[Parent]
        Me.P_Login.Name = "P_Login"
        Me.P_Login.OriginalFooterVisible = True
        Me.P_Login.OriginalHeight = 0
        Me.P_Login.Size = New System.Drawing.Size(336, 272)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Line2
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Near
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.HorizontalFadeOutIn
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Rectangle
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.CenterToForwardDiagonal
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
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.Solid
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Medium
        PanelHeaderStyle2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.P_Login.Style = PanelStyle1
        Me.P_Login.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txt_UserID)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_Password)
        Me.Panel1.Controls.Add(Me.btn_Login)
        Me.Panel1.Controls.Add(Me.btn_Exit)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.lnk_NewReg)
        Me.Panel1.Controls.Add(Me.lnk_RegOrder)
        Me.Panel1.Controls.Add(Me.lnk_BankInfo)
        Me.Panel1.Location = New System.Drawing.Point(4, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 216)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(216, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "اسم المستخدم"
        '
        'txt_UserID
        '
        Me.txt_UserID.Location = New System.Drawing.Point(16, 16)
        Me.txt_UserID.Name = "txt_UserID"
        Me.txt_UserID.Size = New System.Drawing.Size(192, 21)
        Me.txt_UserID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(216, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "كلمة المرور"
        '
        'txt_Password
        '
        Me.txt_Password.Location = New System.Drawing.Point(16, 48)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(192, 21)
        Me.txt_Password.TabIndex = 1
        '
        'btn_Login
        '
        Me.btn_Login.Location = New System.Drawing.Point(133, 84)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.TabIndex = 2
        Me.btn_Login.Text = "دخول"
        '
        'btn_Exit
        '
        Me.btn_Exit.Location = New System.Drawing.Point(16, 84)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.TabIndex = 3
        Me.btn_Exit.Text = "خروج"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(16, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 9)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'lnk_NewReg
        '
        Me.lnk_NewReg.LinkColor = System.Drawing.Color.Navy
        Me.lnk_NewReg.Location = New System.Drawing.Point(16, 136)
        Me.lnk_NewReg.Name = "lnk_NewReg"
        Me.lnk_NewReg.Size = New System.Drawing.Size(296, 18)
        Me.lnk_NewReg.TabIndex = 4
        Me.lnk_NewReg.TabStop = True
        Me.lnk_NewReg.Text = "تسجيل جديد"
        '
        'lnk_RegOrder
        '
        Me.lnk_RegOrder.LinkColor = System.Drawing.Color.Navy
        Me.lnk_RegOrder.Location = New System.Drawing.Point(16, 160)
        Me.lnk_RegOrder.Name = "lnk_RegOrder"
        Me.lnk_RegOrder.Size = New System.Drawing.Size(296, 18)
        Me.lnk_RegOrder.TabIndex = 5
        Me.lnk_RegOrder.TabStop = True
        Me.lnk_RegOrder.Text = "طلب تفعيل الإشتراك"
        '
        'lnk_BankInfo
        '
        Me.lnk_BankInfo.LinkColor = System.Drawing.Color.Navy
        Me.lnk_BankInfo.Location = New System.Drawing.Point(16, 184)
        Me.lnk_BankInfo.Name = "lnk_BankInfo"
        Me.lnk_BankInfo.Size = New System.Drawing.Size(296, 18)
        Me.lnk_BankInfo.TabIndex = 6
        Me.lnk_BankInfo.TabStop = True
        Me.lnk_BankInfo.Text = "طريقة الإشتراك بالنظام"
        '
        'Login
        '
        Me.AcceptButton = Me.btn_Login
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(336, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_Login)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Login"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.P_Login.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
