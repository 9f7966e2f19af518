Partial Public Class StockFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MyStocks As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents FebLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents DAOLink As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents CalcEdit1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Private components As System.ComponentModel.IContainer
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(StockFrm))
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle31 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage2 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage11 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage21 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle11 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle11 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle11 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle21 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage3 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage12 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage22 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle111 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle111 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle111 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle211 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage4 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage13 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage23 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle112 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle112 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle112 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle212 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage5 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage14 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage24 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle113 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle113 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle113 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle213 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage6 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage15 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage25 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle114 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle114 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle114 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle214 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage7 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage16 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage26 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle115 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle115 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle115 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle215 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage8 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage17 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage27 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle116 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle116 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle116 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle216 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim ContainerImage9 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim HeaderImage18 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage28 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelStyle117 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim ContainerStyle117 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim PanelHeaderStyle117 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle217 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Me.Lnk_Cam = New System.Windows.Forms.LinkLabel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Lnk_RS = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Lnk_Main = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Lnk_TASI = New System.Windows.Forms.LinkLabel
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Lnk_RS_F = New System.Windows.Forms.LinkLabel
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Lnk_EM = New System.Windows.Forms.LinkLabel
        Me.Lnk_MS = New System.Windows.Forms.LinkLabel
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Lnk_GMM = New System.Windows.Forms.LinkLabel
        Me.Lnk_AvrM = New System.Windows.Forms.LinkLabel
        Me.Lnk_EO = New System.Windows.Forms.LinkLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.P_Op = New PureComponents.NicePanel.NicePanel
        Me.NicePanel3 = New PureComponents.NicePanel.NicePanel
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CalcEdit1 = New DevExpress.XtraEditors.CalcEdit
        Me.MyStocks = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_Type = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_Sh = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.PAnl = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Pic1 = New System.Windows.Forms.PictureBox
        Me.NicePanel2 = New PureComponents.NicePanel.NicePanel
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.MarketState = New PureComponents.NicePanel.NicePanel
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.Lnk_Exit = New System.Windows.Forms.LinkLabel
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.NicePanel1 = New PureComponents.NicePanel.NicePanel
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.NicePanel7 = New PureComponents.NicePanel.NicePanel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.NicePanel6 = New PureComponents.NicePanel.NicePanel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.NicePanel5 = New PureComponents.NicePanel.NicePanel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.NicePanel4 = New PureComponents.NicePanel.NicePanel
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.DAOLink = New System.Windows.Forms.LinkLabel
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.FebLink = New System.Windows.Forms.LinkLabel
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.P_Op.SuspendLayout()
        Me.NicePanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.NicePanel2.SuspendLayout()
        Me.MarketState.SuspendLayout()
        Me.NicePanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.NicePanel7.SuspendLayout()
        Me.NicePanel6.SuspendLayout()
        Me.NicePanel5.SuspendLayout()
        Me.NicePanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lnk_Cam
        '
        Me.Lnk_Cam.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_Cam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_Cam.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_Cam.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_Cam.Location = New System.Drawing.Point(8, 90)
        Me.Lnk_Cam.Name = "Lnk_Cam"
        Me.Lnk_Cam.Size = New System.Drawing.Size(120, 15)
        Me.Lnk_Cam.TabIndex = 10
        Me.Lnk_Cam.TabStop = True
        Me.Lnk_Cam.Text = "نقاط الشراء والبيع الجيدة"
        Me.Lnk_Cam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(131, 96)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 6
        Me.PictureBox6.TabStop = False
        '
        'Lnk_RS
        '
        Me.Lnk_RS.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_RS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_RS.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_RS.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_RS.Location = New System.Drawing.Point(8, 65)
        Me.Lnk_RS.Name = "Lnk_RS"
        Me.Lnk_RS.Size = New System.Drawing.Size(120, 18)
        Me.Lnk_RS.TabIndex = 2
        Me.Lnk_RS.TabStop = True
        Me.Lnk_RS.Text = "الدعم والمقاومة"
        Me.Lnk_RS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(131, 72)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Lnk_Main
        '
        Me.Lnk_Main.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lnk_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_Main.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_Main.LinkColor = System.Drawing.Color.Blue
        Me.Lnk_Main.Location = New System.Drawing.Point(0, 18)
        Me.Lnk_Main.Name = "Lnk_Main"
        Me.Lnk_Main.Size = New System.Drawing.Size(128, 16)
        Me.Lnk_Main.TabIndex = 0
        Me.Lnk_Main.TabStop = True
        Me.Lnk_Main.Text = "شاشة التحليل الرئيسية"
        Me.Lnk_Main.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lnk_Main.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(131, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Lnk_TASI
        '
        Me.Lnk_TASI.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_TASI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_TASI.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_TASI.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_TASI.Location = New System.Drawing.Point(8, 114)
        Me.Lnk_TASI.Name = "Lnk_TASI"
        Me.Lnk_TASI.Size = New System.Drawing.Size(120, 14)
        Me.Lnk_TASI.TabIndex = 19
        Me.Lnk_TASI.TabStop = True
        Me.Lnk_TASI.Text = "تحليل القطاعات"
        Me.Lnk_TASI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(131, 120)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 12
        Me.PictureBox8.TabStop = False
        '
        'Lnk_RS_F
        '
        Me.Lnk_RS_F.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_RS_F.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_RS_F.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_RS_F.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_RS_F.Location = New System.Drawing.Point(16, 259)
        Me.Lnk_RS_F.Name = "Lnk_RS_F"
        Me.Lnk_RS_F.Size = New System.Drawing.Size(112, 14)
        Me.Lnk_RS_F.TabIndex = 16
        Me.Lnk_RS_F.TabStop = True
        Me.Lnk_RS_F.Text = "الأهداف المتوقعه "
        Me.Lnk_RS_F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(131, 144)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 14
        Me.PictureBox10.TabStop = False
        '
        'Lnk_EM
        '
        Me.Lnk_EM.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_EM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_EM.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_EM.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_EM.Location = New System.Drawing.Point(-24, 186)
        Me.Lnk_EM.Name = "Lnk_EM"
        Me.Lnk_EM.Size = New System.Drawing.Size(152, 14)
        Me.Lnk_EM.TabIndex = 18
        Me.Lnk_EM.TabStop = True
        Me.Lnk_EM.Text = "توقعات عمليات المتداولين"
        Me.Lnk_EM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lnk_MS
        '
        Me.Lnk_MS.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_MS.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_MS.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_MS.Location = New System.Drawing.Point(24, 210)
        Me.Lnk_MS.Name = "Lnk_MS"
        Me.Lnk_MS.Size = New System.Drawing.Size(104, 14)
        Me.Lnk_MS.TabIndex = 17
        Me.Lnk_MS.TabStop = True
        Me.Lnk_MS.Text = "حالة المتداولين"
        Me.Lnk_MS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(131, 192)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 13
        Me.PictureBox9.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(131, 216)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 11
        Me.PictureBox7.TabStop = False
        '
        'Lnk_GMM
        '
        Me.Lnk_GMM.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_GMM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_GMM.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_GMM.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_GMM.Location = New System.Drawing.Point(8, 162)
        Me.Lnk_GMM.Name = "Lnk_GMM"
        Me.Lnk_GMM.Size = New System.Drawing.Size(120, 15)
        Me.Lnk_GMM.TabIndex = 9
        Me.Lnk_GMM.TabStop = True
        Me.Lnk_GMM.Text = "تقرير حركة السوق"
        Me.Lnk_GMM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lnk_AvrM
        '
        Me.Lnk_AvrM.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_AvrM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_AvrM.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_AvrM.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_AvrM.Location = New System.Drawing.Point(0, 138)
        Me.Lnk_AvrM.Name = "Lnk_AvrM"
        Me.Lnk_AvrM.Size = New System.Drawing.Size(128, 15)
        Me.Lnk_AvrM.TabIndex = 8
        Me.Lnk_AvrM.TabStop = True
        Me.Lnk_AvrM.Text = "المتوسطات المتحركة"
        Me.Lnk_AvrM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lnk_EO
        '
        Me.Lnk_EO.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_EO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_EO.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_EO.LinkColor = System.Drawing.Color.Navy
        Me.Lnk_EO.Location = New System.Drawing.Point(0, 20)
        Me.Lnk_EO.Name = "Lnk_EO"
        Me.Lnk_EO.Size = New System.Drawing.Size(128, 14)
        Me.Lnk_EO.TabIndex = 7
        Me.Lnk_EO.TabStop = True
        Me.Lnk_EO.Text = "العمليات اليومية الأكثر آمانا"
        Me.Lnk_EO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(131, 24)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(131, 168)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(131, 240)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'P_Op
        '
        Me.P_Op.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.P_Op.BackColor = System.Drawing.Color.Transparent
        Me.P_Op.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage1.Transparency = 50
        Me.P_Op.ContainerImage = ContainerImage1
        Me.P_Op.Controls.Add(Me.NicePanel3)
        Me.P_Op.Controls.Add(Me.Label4)
        Me.P_Op.Controls.Add(Me.Panel2)
        Me.P_Op.Controls.Add(Me.PAnl)
        Me.P_Op.Controls.Add(Me.Panel1)
        Me.P_Op.Controls.Add(Me.NicePanel2)
        Me.P_Op.Controls.Add(Me.MarketState)
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.P_Op.FooterImage = HeaderImage1
        Me.P_Op.FooterText = "جميع الحقوق محفوظة © 2006"
        Me.P_Op.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.Applications
        HeaderImage2.Image = Nothing
        Me.P_Op.HeaderImage = HeaderImage2
        Me.P_Op.HeaderText = "النظام الرقمي المتكامل      ."
        Me.P_Op.IsExpanded = True
        Me.P_Op.Location = New System.Drawing.Point(1, 0)
        Me.P_Op.MaximizeButton = True
        Me.P_Op.MinimizeButton = True
        Me.P_Op.Name = "P_Op"
        Me.P_Op.OriginalFooterVisible = True
        Me.P_Op.OriginalHeight = 0
        Me.P_Op.Size = New System.Drawing.Size(669, 718)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle1.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle1.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle1.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle31.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle31.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle31.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle31.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle31.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle31.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle31.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelHeaderStyle31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PanelStyle1.HeaderStyle = PanelHeaderStyle31
        Me.P_Op.Style = PanelStyle1
        Me.P_Op.TabIndex = 11
        '
        'NicePanel3
        '
        Me.NicePanel3.BackColor = System.Drawing.Color.Transparent
        Me.NicePanel3.CollapseButton = False
        ContainerImage2.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage2.Image = Nothing
        ContainerImage2.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage2.Transparency = 50
        Me.NicePanel3.ContainerImage = ContainerImage2
        Me.NicePanel3.ContextMenuButton = False
        Me.NicePanel3.Controls.Add(Me.PictureBox14)
        Me.NicePanel3.Controls.Add(Me.LinkLabel9)
        HeaderImage11.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage11.Image = Nothing
        Me.NicePanel3.FooterImage = HeaderImage11
        Me.NicePanel3.FooterText = "Digital Analysis  Pro"
        Me.NicePanel3.FooterVisible = False
        Me.NicePanel3.ForeColor = System.Drawing.Color.Black
        HeaderImage21.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage21.Image = Nothing
        Me.NicePanel3.HeaderImage = HeaderImage21
        Me.NicePanel3.HeaderText = ""
        Me.NicePanel3.IsExpanded = True
        Me.NicePanel3.Location = New System.Drawing.Point(152, 1)
        Me.NicePanel3.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel3.Name = "NicePanel3"
        Me.NicePanel3.OriginalFooterVisible = False
        Me.NicePanel3.OriginalHeight = 0
        Me.NicePanel3.Size = New System.Drawing.Size(208, 21)
        ContainerStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle11.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle11.BorderStyle = CType(0, PureComponents.NicePanel.BorderStyle)
        ContainerStyle11.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle11.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle11.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle11.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle11.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle11.ForeColor = System.Drawing.Color.Black
        ContainerStyle11.Shape = CType(0, PureComponents.NicePanel.Shape)
        PanelStyle11.ContainerStyle = ContainerStyle11
        PanelHeaderStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle11.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle11.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle11.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle11.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle11.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle11.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle11.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle11.FooterStyle = PanelHeaderStyle11
        PanelHeaderStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle21.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle21.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle21.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle21.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle21.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle21.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle21.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelHeaderStyle21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle11.HeaderStyle = PanelHeaderStyle21
        Me.NicePanel3.Style = PanelStyle11
        Me.NicePanel3.TabIndex = 26
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(143, 168)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox14.TabIndex = 13
        Me.PictureBox14.TabStop = False
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel9.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel9.Location = New System.Drawing.Point(40, 163)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(100, 21)
        Me.LinkLabel9.TabIndex = 17
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "حالة المضاربين"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(8, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(648, 6)
        Me.Label4.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(8, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(656, 42)
        Me.Panel2.TabIndex = 22
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.CalcEdit1)
        Me.GroupBox2.Controls.Add(Me.MyStocks)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmb_Type)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmb_Sh)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(656, 40)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'CalcEdit1
        '
        Me.CalcEdit1.Location = New System.Drawing.Point(112, 16)
        Me.CalcEdit1.Name = "CalcEdit1"
        Me.CalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.CalcEdit1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CalcEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CalcEdit1.Size = New System.Drawing.Size(64, 20)
        Me.CalcEdit1.TabIndex = 27
        '
        'MyStocks
        '
        Me.MyStocks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyStocks.Location = New System.Drawing.Point(224, 13)
        Me.MyStocks.Name = "MyStocks"
        Me.MyStocks.Size = New System.Drawing.Size(96, 24)
        Me.MyStocks.TabIndex = 26
        Me.MyStocks.Text = "قائمة اسهمي"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 20)
        Me.Label5.TabIndex = 25
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.SlateGray
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(583, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 31)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "التصفيه والفرز"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Type
        '
        Me.cmb_Type.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Type.Items.AddRange(New Object() {"الكل", "البنوك", "الصناعية", "الإسمنتات", "خدمات", "كهرباء", "زراعيات", "اتصالات", "تأمين"})
        Me.cmb_Type.Location = New System.Drawing.Point(437, 13)
        Me.cmb_Type.Name = "cmb_Type"
        Me.cmb_Type.Size = New System.Drawing.Size(104, 21)
        Me.cmb_Type.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(546, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "النوع"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Sh
        '
        Me.cmb_Sh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Sh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Sh.Items.AddRange(New Object() {"الكل", "نقية", "مختلطة", "محرمة"})
        Me.cmb_Sh.Location = New System.Drawing.Point(278, 50)
        Me.cmb_Sh.Name = "cmb_Sh"
        Me.cmb_Sh.Size = New System.Drawing.Size(104, 21)
        Me.cmb_Sh.TabIndex = 21
        Me.cmb_Sh.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(382, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "الشرعية"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(344, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Size = New System.Drawing.Size(64, 21)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "موافق"
        '
        'PAnl
        '
        Me.PAnl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PAnl.Location = New System.Drawing.Point(8, 112)
        Me.PAnl.Name = "PAnl"
        Me.PAnl.Size = New System.Drawing.Size(656, 588)
        Me.PAnl.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Pic1)
        Me.Panel1.Location = New System.Drawing.Point(8, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(656, 48)
        Me.Panel1.TabIndex = 0
        '
        'Pic1
        '
        Me.Pic1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic1.Location = New System.Drawing.Point(3, 4)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(650, 42)
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic1.TabIndex = 0
        Me.Pic1.TabStop = False
        '
        'NicePanel2
        '
        Me.NicePanel2.BackColor = System.Drawing.Color.Transparent
        Me.NicePanel2.CollapseButton = False
        ContainerImage3.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage3.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage3.Image = Nothing
        ContainerImage3.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage3.Transparency = 50
        Me.NicePanel2.ContainerImage = ContainerImage3
        Me.NicePanel2.ContextMenuButton = False
        Me.NicePanel2.Controls.Add(Me.PictureBox13)
        Me.NicePanel2.Controls.Add(Me.LinkLabel1)
        HeaderImage12.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage12.Image = Nothing
        Me.NicePanel2.FooterImage = HeaderImage12
        Me.NicePanel2.FooterText = "Digital Analysis  Pro"
        Me.NicePanel2.FooterVisible = False
        Me.NicePanel2.ForeColor = System.Drawing.Color.Black
        HeaderImage22.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage22.Image = Nothing
        Me.NicePanel2.HeaderImage = HeaderImage22
        Me.NicePanel2.HeaderText = ""
        Me.NicePanel2.IsExpanded = True
        Me.NicePanel2.Location = New System.Drawing.Point(32, 1)
        Me.NicePanel2.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel2.Name = "NicePanel2"
        Me.NicePanel2.OriginalFooterVisible = False
        Me.NicePanel2.OriginalHeight = 0
        Me.NicePanel2.Size = New System.Drawing.Size(104, 21)
        ContainerStyle111.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle111.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle111.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle111.BorderStyle = CType(0, PureComponents.NicePanel.BorderStyle)
        ContainerStyle111.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle111.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle111.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle111.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle111.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle111.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle111.ForeColor = System.Drawing.Color.Black
        ContainerStyle111.Shape = CType(0, PureComponents.NicePanel.Shape)
        PanelStyle111.ContainerStyle = ContainerStyle111
        PanelHeaderStyle111.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle111.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle111.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle111.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle111.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle111.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle111.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle111.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle111.FooterStyle = PanelHeaderStyle111
        PanelHeaderStyle211.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle211.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle211.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle211.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle211.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle211.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle211.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle211.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelHeaderStyle211.ForeColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(251, Byte), Integer))
        PanelHeaderStyle211.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelHeaderStyle211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle111.HeaderStyle = PanelHeaderStyle211
        Me.NicePanel2.Style = PanelStyle111
        Me.NicePanel2.TabIndex = 20
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(143, 168)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox13.TabIndex = 13
        Me.PictureBox13.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(40, 163)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 21)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "حالة المضاربين"
        '
        'MarketState
        '
        Me.MarketState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MarketState.BackColor = System.Drawing.Color.Transparent
        Me.MarketState.CollapseButton = False
        ContainerImage4.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage4.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage4.Image = Nothing
        ContainerImage4.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage4.Transparency = 50
        Me.MarketState.ContainerImage = ContainerImage4
        Me.MarketState.ContextMenuButton = False
        Me.MarketState.Controls.Add(Me.PictureBox23)
        Me.MarketState.Controls.Add(Me.LinkLabel10)
        HeaderImage13.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage13.Image = Nothing
        Me.MarketState.FooterImage = HeaderImage13
        Me.MarketState.FooterText = "Digital Analysis  Pro"
        Me.MarketState.FooterVisible = False
        Me.MarketState.ForeColor = System.Drawing.Color.Black
        HeaderImage23.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage23.Image = Nothing
        Me.MarketState.HeaderImage = HeaderImage23
        Me.MarketState.HeaderText = ""
        Me.MarketState.IsExpanded = True
        Me.MarketState.Location = New System.Drawing.Point(360, 2)
        Me.MarketState.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.MarketState.Name = "MarketState"
        Me.MarketState.OriginalFooterVisible = False
        Me.MarketState.OriginalHeight = 0
        Me.MarketState.Size = New System.Drawing.Size(88, 21)
        ContainerStyle112.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle112.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle112.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle112.BorderStyle = CType(0, PureComponents.NicePanel.BorderStyle)
        ContainerStyle112.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle112.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle112.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle112.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle112.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle112.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle112.ForeColor = System.Drawing.Color.Black
        ContainerStyle112.Shape = CType(0, PureComponents.NicePanel.Shape)
        PanelStyle112.ContainerStyle = ContainerStyle112
        PanelHeaderStyle112.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle112.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle112.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle112.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle112.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle112.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle112.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle112.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle112.FooterStyle = PanelHeaderStyle112
        PanelHeaderStyle212.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle212.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle212.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle212.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle212.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle212.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle212.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle212.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle212.ForeColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(251, Byte), Integer))
        PanelHeaderStyle212.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelStyle112.HeaderStyle = PanelHeaderStyle212
        Me.MarketState.Style = PanelStyle112
        Me.MarketState.TabIndex = 21
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(143, 168)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox23.TabIndex = 13
        Me.PictureBox23.TabStop = False
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel10.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel10.Location = New System.Drawing.Point(40, 163)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(100, 21)
        Me.LinkLabel10.TabIndex = 17
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "حالة المضاربين"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(131, 80)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 21
        Me.PictureBox11.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel2.Location = New System.Drawing.Point(32, 72)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(96, 16)
        Me.LinkLabel2.TabIndex = 22
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "الدعم الفني ."
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(131, 32)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox19.TabIndex = 29
        Me.PictureBox19.TabStop = False
        '
        'LinkLabel12
        '
        Me.LinkLabel12.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel12.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel12.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel12.Location = New System.Drawing.Point(32, 48)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(96, 16)
        Me.LinkLabel12.TabIndex = 37
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "صندوق الوارد ."
        Me.LinkLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel11
        '
        Me.LinkLabel11.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel11.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel11.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel11.Location = New System.Drawing.Point(0, 24)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(128, 16)
        Me.LinkLabel11.TabIndex = 35
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "اعداد قائمة اسهمي"
        Me.LinkLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(131, 56)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox22.TabIndex = 34
        Me.PictureBox22.TabStop = False
        '
        'Lnk_Exit
        '
        Me.Lnk_Exit.ActiveLinkColor = System.Drawing.Color.Brown
        Me.Lnk_Exit.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lnk_Exit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Lnk_Exit.LinkColor = System.Drawing.Color.Red
        Me.Lnk_Exit.Location = New System.Drawing.Point(32, 40)
        Me.Lnk_Exit.Name = "Lnk_Exit"
        Me.Lnk_Exit.Size = New System.Drawing.Size(40, 20)
        Me.Lnk_Exit.TabIndex = 20
        Me.Lnk_Exit.TabStop = True
        Me.Lnk_Exit.Text = "خروج ."
        Me.Lnk_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(131, 48)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox21.TabIndex = 32
        Me.PictureBox21.TabStop = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel8.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel8.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel8.Location = New System.Drawing.Point(12, 42)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(128, 16)
        Me.LinkLabel8.TabIndex = 33
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "العمليات اليومية الآمنه"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(131, 72)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox16.TabIndex = 23
        Me.PictureBox16.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel3.Location = New System.Drawing.Point(28, 67)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(100, 14)
        Me.LinkLabel3.TabIndex = 24
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "العمليات السريعه"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel5
        '
        Me.LinkLabel5.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel5.Location = New System.Drawing.Point(28, 91)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(100, 14)
        Me.LinkLabel5.TabIndex = 25
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "استشارة في سهمك"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NicePanel1
        '
        Me.NicePanel1.BackColor = System.Drawing.Color.Transparent
        ContainerImage5.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage5.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage5.Image = Nothing
        ContainerImage5.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage5.Transparency = 50
        Me.NicePanel1.ContainerImage = ContainerImage5
        Me.NicePanel1.ContextMenuButton = False
        Me.NicePanel1.Controls.Add(Me.PictureBox12)
        Me.NicePanel1.Controls.Add(Me.LinkLabel14)
        Me.NicePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NicePanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        HeaderImage14.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage14.Image = Nothing
        Me.NicePanel1.FooterImage = HeaderImage14
        Me.NicePanel1.FooterText = "Digital Analysis  Pro"
        Me.NicePanel1.FooterVisible = False
        Me.NicePanel1.ForeColor = System.Drawing.Color.Black
        HeaderImage24.ClipArt = PureComponents.NicePanel.ImageClipArt.ArrowRight_Blue_LargeLeft
        HeaderImage24.Image = Nothing
        Me.NicePanel1.HeaderImage = HeaderImage24
        Me.NicePanel1.HeaderText = "متابعة السوق"
        Me.NicePanel1.IsExpanded = True
        Me.NicePanel1.Location = New System.Drawing.Point(0, 0)
        Me.NicePanel1.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel1.Name = "NicePanel1"
        Me.NicePanel1.OriginalFooterVisible = False
        Me.NicePanel1.OriginalHeight = 0
        Me.NicePanel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NicePanel1.Size = New System.Drawing.Size(144, 48)
        ContainerStyle113.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle113.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle113.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle113.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle113.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle113.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle113.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle113.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle113.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle113.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle113.ForeColor = System.Drawing.Color.Black
        ContainerStyle113.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle113.ContainerStyle = ContainerStyle113
        PanelHeaderStyle113.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle113.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle113.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle113.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle113.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle113.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle113.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle113.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle113.FooterStyle = PanelHeaderStyle113
        PanelHeaderStyle213.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle213.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle213.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle213.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle213.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle213.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle213.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle213.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle213.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle213.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle113.HeaderStyle = PanelHeaderStyle213
        Me.NicePanel1.Style = PanelStyle113
        Me.NicePanel1.TabIndex = 18
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(130, 29)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 3
        Me.PictureBox12.TabStop = False
        '
        'LinkLabel14
        '
        Me.LinkLabel14.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel14.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel14.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel14.Location = New System.Drawing.Point(7, 22)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(120, 18)
        Me.LinkLabel14.TabIndex = 4
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "متابعة السوق"
        Me.LinkLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(144, 4)
        Me.Panel3.TabIndex = 12
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.NicePanel7)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.NicePanel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.NicePanel5)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Controls.Add(Me.NicePanel4)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.NicePanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(672, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(144, 718)
        Me.Panel4.TabIndex = 12
        '
        'NicePanel7
        '
        Me.NicePanel7.BackColor = System.Drawing.Color.Transparent
        ContainerImage6.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage6.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage6.Image = Nothing
        ContainerImage6.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage6.Transparency = 50
        Me.NicePanel7.ContainerImage = ContainerImage6
        Me.NicePanel7.ContextMenuButton = False
        Me.NicePanel7.Controls.Add(Me.Lnk_Exit)
        Me.NicePanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NicePanel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        HeaderImage15.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage15.Image = Nothing
        Me.NicePanel7.FooterImage = HeaderImage15
        Me.NicePanel7.FooterText = "Digital Analysis  Pro"
        Me.NicePanel7.FooterVisible = False
        Me.NicePanel7.ForeColor = System.Drawing.Color.Black
        HeaderImage25.ClipArt = PureComponents.NicePanel.ImageClipArt.Delete_Shop
        HeaderImage25.Image = Nothing
        Me.NicePanel7.HeaderImage = HeaderImage25
        Me.NicePanel7.HeaderText = "تسجيل الخروج"
        Me.NicePanel7.IsExpanded = True
        Me.NicePanel7.Location = New System.Drawing.Point(0, 604)
        Me.NicePanel7.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel7.Name = "NicePanel7"
        Me.NicePanel7.OriginalFooterVisible = False
        Me.NicePanel7.OriginalHeight = 0
        Me.NicePanel7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NicePanel7.Size = New System.Drawing.Size(144, 114)
        ContainerStyle114.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle114.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle114.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle114.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle114.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle114.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle114.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle114.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle114.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle114.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle114.ForeColor = System.Drawing.Color.Black
        ContainerStyle114.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle114.ContainerStyle = ContainerStyle114
        PanelHeaderStyle114.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle114.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle114.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle114.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle114.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle114.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle114.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle114.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle114.FooterStyle = PanelHeaderStyle114
        PanelHeaderStyle214.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle214.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle214.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle214.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle214.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle214.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle214.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle214.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle214.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle214.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle114.HeaderStyle = PanelHeaderStyle214
        Me.NicePanel7.Style = PanelStyle114
        Me.NicePanel7.TabIndex = 25
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 600)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(144, 4)
        Me.Panel6.TabIndex = 24
        '
        'NicePanel6
        '
        Me.NicePanel6.BackColor = System.Drawing.Color.Transparent
        ContainerImage7.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage7.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage7.Image = Nothing
        ContainerImage7.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage7.Transparency = 50
        Me.NicePanel6.ContainerImage = ContainerImage7
        Me.NicePanel6.ContextMenuButton = False
        Me.NicePanel6.Controls.Add(Me.CheckBox1)
        Me.NicePanel6.Controls.Add(Me.PictureBox19)
        Me.NicePanel6.Controls.Add(Me.PictureBox22)
        Me.NicePanel6.Controls.Add(Me.PictureBox11)
        Me.NicePanel6.Controls.Add(Me.LinkLabel11)
        Me.NicePanel6.Controls.Add(Me.LinkLabel12)
        Me.NicePanel6.Controls.Add(Me.LinkLabel2)
        Me.NicePanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.NicePanel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        HeaderImage16.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage16.Image = Nothing
        Me.NicePanel6.FooterImage = HeaderImage16
        Me.NicePanel6.FooterText = "Digital Analysis  Pro"
        Me.NicePanel6.FooterVisible = False
        Me.NicePanel6.ForeColor = System.Drawing.Color.Black
        HeaderImage26.ClipArt = PureComponents.NicePanel.ImageClipArt.VirtualProfessional
        HeaderImage26.Image = Nothing
        Me.NicePanel6.HeaderImage = HeaderImage26
        Me.NicePanel6.HeaderText = "خدمات النظام"
        Me.NicePanel6.IsExpanded = True
        Me.NicePanel6.Location = New System.Drawing.Point(0, 476)
        Me.NicePanel6.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel6.Name = "NicePanel6"
        Me.NicePanel6.OriginalFooterVisible = False
        Me.NicePanel6.OriginalHeight = 0
        Me.NicePanel6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NicePanel6.Size = New System.Drawing.Size(144, 124)
        ContainerStyle115.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer))
        ContainerStyle115.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle115.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle115.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle115.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle115.FadeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(249, Byte), Integer))
        ContainerStyle115.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle115.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle115.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle115.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle115.ForeColor = System.Drawing.Color.Black
        ContainerStyle115.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle115.ContainerStyle = ContainerStyle115
        PanelHeaderStyle115.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle115.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle115.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle115.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle115.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle115.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle115.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle115.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle115.FooterStyle = PanelHeaderStyle115
        PanelHeaderStyle215.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle215.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle215.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle215.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle215.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle215.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle215.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle215.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle215.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle215.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle115.HeaderStyle = PanelHeaderStyle215
        Me.NicePanel6.Style = PanelStyle115
        Me.NicePanel6.TabIndex = 23
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(-17, 88)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 32)
        Me.CheckBox1.TabIndex = 38
        Me.CheckBox1.Text = "تعطيل الرسائل اللحظية"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 472)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(144, 4)
        Me.Panel5.TabIndex = 22
        '
        'NicePanel5
        '
        Me.NicePanel5.BackColor = System.Drawing.Color.Transparent
        Me.NicePanel5.CollapseButton = False
        ContainerImage8.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage8.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage8.Image = Nothing
        ContainerImage8.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage8.Transparency = 50
        Me.NicePanel5.ContainerImage = ContainerImage8
        Me.NicePanel5.ContextMenuButton = False
        Me.NicePanel5.Controls.Add(Me.PictureBox5)
        Me.NicePanel5.Controls.Add(Me.PictureBox21)
        Me.NicePanel5.Controls.Add(Me.PictureBox16)
        Me.NicePanel5.Controls.Add(Me.Lnk_EO)
        Me.NicePanel5.Controls.Add(Me.LinkLabel8)
        Me.NicePanel5.Controls.Add(Me.LinkLabel3)
        Me.NicePanel5.Controls.Add(Me.LinkLabel5)
        Me.NicePanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.NicePanel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        HeaderImage17.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage17.Image = Nothing
        Me.NicePanel5.FooterImage = HeaderImage17
        Me.NicePanel5.FooterText = "Digital Analysis  Pro"
        Me.NicePanel5.FooterVisible = False
        Me.NicePanel5.ForeColor = System.Drawing.Color.Black
        HeaderImage27.ClipArt = PureComponents.NicePanel.ImageClipArt.Administrative_tools_Green
        HeaderImage27.Image = Nothing
        Me.NicePanel5.HeaderImage = HeaderImage27
        Me.NicePanel5.HeaderText = "عمليات النظام المقترحه"
        Me.NicePanel5.IsExpanded = True
        Me.NicePanel5.Location = New System.Drawing.Point(0, 380)
        Me.NicePanel5.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel5.Name = "NicePanel5"
        Me.NicePanel5.OriginalFooterVisible = False
        Me.NicePanel5.OriginalHeight = 0
        Me.NicePanel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NicePanel5.Size = New System.Drawing.Size(144, 116)
        ContainerStyle116.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        ContainerStyle116.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle116.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle116.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle116.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle116.FadeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        ContainerStyle116.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle116.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle116.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle116.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle116.ForeColor = System.Drawing.Color.Black
        ContainerStyle116.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle116.ContainerStyle = ContainerStyle116
        PanelHeaderStyle116.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle116.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle116.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle116.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle116.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle116.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle116.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle116.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle116.FooterStyle = PanelHeaderStyle116
        PanelHeaderStyle216.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle216.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle216.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle216.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle216.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle216.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle216.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle216.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle216.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle216.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle216.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PanelStyle116.HeaderStyle = PanelHeaderStyle216
        Me.NicePanel5.Style = PanelStyle116
        Me.NicePanel5.TabIndex = 21
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 376)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(144, 4)
        Me.Panel9.TabIndex = 20
        '
        'NicePanel4
        '
        Me.NicePanel4.BackColor = System.Drawing.Color.Transparent
        ContainerImage9.Alignment = System.Drawing.ContentAlignment.BottomLeft
        ContainerImage9.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage9.Image = Nothing
        ContainerImage9.Size = PureComponents.NicePanel.ContainerImageSize.Original
        ContainerImage9.Transparency = 50
        Me.NicePanel4.ContainerImage = ContainerImage9
        Me.NicePanel4.ContextMenuButton = False
        Me.NicePanel4.Controls.Add(Me.PictureBox18)
        Me.NicePanel4.Controls.Add(Me.DAOLink)
        Me.NicePanel4.Controls.Add(Me.PictureBox17)
        Me.NicePanel4.Controls.Add(Me.FebLink)
        Me.NicePanel4.Controls.Add(Me.PictureBox15)
        Me.NicePanel4.Controls.Add(Me.LinkLabel4)
        Me.NicePanel4.Controls.Add(Me.PictureBox24)
        Me.NicePanel4.Controls.Add(Me.LinkLabel13)
        Me.NicePanel4.Controls.Add(Me.PictureBox1)
        Me.NicePanel4.Controls.Add(Me.PictureBox2)
        Me.NicePanel4.Controls.Add(Me.PictureBox6)
        Me.NicePanel4.Controls.Add(Me.PictureBox8)
        Me.NicePanel4.Controls.Add(Me.PictureBox10)
        Me.NicePanel4.Controls.Add(Me.PictureBox4)
        Me.NicePanel4.Controls.Add(Me.PictureBox7)
        Me.NicePanel4.Controls.Add(Me.PictureBox9)
        Me.NicePanel4.Controls.Add(Me.PictureBox3)
        Me.NicePanel4.Controls.Add(Me.Lnk_Main)
        Me.NicePanel4.Controls.Add(Me.Lnk_RS)
        Me.NicePanel4.Controls.Add(Me.Lnk_Cam)
        Me.NicePanel4.Controls.Add(Me.Lnk_TASI)
        Me.NicePanel4.Controls.Add(Me.Lnk_AvrM)
        Me.NicePanel4.Controls.Add(Me.Lnk_GMM)
        Me.NicePanel4.Controls.Add(Me.Lnk_EM)
        Me.NicePanel4.Controls.Add(Me.Lnk_MS)
        Me.NicePanel4.Controls.Add(Me.Lnk_RS_F)
        Me.NicePanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.NicePanel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        HeaderImage18.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage18.Image = Nothing
        Me.NicePanel4.FooterImage = HeaderImage18
        Me.NicePanel4.FooterText = "Digital Analysis  Pro"
        Me.NicePanel4.FooterVisible = False
        Me.NicePanel4.ForeColor = System.Drawing.Color.Black
        HeaderImage28.ClipArt = PureComponents.NicePanel.ImageClipArt.SchoolZone
        HeaderImage28.Image = Nothing
        Me.NicePanel4.HeaderImage = HeaderImage28
        Me.NicePanel4.HeaderText = "التحليلات الفنية"
        Me.NicePanel4.IsExpanded = True
        Me.NicePanel4.Location = New System.Drawing.Point(0, 52)
        Me.NicePanel4.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.Panel
        Me.NicePanel4.Name = "NicePanel4"
        Me.NicePanel4.OriginalFooterVisible = False
        Me.NicePanel4.OriginalHeight = 0
        Me.NicePanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NicePanel4.Size = New System.Drawing.Size(144, 324)
        ContainerStyle117.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(237, Byte), Integer))
        ContainerStyle117.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle117.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle117.BorderStyle = CType(2, PureComponents.NicePanel.BorderStyle)
        ContainerStyle117.CaptionAlign = CType(0, PureComponents.NicePanel.CaptionAlign)
        ContainerStyle117.FadeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle117.FillStyle = CType(4, PureComponents.NicePanel.FillStyle)
        ContainerStyle117.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle117.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle117.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle117.ForeColor = System.Drawing.Color.Black
        ContainerStyle117.Shape = CType(1, PureComponents.NicePanel.Shape)
        PanelStyle117.ContainerStyle = ContainerStyle117
        PanelHeaderStyle117.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle117.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle117.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle117.FillStyle = PureComponents.NicePanel.FillStyle.GradientVertical
        PanelHeaderStyle117.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle117.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle117.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(237, Byte), Integer))
        PanelHeaderStyle117.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle117.FooterStyle = PanelHeaderStyle117
        PanelHeaderStyle217.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle217.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle217.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle217.FillStyle = PureComponents.NicePanel.FillStyle.GradientHorizontal
        PanelHeaderStyle217.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle217.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle217.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle217.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        PanelHeaderStyle217.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle217.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelHeaderStyle217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle117.HeaderStyle = PanelHeaderStyle217
        Me.NicePanel4.Style = PanelStyle117
        Me.NicePanel4.TabIndex = 19
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(131, 305)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox18.TabIndex = 27
        Me.PictureBox18.TabStop = False
        '
        'DAOLink
        '
        Me.DAOLink.ActiveLinkColor = System.Drawing.Color.Brown
        Me.DAOLink.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DAOLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DAOLink.LinkColor = System.Drawing.Color.Navy
        Me.DAOLink.Location = New System.Drawing.Point(16, 300)
        Me.DAOLink.Name = "DAOLink"
        Me.DAOLink.Size = New System.Drawing.Size(112, 14)
        Me.DAOLink.TabIndex = 26
        Me.DAOLink.TabStop = True
        Me.DAOLink.Text = "نسب داو  ."
        Me.DAOLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(131, 286)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox17.TabIndex = 25
        Me.PictureBox17.TabStop = False
        '
        'FebLink
        '
        Me.FebLink.ActiveLinkColor = System.Drawing.Color.Brown
        Me.FebLink.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FebLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.FebLink.LinkColor = System.Drawing.Color.Navy
        Me.FebLink.Location = New System.Drawing.Point(16, 280)
        Me.FebLink.Name = "FebLink"
        Me.FebLink.Size = New System.Drawing.Size(112, 14)
        Me.FebLink.TabIndex = 24
        Me.FebLink.TabStop = True
        Me.FebLink.Text = "نسب فيبوناتشي"
        Me.FebLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(131, 48)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 22
        Me.PictureBox15.TabStop = False
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Brown
        Me.LinkLabel4.Location = New System.Drawing.Point(-6, 41)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(136, 18)
        Me.LinkLabel4.TabIndex = 23
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "تحليل الحجوم (الكميات)"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(131, 264)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(5, 5)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox24.TabIndex = 21
        Me.PictureBox24.TabStop = False
        '
        'LinkLabel13
        '
        Me.LinkLabel13.ActiveLinkColor = System.Drawing.Color.Brown
        Me.LinkLabel13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel13.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel13.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel13.Location = New System.Drawing.Point(24, 236)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(104, 14)
        Me.LinkLabel13.TabIndex = 20
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "الشموع اليابانية"
        Me.LinkLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 5000
        '
        'StockFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(816, 718)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.P_Op)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StockFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المحلل الرقمي  - دعاء دخول السوق :- لا إله إلا الله وحده لا شريك له ، له الملك و" & _
            "له الحمد يحيي ويميت وهو حي لا يموت بيده الخير وهو على كل شيء قدير"
        Me.P_Op.ResumeLayout(False)
        Me.NicePanel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.NicePanel2.ResumeLayout(False)
        Me.MarketState.ResumeLayout(False)
        Me.NicePanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.NicePanel7.ResumeLayout(False)
        Me.NicePanel6.ResumeLayout(False)
        Me.NicePanel5.ResumeLayout(False)
        Me.NicePanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
