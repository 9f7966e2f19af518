<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyStocks
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents MarketState As PureComponents.NicePanel.NicePanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_AllRtoL As System.Windows.Forms.Button
    Friend WithEvents btn_RtoL As System.Windows.Forms.Button
    Friend WithEvents btn_AllLtoR As System.Windows.Forms.Button
    Friend WithEvents btn_LtoR As System.Windows.Forms.Button
    Friend WithEvents LUsersList As System.Windows.Forms.ListBox
    Friend WithEvents RUsersList As System.Windows.Forms.ListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_UsersSchools As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim ContainerStyle2 As PureComponents.NicePanel.ContainerStyle
        Dim HeaderImage3 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage4 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelHeaderStyle6 As PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle7 As PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        ContainerStyle2 = New PureComponents.NicePanel.ContainerStyle
        PanelHeaderStyle6 = New PureComponents.NicePanel.PanelHeaderStyle
        PanelHeaderStyle7 = New PureComponents.NicePanel.PanelHeaderStyle
        Me.MarketState = New PureComponents.NicePanel.NicePanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LUsersList = New System.Windows.Forms.ListBox
        Me.RUsersList = New System.Windows.Forms.ListBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_UsersSchools = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btn_AllRtoL = New System.Windows.Forms.Button
        Me.btn_RtoL = New System.Windows.Forms.Button
        Me.btn_AllLtoR = New System.Windows.Forms.Button
        Me.btn_LtoR = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.MarketState.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MarketState
        '
        Me.MarketState.BackColor = System.Drawing.Color.Transparent
        Me.MarketState.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.[None]
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Small
        ContainerImage1.Transparency = 50
        Me.MarketState.ContainerImage = ContainerImage1
        Me.MarketState.ContextMenuButton = False
        Me.MarketState.Controls.Add(Me.GroupBox1)
        Me.MarketState.Controls.Add(Me.Panel1)
        Me.MarketState.Dock = System.Windows.Forms.DockStyle.Fill
        HeaderImage3.ClipArt = PureComponents.NicePanel.ImageClipArt.[None]
        HeaderImage3.Image = Nothing
        Me.MarketState.FooterImage = HeaderImage3
        Me.MarketState.FooterText = "Digital Analysis  Pro"
        Me.MarketState.FooterVisible = False
        Me.MarketState.ForeColor = System.Drawing.Color.Black
        HeaderImage4.ClipArt = PureComponents.NicePanel.ImageClipArt.[None]
        HeaderImage4.Image = Nothing
        Me.MarketState.HeaderImage = HeaderImage4
        Me.MarketState.HeaderText = ""
        Me.MarketState.HeaderVisible = False
        Me.MarketState.IsExpanded = True
        Me.MarketState.Location = New System.Drawing.Point(0, 0)
        Me.MarketState.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.ContainingForm
        Me.MarketState.Name = "MarketState"
        Me.MarketState.OriginalFooterVisible = False
        Me.MarketState.OriginalHeight = 0
        Me.MarketState.Size = New System.Drawing.Size(592, 496)
        ContainerStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        ContainerStyle2.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        ContainerStyle2.BorderStyle = PureComponents.NicePanel.BorderStyle.None
        ContainerStyle2.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Left
        ContainerStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(163, Byte), Integer))
        ContainerStyle2.FillStyle = PureComponents.NicePanel.FillStyle.Solid
        ContainerStyle2.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle2.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ContainerStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle2.ForeColor = System.Drawing.Color.Black
        ContainerStyle2.Shape = PureComponents.NicePanel.Shape.RoundedEdges
        PanelStyle1.ContainerStyle = ContainerStyle2
        PanelHeaderStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        PanelHeaderStyle6.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle6.FadeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        PanelHeaderStyle6.FillStyle = PureComponents.NicePanel.FillStyle.Granite
        PanelHeaderStyle6.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle6.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle6.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        PanelHeaderStyle6.Size = PureComponents.NicePanel.PanelHeaderSize.Medium
        PanelStyle1.FooterStyle = PanelHeaderStyle6
        PanelHeaderStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(157, Byte), Integer))
        PanelHeaderStyle7.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        PanelHeaderStyle7.FadeColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        PanelHeaderStyle7.FillStyle = PureComponents.NicePanel.FillStyle.VerticalFading
        PanelHeaderStyle7.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle7.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle7.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        PanelHeaderStyle7.Size = PureComponents.NicePanel.PanelHeaderSize.Large
        PanelStyle1.HeaderStyle = PanelHeaderStyle7
        Me.MarketState.Style = PanelStyle1
        Me.MarketState.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LUsersList)
        Me.GroupBox1.Controls.Add(Me.RUsersList)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lbl_UsersSchools)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(568, 416)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "حدد من القائمة الأسهم التي ترغب في متابعتها"
        '
        'LUsersList
        '
        Me.LUsersList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LUsersList.BackColor = System.Drawing.Color.LightGray
        Me.LUsersList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LUsersList.Location = New System.Drawing.Point(28, 48)
        Me.LUsersList.Name = "LUsersList"
        Me.LUsersList.Size = New System.Drawing.Size(200, 355)
        Me.LUsersList.Sorted = True
        Me.LUsersList.TabIndex = 127
        '
        'RUsersList
        '
        Me.RUsersList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RUsersList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RUsersList.Location = New System.Drawing.Point(340, 48)
        Me.RUsersList.Name = "RUsersList"
        Me.RUsersList.Size = New System.Drawing.Size(200, 355)
        Me.RUsersList.Sorted = True
        Me.RUsersList.TabIndex = 126
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(28, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 24)
        Me.Label17.TabIndex = 125
        Me.Label17.Text = "قائمة جميع الشركات"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_UsersSchools
        '
        Me.lbl_UsersSchools.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_UsersSchools.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_UsersSchools.ForeColor = System.Drawing.Color.Black
        Me.lbl_UsersSchools.Location = New System.Drawing.Point(340, 24)
        Me.lbl_UsersSchools.Name = "lbl_UsersSchools"
        Me.lbl_UsersSchools.Size = New System.Drawing.Size(200, 24)
        Me.lbl_UsersSchools.TabIndex = 124
        Me.lbl_UsersSchools.Text = "قائمة اسهمي"
        Me.lbl_UsersSchools.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.btn_AllRtoL)
        Me.GroupBox9.Controls.Add(Me.btn_RtoL)
        Me.GroupBox9.Controls.Add(Me.btn_AllLtoR)
        Me.GroupBox9.Controls.Add(Me.btn_LtoR)
        Me.GroupBox9.Location = New System.Drawing.Point(240, 48)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(80, 352)
        Me.GroupBox9.TabIndex = 123
        Me.GroupBox9.TabStop = False
        '
        'btn_AllRtoL
        '
        Me.btn_AllRtoL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_AllRtoL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_AllRtoL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_AllRtoL.Location = New System.Drawing.Point(16, 304)
        Me.btn_AllRtoL.Name = "btn_AllRtoL"
        Me.btn_AllRtoL.Size = New System.Drawing.Size(48, 23)
        Me.btn_AllRtoL.TabIndex = 113
        Me.btn_AllRtoL.Text = "» »"
        '
        'btn_RtoL
        '
        Me.btn_RtoL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_RtoL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_RtoL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_RtoL.Location = New System.Drawing.Point(16, 248)
        Me.btn_RtoL.Name = "btn_RtoL"
        Me.btn_RtoL.Size = New System.Drawing.Size(48, 23)
        Me.btn_RtoL.TabIndex = 112
        Me.btn_RtoL.Text = "»"
        '
        'btn_AllLtoR
        '
        Me.btn_AllLtoR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_AllLtoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_AllLtoR.Location = New System.Drawing.Point(16, 72)
        Me.btn_AllLtoR.Name = "btn_AllLtoR"
        Me.btn_AllLtoR.Size = New System.Drawing.Size(48, 23)
        Me.btn_AllLtoR.TabIndex = 111
        Me.btn_AllLtoR.Text = "« «"
        '
        'btn_LtoR
        '
        Me.btn_LtoR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_LtoR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_LtoR.Location = New System.Drawing.Point(16, 24)
        Me.btn_LtoR.Name = "btn_LtoR"
        Me.btn_LtoR.Size = New System.Drawing.Size(48, 23)
        Me.btn_LtoR.TabIndex = 110
        Me.btn_LtoR.Text = "«"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 424)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 72)
        Me.Panel1.TabIndex = 115
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(212, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 23)
        Me.Button1.TabIndex = 114
        Me.Button1.Text = "حفظ"
        '
        'MyStocks
        '
        Me.Controls.Add(Me.MarketState)
        Me.Name = "MyStocks"
        Me.Size = New System.Drawing.Size(592, 496)
        Me.MarketState.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
