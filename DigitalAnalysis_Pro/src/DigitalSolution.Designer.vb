<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DigitalSolution
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_5 As System.Windows.Forms.Label
    Friend WithEvents MarketState As PureComponents.NicePanel.NicePanel
    Friend WithEvents lbl_WS2 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        ContainerStyle1 = New PureComponents.NicePanel.ContainerStyle
        PanelHeaderStyle1 = New PureComponents.NicePanel.PanelHeaderStyle
        PanelHeaderStyle2 = New PureComponents.NicePanel.PanelHeaderStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_1 = New System.Windows.Forms.Label
        Me.lbl_2 = New System.Windows.Forms.Label
        Me.lbl_3 = New System.Windows.Forms.Label
        Me.lbl_4 = New System.Windows.Forms.Label
        Me.lbl_5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.MarketState = New PureComponents.NicePanel.NicePanel
        Me.lbl_WS2 = New System.Windows.Forms.Label
        Me.MarketState.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(576, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "الآن بما انك من ذوي السيولة العالية ولا تريد ان تبيع أي جزء من اسهمك على خسارة ف" & _
            "المستشار الرقمي يقدم لك الحل , لكن شرط المستشار عليك ان تنفذ العمليات التالية " & _
            "تماما كما هي دون استعجال او خوف والتقيد التام بعدد الاسهم والسعر واسعار الصرف" & _
            " والشراء  . "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_1
        '
        Me.lbl_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_1.BackColor = System.Drawing.Color.White
        Me.lbl_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_1.Font = New System.Drawing.Font("Traditional Arabic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_1.Location = New System.Drawing.Point(8, 78)
        Me.lbl_1.Name = "lbl_1"
        Me.lbl_1.Size = New System.Drawing.Size(576, 56)
        Me.lbl_1.TabIndex = 1
        Me.lbl_1.Text = "1-" & Global.Microsoft.VisualBasic.ChrW(9) & "في حالة وصل السعر خلال الايام القادمة الى WL3 تقوم بشراء 3*Z سهم جديد على هذا الس" & _
            "عر فيكون لديك مجموع عدد اسهم مقداره Rz"
        '
        'lbl_2
        '
        Me.lbl_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_2.BackColor = System.Drawing.Color.White
        Me.lbl_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_2.Font = New System.Drawing.Font("Traditional Arabic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_2.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_2.Location = New System.Drawing.Point(8, 137)
        Me.lbl_2.Name = "lbl_2"
        Me.lbl_2.Size = New System.Drawing.Size(576, 56)
        Me.lbl_2.TabIndex = 2
        Me.lbl_2.Text = "2-" & Global.Microsoft.VisualBasic.ChrW(9) & "في حالة وصل السعر خلال الايام القادمة الى WS1 تقوم بشراء 5*Z سهم جديد على هذا الس" & _
            "عر  فيكون لديك مجموع عدد اسهم مقداره 8*Z+Z"
        '
        'lbl_3
        '
        Me.lbl_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_3.BackColor = System.Drawing.Color.White
        Me.lbl_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_3.Font = New System.Drawing.Font("Traditional Arabic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_3.Location = New System.Drawing.Point(8, 198)
        Me.lbl_3.Name = "lbl_3"
        Me.lbl_3.Size = New System.Drawing.Size(576, 56)
        Me.lbl_3.TabIndex = 3
        Me.lbl_3.Text = "3-" & Global.Microsoft.VisualBasic.ChrW(9) & "في حالة وصل السعر خلال الايام القادمة الى WS2 تقوم بشراء 11*Z سهم جديد على هذا ا" & _
            "لسعر فيكون لديك مجموع عدد اسهم مقداره 19*Z+Z  "
        '
        'lbl_4
        '
        Me.lbl_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_4.BackColor = System.Drawing.Color.White
        Me.lbl_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_4.Font = New System.Drawing.Font("Traditional Arabic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_4.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_4.Location = New System.Drawing.Point(8, 260)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(576, 56)
        Me.lbl_4.TabIndex = 4
        Me.lbl_4.Text = "4-" & Global.Microsoft.VisualBasic.ChrW(9) & "في حالة وصل السعر خلال الايام القادمة الى WS3 تقوم بشراء 23*Z سهم جديد على هذا ا" & _
            "لسعر فيكون لديك مجموع عدد اسهم مقداره 42*Z+Z  "
        '
        'lbl_5
        '
        Me.lbl_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_5.BackColor = System.Drawing.Color.White
        Me.lbl_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_5.Font = New System.Drawing.Font("Traditional Arabic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_5.Location = New System.Drawing.Point(8, 320)
        Me.lbl_5.Name = "lbl_5"
        Me.lbl_5.Size = New System.Drawing.Size(576, 56)
        Me.lbl_5.TabIndex = 5
        Me.lbl_5.Text = "5-" & Global.Microsoft.VisualBasic.ChrW(9) & "في حالة وصل السعر خلال الايام القادمة الى WS4 تقوم بشراء 47*Z سهم جديد على هذا ال" & _
            "سعر  فيكون لديك مجموع عدد اسهم مقداره 89*Z+Z "
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 376)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(576, 40)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "ولا تخف ابدا من تنفيذ العمليات لأن هدفنا اخراجك من مأزقك في غضون 10 ايام قادمة ك" & _
            "حد أقصى بعون الله . لكن نرجو ان تكون فعلا قادر على شراء تلك الكميات من الأسهم " & _
            "لنعدك في ان تخرج بسلام  وإلا زاد الأمر سوءا عليك . "
        '
        'MarketState
        '
        Me.MarketState.BackColor = System.Drawing.Color.Transparent
        Me.MarketState.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Normal
        ContainerImage1.Transparency = 50
        Me.MarketState.ContainerImage = ContainerImage1
        Me.MarketState.ContextMenuButton = False
        Me.MarketState.Controls.Add(Me.lbl_1)
        Me.MarketState.Controls.Add(Me.lbl_2)
        Me.MarketState.Controls.Add(Me.lbl_3)
        Me.MarketState.Controls.Add(Me.lbl_4)
        Me.MarketState.Controls.Add(Me.lbl_5)
        Me.MarketState.Controls.Add(Me.Label7)
        Me.MarketState.Controls.Add(Me.Label1)
        Me.MarketState.Controls.Add(Me.lbl_WS2)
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
        Me.MarketState.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.ParentForm
        Me.MarketState.Name = "MarketState"
        Me.MarketState.OriginalFooterVisible = False
        Me.MarketState.OriginalHeight = 0
        Me.MarketState.Size = New System.Drawing.Size(592, 496)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.None
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.Shifted
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(163, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.Solid
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Classic
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.Reflective
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Smaller
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(157, Byte), Integer))
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.DiagonalForward
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Standard
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.MarketState.Style = PanelStyle1
        Me.MarketState.TabIndex = 22
        '
        'lbl_WS2
        '
        Me.lbl_WS2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_WS2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_WS2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_WS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_WS2.Location = New System.Drawing.Point(8, 418)
        Me.lbl_WS2.Name = "lbl_WS2"
        Me.lbl_WS2.Size = New System.Drawing.Size(576, 64)
        Me.lbl_WS2.TabIndex = 5
        Me.lbl_WS2.Text = "وبالنسبة لأوامر الصرف ستكون بمراقبة افضل نقطة خروج لا ربح ولا خسارة . لكن ان وصل" & _
            "ت الى الخطوة 3 فلا تخف ان تأخذ بعض الربح من السوق لأن سعر WS2 سعر جيد جدا وبعو" & _
            "ن الله هو سعر يعد بالأرباح  وتذكر دائما ان أي ارتداد في السوق سوف يعوض أي خسا" & _
            "رة .  "
        '
        'DigitalSolution
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.MarketState)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "DigitalSolution"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(592, 496)
        Me.MarketState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
