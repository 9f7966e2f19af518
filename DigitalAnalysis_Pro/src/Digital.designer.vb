<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Digital
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents X As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents St2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Ch1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_los As System.Windows.Forms.Label
    Friend WithEvents Los_OK As System.Windows.Forms.Button
    Friend WithEvents St1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_w As System.Windows.Forms.Label
    Friend WithEvents Yes As System.Windows.Forms.Button
    Friend WithEvents G_Los As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OK1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents R_75 As System.Windows.Forms.RadioButton
    Friend WithEvents R_25 As System.Windows.Forms.RadioButton
    Friend WithEvents R_5 As System.Windows.Forms.RadioButton
    Friend WithEvents r_1 As System.Windows.Forms.RadioButton
    Friend WithEvents G_Sw As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_m1 As System.Windows.Forms.Label
    Friend WithEvents lbl_L3 As System.Windows.Forms.Label
    Friend WithEvents lbl_RealLose As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_m As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents P_Ctrl As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MarketState As PureComponents.NicePanel.NicePanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Z As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Y As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lbl_Wl3 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Z = New DevExpress.XtraEditors.SpinEdit
        Me.OK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.X = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Y = New DevExpress.XtraEditors.SpinEdit
        Me.St2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Ch1 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_los = New System.Windows.Forms.Label
        Me.Los_OK = New System.Windows.Forms.Button
        Me.St1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_w = New System.Windows.Forms.Label
        Me.Yes = New System.Windows.Forms.Button
        Me.G_Los = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.OK1 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.R_75 = New System.Windows.Forms.RadioButton
        Me.R_25 = New System.Windows.Forms.RadioButton
        Me.R_5 = New System.Windows.Forms.RadioButton
        Me.r_1 = New System.Windows.Forms.RadioButton
        Me.G_Sw = New System.Windows.Forms.GroupBox
        Me.lbl_Wl3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbl_m1 = New System.Windows.Forms.Label
        Me.lbl_L3 = New System.Windows.Forms.Label
        Me.lbl_RealLose = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_m = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.P_Ctrl = New System.Windows.Forms.Panel
        Me.MarketState = New PureComponents.NicePanel.NicePanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Z.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.St2.SuspendLayout()
        Me.St1.SuspendLayout()
        Me.G_Los.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.G_Sw.SuspendLayout()
        Me.MarketState.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Z)
        Me.GroupBox1.Controls.Add(Me.OK)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.X)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Y)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 128)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "معلومات السهم"
        '
        'Z
        '
        Me.Z.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Z.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Z.Location = New System.Drawing.Point(232, 99)
        Me.Z.Name = "Z"
        Me.Z.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.Z.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.Z.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.Z.Properties.Mask.PlaceHolder = ChrW(0)
        Me.Z.Properties.ValidateOnEnterKey = True
        Me.Z.TabIndex = 11
        '
        'OK
        '
        Me.OK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.OK.Location = New System.Drawing.Point(48, 99)
        Me.OK.Name = "OK"
        Me.OK.TabIndex = 8
        Me.OK.Text = "موافق"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(336, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "على أي سعر اشتريت سهمك ؟"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'X
        '
        Me.X.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.X.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.X.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X.Location = New System.Drawing.Point(152, 19)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(176, 21)
        Me.X.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(336, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "كم عدد الأسهم ؟"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(336, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "اختر السهم الذي تريد ان تستشير فيه"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Y
        '
        Me.Y.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Y.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Y.Location = New System.Drawing.Point(232, 59)
        Me.Y.Name = "Y"
        Me.Y.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.Y.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.Y.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.Y.Properties.Mask.PlaceHolder = ChrW(0)
        Me.Y.Properties.ValidateOnEnterKey = True
        Me.Y.TabIndex = 11
        '
        'St2
        '
        Me.St2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.St2.Controls.Add(Me.Label8)
        Me.St2.Controls.Add(Me.Ch1)
        Me.St2.Controls.Add(Me.Label6)
        Me.St2.Controls.Add(Me.Label7)
        Me.St2.Controls.Add(Me.lbl_los)
        Me.St2.Controls.Add(Me.Los_OK)
        Me.St2.Location = New System.Drawing.Point(0, 138)
        Me.St2.Name = "St2"
        Me.St2.Size = New System.Drawing.Size(632, 88)
        Me.St2.TabIndex = 14
        Me.St2.TabStop = False
        Me.St2.Text = "حالة أسُهمك الآن"
        Me.St2.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Label8.Location = New System.Drawing.Point(308, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(272, 23)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "ضع إشارة بالمربع المحدد ان كنت من ذوي السيولة العالية"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ch1
        '
        Me.Ch1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Ch1.Location = New System.Drawing.Point(140, 61)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(168, 24)
        Me.Ch1.TabIndex = 13
        Me.Ch1.Text = " من ذوي السيولة العالية "
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(28, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "هل تريد حلولا لهذه العملية ؟ "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Label7.Location = New System.Drawing.Point(308, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "خسارتك الآن"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_los
        '
        Me.lbl_los.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_los.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_los.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_los.ForeColor = System.Drawing.Color.Red
        Me.lbl_los.Location = New System.Drawing.Point(212, 29)
        Me.lbl_los.Name = "lbl_los"
        Me.lbl_los.Size = New System.Drawing.Size(96, 23)
        Me.lbl_los.TabIndex = 11
        Me.lbl_los.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Los_OK
        '
        Me.Los_OK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Los_OK.Location = New System.Drawing.Point(44, 61)
        Me.Los_OK.Name = "Los_OK"
        Me.Los_OK.Size = New System.Drawing.Size(64, 23)
        Me.Los_OK.TabIndex = 11
        Me.Los_OK.Text = "موافق"
        '
        'St1
        '
        Me.St1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.St1.Controls.Add(Me.Label5)
        Me.St1.Controls.Add(Me.Label4)
        Me.St1.Controls.Add(Me.lbl_w)
        Me.St1.Controls.Add(Me.Yes)
        Me.St1.Location = New System.Drawing.Point(0, 130)
        Me.St1.Name = "St1"
        Me.St1.Size = New System.Drawing.Size(632, 72)
        Me.St1.TabIndex = 15
        Me.St1.TabStop = False
        Me.St1.Text = "حالة أسُهمك"
        Me.St1.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(84, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 23)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "هل تريد ان نراقب لك العملية ؟"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(308, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(272, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "انت الآن في مرحلة ربح ما شاء الله  وقيمة ربحك الإجمالية "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_w
        '
        Me.lbl_w.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_w.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_w.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_w.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.lbl_w.Location = New System.Drawing.Point(236, 37)
        Me.lbl_w.Name = "lbl_w"
        Me.lbl_w.Size = New System.Drawing.Size(72, 23)
        Me.lbl_w.TabIndex = 11
        Me.lbl_w.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Yes
        '
        Me.Yes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Yes.Location = New System.Drawing.Point(28, 37)
        Me.Yes.Name = "Yes"
        Me.Yes.Size = New System.Drawing.Size(48, 23)
        Me.Yes.TabIndex = 11
        Me.Yes.Text = "نعم"
        '
        'G_Los
        '
        Me.G_Los.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.G_Los.Controls.Add(Me.Label11)
        Me.G_Los.Controls.Add(Me.OK1)
        Me.G_Los.Controls.Add(Me.Panel1)
        Me.G_Los.Location = New System.Drawing.Point(0, 220)
        Me.G_Los.Name = "G_Los"
        Me.G_Los.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.G_Los.Size = New System.Drawing.Size(632, 104)
        Me.G_Los.TabIndex = 16
        Me.G_Los.TabStop = False
        Me.G_Los.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Label11.Location = New System.Drawing.Point(348, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(232, 23)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "كم تريد أن تصرف من أسهمك الآن على خسارة ؟ "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OK1
        '
        Me.OK1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.OK1.Location = New System.Drawing.Point(44, 77)
        Me.OK1.Name = "OK1"
        Me.OK1.Size = New System.Drawing.Size(64, 23)
        Me.OK1.TabIndex = 11
        Me.OK1.Text = "موافق"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.R_75)
        Me.Panel1.Controls.Add(Me.R_25)
        Me.Panel1.Controls.Add(Me.R_5)
        Me.Panel1.Controls.Add(Me.r_1)
        Me.Panel1.Location = New System.Drawing.Point(44, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 24)
        Me.Panel1.TabIndex = 19
        '
        'R_75
        '
        Me.R_75.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.R_75.Location = New System.Drawing.Point(248, 0)
        Me.R_75.Name = "R_75"
        Me.R_75.Size = New System.Drawing.Size(136, 24)
        Me.R_75.TabIndex = 18
        Me.R_75.Text = "ثلاثة ارباع"
        '
        'R_25
        '
        Me.R_25.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.R_25.Location = New System.Drawing.Point(0, 0)
        Me.R_25.Name = "R_25"
        Me.R_25.Size = New System.Drawing.Size(112, 24)
        Me.R_25.TabIndex = 17
        Me.R_25.Text = "الربع"
        '
        'R_5
        '
        Me.R_5.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.R_5.Location = New System.Drawing.Point(112, 0)
        Me.R_5.Name = "R_5"
        Me.R_5.Size = New System.Drawing.Size(136, 24)
        Me.R_5.TabIndex = 16
        Me.R_5.Text = "النصف"
        '
        'r_1
        '
        Me.r_1.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.r_1.Location = New System.Drawing.Point(384, 0)
        Me.r_1.Name = "r_1"
        Me.r_1.Size = New System.Drawing.Size(136, 24)
        Me.r_1.TabIndex = 15
        Me.r_1.Text = "الكل"
        '
        'G_Sw
        '
        Me.G_Sw.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.G_Sw.Controls.Add(Me.lbl_Wl3)
        Me.G_Sw.Controls.Add(Me.Label16)
        Me.G_Sw.Controls.Add(Me.lbl_m1)
        Me.G_Sw.Controls.Add(Me.lbl_L3)
        Me.G_Sw.Controls.Add(Me.lbl_RealLose)
        Me.G_Sw.Controls.Add(Me.Label10)
        Me.G_Sw.Controls.Add(Me.lbl_m)
        Me.G_Sw.Controls.Add(Me.Label9)
        Me.G_Sw.Controls.Add(Me.Label12)
        Me.G_Sw.Controls.Add(Me.Label13)
        Me.G_Sw.Controls.Add(Me.Label14)
        Me.G_Sw.Controls.Add(Me.Label19)
        Me.G_Sw.Controls.Add(Me.Label20)
        Me.G_Sw.Controls.Add(Me.Label15)
        Me.G_Sw.Location = New System.Drawing.Point(0, 318)
        Me.G_Sw.Name = "G_Sw"
        Me.G_Sw.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.G_Sw.Size = New System.Drawing.Size(632, 144)
        Me.G_Sw.TabIndex = 17
        Me.G_Sw.TabStop = False
        Me.G_Sw.Visible = False
        '
        'lbl_Wl3
        '
        Me.lbl_Wl3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_Wl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_Wl3.ForeColor = System.Drawing.Color.Black
        Me.lbl_Wl3.Location = New System.Drawing.Point(420, 93)
        Me.lbl_Wl3.Name = "lbl_Wl3"
        Me.lbl_Wl3.Size = New System.Drawing.Size(56, 23)
        Me.lbl_Wl3.TabIndex = 18
        Me.lbl_Wl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(476, 93)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(80, 23)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "سهم على سعر "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_m1
        '
        Me.lbl_m1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_m1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_m1.ForeColor = System.Drawing.Color.Black
        Me.lbl_m1.Location = New System.Drawing.Point(556, 93)
        Me.lbl_m1.Name = "lbl_m1"
        Me.lbl_m1.Size = New System.Drawing.Size(48, 23)
        Me.lbl_m1.TabIndex = 16
        Me.lbl_m1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_L3
        '
        Me.lbl_L3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_L3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_L3.ForeColor = System.Drawing.Color.Black
        Me.lbl_L3.Location = New System.Drawing.Point(316, 45)
        Me.lbl_L3.Name = "lbl_L3"
        Me.lbl_L3.Size = New System.Drawing.Size(72, 23)
        Me.lbl_L3.TabIndex = 15
        Me.lbl_L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_RealLose
        '
        Me.lbl_RealLose.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_RealLose.BackColor = System.Drawing.Color.Transparent
        Me.lbl_RealLose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_RealLose.ForeColor = System.Drawing.Color.Red
        Me.lbl_RealLose.Location = New System.Drawing.Point(172, 21)
        Me.lbl_RealLose.Name = "lbl_RealLose"
        Me.lbl_RealLose.Size = New System.Drawing.Size(72, 23)
        Me.lbl_RealLose.TabIndex = 14
        Me.lbl_RealLose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(244, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(192, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = ") سهم سوف تكون خسارتك المحققة "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_m
        '
        Me.lbl_m.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_m.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_m.ForeColor = System.Drawing.Color.Black
        Me.lbl_m.Location = New System.Drawing.Point(436, 21)
        Me.lbl_m.Name = "lbl_m"
        Me.lbl_m.Size = New System.Drawing.Size(56, 23)
        Me.lbl_m.TabIndex = 12
        Me.lbl_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(492, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 23)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "الآن بعد ان تصرف "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(28, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(144, 23)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = " بعدها تعود وتشتري ( "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(388, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(216, 23)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "نفس الكمية التي  بعتها بخسارة على سعر"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Brown
        Me.Label14.Location = New System.Drawing.Point(36, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(568, 23)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = " اما ان كنت مستثمرا او مضارب في عمليات طويلة الأمد فإننا ننصحك ان تشتري نفس الكمية التي صرفتها بكمية"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(36, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(384, 23)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "ويكون هدف البيع لجميع الأسهم عند سعر الشراء للعملية الأولى أو في "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(100, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(216, 23)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "ان كنت مضاربا يوميا"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(468, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(136, 23)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "منطقة اللا ربح ولا خسارة "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P_Ctrl
        '
        Me.P_Ctrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Ctrl.Location = New System.Drawing.Point(0, 464)
        Me.P_Ctrl.Name = "P_Ctrl"
        Me.P_Ctrl.Size = New System.Drawing.Size(632, 104)
        Me.P_Ctrl.TabIndex = 18
        '
        'MarketState
        '
        Me.MarketState.BackColor = System.Drawing.Color.Transparent
        Me.MarketState.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Small
        ContainerImage1.Transparency = 50
        Me.MarketState.ContainerImage = ContainerImage1
        Me.MarketState.ContextMenuButton = False
        Me.MarketState.Controls.Add(Me.P_Ctrl)
        Me.MarketState.Controls.Add(Me.St2)
        Me.MarketState.Controls.Add(Me.GroupBox1)
        Me.MarketState.Controls.Add(Me.St1)
        Me.MarketState.Controls.Add(Me.G_Los)
        Me.MarketState.Controls.Add(Me.G_Sw)
        Me.MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.MarketState.FooterImage = HeaderImage1
        Me.MarketState.FooterText = "Digital Analysis  Pro"
        Me.MarketState.FooterVisible = False
        Me.MarketState.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage2.Image = Nothing
        Me.MarketState.HeaderImage = HeaderImage2
        Me.MarketState.HeaderText = ""
        Me.MarketState.HeaderVisible = False
        Me.MarketState.IsExpanded = True
        Me.MarketState.Location = New System.Drawing.Point(0, 0)
        Me.MarketState.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Form
        Me.MarketState.Name = "MarketState"
        Me.MarketState.OriginalFooterVisible = False
        Me.MarketState.OriginalHeight = 0
        Me.MarketState.Size = New System.Drawing.Size(640, 592)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(245, 242, 242)
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(119, 85, 85)
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Solid
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Left
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(232, 225, 225)
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.DiagonalForward
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        ContainerStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Rounded
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(144, 104, 104)
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(172, 191, 227)
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(221, 207, 207)
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.DiagonalForward
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(243, 122, 1)
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(255, 215, 159)
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(255, 255, 192)
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Small
        PanelHeaderStyle1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(185, 157, 157)
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(211, 191, 191)
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(109, 79, 79)
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.VerticalFading
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(243, 122, 1)
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(255, 215, 159)
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Medium
        PanelHeaderStyle2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.MarketState.Style = PanelStyle1
        Me.MarketState.TabIndex = 22
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'Digital
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(640, 592)
        Me.Controls.Add(Me.MarketState)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Digital"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "Digital"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Z.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.St2.ResumeLayout(False)
        Me.St1.ResumeLayout(False)
        Me.G_Los.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.G_Sw.ResumeLayout(False)
        Me.MarketState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
