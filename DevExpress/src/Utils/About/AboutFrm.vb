Imports System.ComponentModel
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.Internal

Namespace Utils.About
    ''' <summary>
    ''' The Information form, which contains the copyright information and serial number of the installed version of the product 
    ''' </summary>
    Public Class AboutForm
        Inherits XtraForm

#Region "help classes"
        ''' <summary>
        ''' Runs at most once per process because the flag is set before any work, even if the work
        ''' then fails. The fonts are Shared, so the shrunk sizes last for every later form, and
        ''' calling it a second time would shrink the already shrunk fonts again.
        ''' </summary>
        Private Shared Sub CheckDPI(ByVal g As Graphics)
            If _dpiChecked Then Return
            _dpiChecked = True
            Dim gi As DevExpress.Utils.Drawing.GraphicsInfo = New DevExpress.Utils.Drawing.GraphicsInfo()
            Try
                g = gi.AddGraphics(g)
                ' At 144 DPI, fc = 96 / 144 ≈ 0.667, so a 7 pt font becomes 7 * 0.667 ≈ 4.7 pt and
                ' keeps its pixel size on the unscaled logo. At 96 DPI the sizes are unchanged.
                Dim fc As Single = 96 / g.DpiX
                copyRightAppearance.Font = CheckFontDpi(copyRightAppearance, fc)
                versionAppearance.Font = CheckFontDpi(versionAppearance, fc)
                labelAppearance.Font = CheckFontDpi(labelAppearance, fc)
            Finally
                ' In Finally so the graphics taken by AddGraphics are released even if building a
                ' font throws.
                gi.ReleaseGraphics()
            End Try
        End Sub

        ''' <summary>
        ''' Multiplying by a factor below 1 shrinks the font back to its 96 DPI pixel size. Only
        ''' family and size are kept; the style becomes Regular.
        ''' </summary>
        Private Shared Function CheckFontDpi(ByVal appearance As AppearanceDefault, ByVal sc As Single) As Font
            Return New Font(appearance.Font.FontFamily, appearance.Font.Size * sc)
        End Function

        ''' <summary>
        ''' One flag for all instances, because the appearances it guards are Shared too.
        ''' </summary>
        Private Shared _dpiChecked As Boolean = False
#End Region

        ''' <summary>
        ''' Invokes the AboutForm containing the Product Information
        ''' </summary>
        ''' <param name="type">A type from the product's assembly; that assembly's version is shown.</param>
        ''' <param name="kind">A product type, which should be indicated in the form's visual characteristics: image, serial number, etc.</param>
        Public Shared Sub Show(ByVal type As Type, ByVal kind As ProductKind)
            ' The product kind's name doubles as the title passed on to ProductInfo.
            Show(New ProductInfo(kind.ToString, type, kind))
        End Sub
        ''' <summary>
        ''' Invokes the AboutForm containing the Product Information
        ''' </summary>
        ''' <param name="type">A type from the product's assembly; that assembly's version is shown.</param>
        ''' <param name="kind">A product type, which should be indicated in the form's visual characteristics: image, serial number, etc.</param>
        ''' <param name="stage">The release stage of the product.</param>
        Public Shared Sub Show(ByVal type As Type, ByVal kind As ProductKind, ByVal stage As ProductInfoStage)
            Show(New ProductInfo(kind.ToString, type, kind, stage))
        End Sub
        ''' <summary>
        ''' Invokes the AboutForm containing the Product Information
        ''' </summary>
        ''' <param name="info">A single parameter containing the product information, including: a product name, type, kind, etc.</param>
        Public Shared Sub Show(ByVal info As ProductInfo)
            ' Default, and kinds whose image name is empty (XPO, ASPxGrid, ASPxNavSuite), are sent
            ' to AboutSN with the same title, type, kind and stage.
            If Not HasLogo(info) Then
                AboutSN.Show(info.Title, info.VersionType, info.Kind, info.Stage)
                Return
            End If
            Dim frm As AboutForm = New AboutForm(info)
            ' ShowDialog blocks until the user closes the form, and a form shown modally is not
            ' disposed on close, so it is disposed explicitly afterwards.
            frm.ShowDialog()
            frm.Dispose()
        End Sub

        Private Shared Function HasLogo(ByVal info As ProductInfo) As Boolean
            If info.Kind = ProductKind.Default Then Return False
            ' Default also maps to an empty name, so this check alone would reject it; the
            ' explicit Kind test above returns before the lookup.
            If GetImage(info) = "" Then Return False
            Return True
        End Function
        Private Shared Function GetImage(ByVal info As ProductInfo) As String
            ' products and imageNames are parallel arrays: the kind at index i uses the name at
            ' index i. Kinds that are missing, or that map to "", yield "", and HasLogo then
            ' returns False.
            Dim index As Integer = Array.IndexOf(products, info.Kind)
            ' Checking the length of imageNames keeps the lookup inside that array even if the two
            ' arrays ever differ in length.
            Return If(index >= 0 AndAlso index < imageNames.Length, imageNames(index), "")
        End Function
        Private Shared products() As ProductKind = {ProductKind.Default, ProductKind.XtraGrid, ProductKind.XtraEditors, ProductKind.XtraBars, ProductKind.XtraPrintingSystem, ProductKind.XtraReports, ProductKind.XtraTreeList, ProductKind.XtraVGrid, _
            ProductKind.XtraNavBar, ProductKind.XtraPivotGrid, ProductKind.XtraScheduler, ProductKind.XtraCharts, ProductKind.XtraLayout, ProductKind.XPO, ProductKind.ASPxGrid, _
            ProductKind.ASPxNavSuite, ProductKind.DXperienceEnt}
        ''' <summary>
        ''' Each entry is a resource name without its extension; GetImageName appends ".png". For
        ''' example, XtraGrid is at index 1, so its logo name becomes
        ''' "DevExpress.XtraGrid.Images.about.png".
        ''' </summary>
        Private Shared imageNames() As String = {"", "DevExpress.XtraGrid.Images.about", "DevExpress.XtraEditors.Images.abouteditors", "DevExpress.XtraBars.Images.aboutbars", "Images.aboutprinting", _
            "Images.aboutreports", "DevExpress.XtraTreeList.Images.abouttreeList", "DevExpress.XtraVerticalGrid.aboutvertgrid", "DevExpress.XtraNavBar.aboutnavbar", "DevExpress.XtraPivotGrid.Images.pivotgridabout", _
            "DevExpress.XtraScheduler.Images.aboutscheduler", "DevExpress.XtraCharts.Images.aboutchart", "DevExpress.XtraLayout.Images.about", "", "", _
            "", "Images.DXPerience"}
        ''' <summary>
        ''' Colour for the URL items in the label.
        ''' </summary>
        Private Shared linkColor As Color = Color.FromArgb(27, 101, 250)

        Private Shared copyRightAppearance As AppearanceDefault = New AppearanceDefault(Color.FromArgb(7, 99, 202), Color.Empty, New Font(AppearanceObject.DefaultFont.FontFamily, 7))
        Private Shared versionAppearance As AppearanceDefault = New AppearanceDefault(Color.FromArgb(7, 99, 202), Color.Empty, HorzAlignment.Far, VertAlignment.Default, New Font(AppearanceObject.DefaultFont.FontFamily, 8.5))
        Private Shared labelAppearance As AppearanceDefault = New AppearanceDefault(Color.Empty, Color.Empty, New Font(AppearanceObject.DefaultFont.FontFamily, 8))
        ''' <summary>
        ''' Holds the serial number and link items; it raises ItemClick, which OnLabelClick handles.
        ''' </summary>
        Private label As LabelInfo = New LabelInfo()
        ''' <summary>
        ''' Placeholder used when the constructor receives Nothing or the parameterless constructor
        ''' runs.
        ''' </summary>
        Private _info As ProductInfo = New ProductInfo("", GetType(AboutForm), ProductKind.Default)
        ''' <summary>
        ''' Both rectangles stay empty until CalcBounds sets them; the label rectangle's width of 0
        ''' is a placeholder that CreateLabel replaces.
        ''' </summary>
        Private versionBounds As Rectangle = Rectangle.Empty
        Private labelInfoBounds As Rectangle = Rectangle.Empty
        ''' <summary>
        ''' Both images are loaded lazily, on first read, and cached.
        ''' </summary>
        Private _logo As Image = Nothing
        Private _logoEx As Image = Nothing
        Private Const TrialVersion As String = "-- TRIAL VERSION --"
        Private Const CopyRightTemplate As String = "Copyright © 2000-{0} Example Software Inc." & ControlChars.CrLf & "ALL  RIGHTS  RESERVED."
        Private Const SerialNumberCaption As String = "Serial number: "
        Private Const VisitUsCaption As String = "Visit us online at: "
        Private Const Http As String = "www.vendor.example"
        Private Const KnowledgeBaseCaption As String = "Knowledge base: "
        Private Const HttpKb As String = "www.vendor.example/kb"
        Private Const SupportCenterCaption As String = ControlChars.CrLf & "If you have any questions regarding this product use, please feel free to visit our support center at: "
        Private Const HttpSC As String = "www.vendor.example/sc"
        Private Const Email As String = "support@vendor.example"
        ''' <summary>
        ''' Left margin for all text; CreateLabel also uses it as the label's right margin.
        ''' </summary>
        Protected Const HorzTextIndent As Integer = 12

        ''' <summary>
        ''' Overridden to change the  form's bounds
        ''' </summary>
        Protected Overridable Sub CalcBounds()
            ' Version text goes at (12,136), 171 by 20 pixels; the label starts at (12,229) and is
            ' 80 pixels tall, and its width is computed later from the client width.
            CalcBounds(New Rectangle(HorzTextIndent, 136, 171, 20), New Rectangle(HorzTextIndent, 229, 0, 80))
        End Sub
        ''' <summary>
        ''' Must run before CreateLabel, which reads labelInfoBounds, and before the first paint,
        ''' which reads versionBounds.
        ''' </summary>
        Protected Sub CalcBounds(verBounds As Rectangle, lbBounds As Rectangle)
            versionBounds = verBounds
            labelInfoBounds = lbBounds
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the <see cref="AboutForm"/> class with the specified product information.
        ''' </summary>
        ''' <param name="info">A <see cref="ProductInfo"/> object that holds the information to show on the about form.</param>
        Public Sub New(ByVal info As ProductInfo)
            ' A Nothing argument keeps the placeholder info rather than failing later.
            If info IsNot Nothing Then Me._info = info
            ' ResizeRedraw repaints the whole client area on resize; AllPaintingInWmPaint and
            ' double buffering avoid flicker, since OnPaint covers the area with the logo.
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
            SetStyle(ControlStyles.DoubleBuffer, True)

            InitializeComponent()
            ' The order matters: bounds first, then the client size from the logo, then the label,
            ' whose width depends on ClientSize.Width.
            CalcBounds()
            ClientSize = Logo.Size
            CreateLabel()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="AboutForm"/> class.
        ''' </summary>
        Public Sub New()
            ' This constructor skips CalcBounds and CreateLabel, so the form has no label and both
            ' layout rectangles stay empty.
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
            SetStyle(ControlStyles.DoubleBuffer, True)
            InitializeComponent()
        End Sub
        ''' <summary>
        ''' Overridden to support keyboard handling. Pressing "Esc" closes the about form
        ''' </summary>
        ''' <param name="e">A KeyEventArgs object, which contains the event data</param>
        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            ' Marking the key handled and closing still passes the event to the base, so KeyDown
            ' subscribers see Escape as well.
            If e.KeyData = Keys.Escape Then
                e.Handled = True
                Close()
            End If
            MyBase.OnKeyDown(e)
        End Sub
        ''' <summary>
        ''' Creates the copyright information
        ''' </summary>
        Protected Sub CreateLabel()
            ' Must run before the label font is read below so the label gets the DPI-adjusted
            ' font.
            CheckDPI(Nothing)
            Dim bounds As Rectangle = labelInfoBounds
            ' The label spans the client width minus both margins; with a 400-pixel logo and X =
            ' 12, the width is 400 - 12 - 12 = 376.
            bounds.Width = ClientSize.Width - bounds.X - HorzTextIndent
            label.Font = labelAppearance.Font
            label.BackColor = Color.Transparent
            label.Bounds = bounds
            label.Parent = Me
            AddHandler label.ItemClick, AddressOf OnLabelClick
            UpdateLabelText()
        End Sub
        Private Function GetLink(ByVal e As LabelInfoItemClickEventArgs) As String
            ' Matches an item's visible text against the constants to build a URL or mailto link;
            ' any other item, such as the serial number, gives Nothing.
            If e.InfoText.Text = Http Then Return "http://" + Http
            If e.InfoText.Text = HttpKb Then Return "http://" + HttpKb
            If e.InfoText.Text = Email Then Return "mailto:" + Email
            If e.InfoText.Text = HttpSC Then Return "http://" + HttpSC
            Return Nothing
        End Function
        Protected Property SerialMenu() As ContextMenu
            Get
                If _serialMenu Is Nothing Then
                    ' Built on first use with a single copy command.
                    _serialMenu = New ContextMenu(New MenuItem() {New MenuItem("Copy to clipboard", AddressOf OnMenuClick)})
                End If
                Return _serialMenu
            End Get
            Set(ByVal value As ContextMenu)
                ' Assigning any value disposes the current menu and clears the field, so the next
                ' read builds a new menu.
                If _serialMenu IsNot Nothing Then _serialMenu.Dispose()
                _serialMenu = Nothing
            End Set
        End Property
        Dim _serialMenu As ContextMenu
        Private Sub OnMenuClick(ByVal sender As Object, ByVal e As EventArgs)
            ' The trial placeholder is never copied; only a real serial is placed on the
            ' clipboard.
            If Serial <> TrialVersion Then
                Clipboard.SetDataObject(Serial)
            End If
        End Sub
        Private Sub OnLabelClick(ByVal sender As Object, ByVal e As LabelInfoItemClickEventArgs)
            Dim link As String = GetLink(e)
            If link Is Nothing Then
                ' A clicked item that is not a link opens the copy menu at the cursor, converted
                ' to form coordinates.
                SerialMenu.Show(Me, PointToClient(MousePosition))
                Return
            End If
            Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
            ' The "Open" verb hands the URL or mailto link to the shell, which opens it in the
            ' default browser or mail client.
            p.StartInfo.FileName = link
            p.StartInfo.Verb = "Open"
            p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            p.Start()
            ' Disposing releases only the Process object, not the program it started.
            p.Dispose()
        End Sub
        ''' <summary>
        ''' Overridden to prevent the form from being scaled
        ''' </summary>
        ''' <param name="x">The specified scale factor along the x axis</param>
        ''' <param name="y">The specified scale factor along the y axis</param>
        Protected Overrides Sub ScaleCore(ByVal x As Single, ByVal y As Single)
        End Sub
        Protected ReadOnly Property Info() As ProductInfo
            Get
                Return _info
            End Get
        End Property
        Private ReadOnly Property Logo() As Image
            Get
                If _logo Is Nothing Then
                    ' The image is looked up in the assembly of VersionType, so the logo must be
                    ' embedded in the same assembly as the type passed to Show.
                    _logo = ImageHelper.CreateImageFromResources(GetImageName(), Info.VersionType.Assembly)
                End If
                Return _logo
            End Get
        End Property
        Protected Overridable ReadOnly Property LogoEx() As Image
            Get
                ' The beta overlay is loaded from this form's own assembly, and only for beta
                ' versions.
                If Info IsNot Nothing AndAlso Info.IsBetaVersion AndAlso _logoEx Is Nothing Then
                    _logoEx = ImageHelper.CreateImageFromResources("rc.png", GetType(AboutForm).Assembly)
                End If
                Return _logoEx
            End Get
        End Property
        Protected Overridable ReadOnly Property LogoEx2() As Image
            Get
                ' The base form has no second overlay; AboutProducts supplies its trial badge
                ' here.
                Return Nothing
            End Get
        End Property
        Protected Function GetImageName() As String
            ' Empty image names give ".png"; Show never reaches this for those kinds because
            ' HasLogo rejects them.
            Return String.Format("{0}.png", GetImage(Info))
        End Function
        ''' <summary>
        ''' Texts are added in display order, and each link text must stay equal to a constant
        ''' matched in GetLink.
        ''' </summary>
        Protected Sub UpdateLabelText()
            label.Texts.Add(SerialNumberCaption)
            If IsTrial Then
                ' A trial placeholder is added as plain text; a real serial is added as a
                ' clickable item so the copy menu can be opened on it.
                label.Texts.Add(Serial)
            Else
                label.Texts.Add(Serial, True)
            End If
            label.Texts.Add(ControlChars.CrLf)
            label.Texts.Add("<BREAK>")
            label.Texts.Add(VisitUsCaption)
            ' Each link is added with linkColor and as a clickable item; its text must match
            ' GetLink's constants for a click to open it.
            label.Texts.Add(Http, linkColor, True)
            label.Texts.Add(ControlChars.CrLf)
            label.Texts.Add(KnowledgeBaseCaption)
            label.Texts.Add(HttpKb, linkColor, True)
            label.Texts.Add("<BREAK>")
            label.Texts.Add(SupportCenterCaption)
            label.Texts.Add(HttpSC, linkColor, True)
        End Sub

        ''' <summary>
        ''' Paints the form
        ''' </summary>
        ''' <param name="e">A PaintEventArgs object that contains the event data</param>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            ' Wraps the paint arguments for the text helpers below and is disposed at the end of
            ' painting.
            Dim cache As New GraphicsCache(e)
            ' Client size equals the logo size, so the logo is drawn without stretching.
            e.Graphics.DrawImage(Me.Logo, ClientRectangle)
            If LogoEx IsNot Nothing Then
                ' Overlays are drawn at their natural size from the top-left corner, after the
                ' logo so they appear on top of it.
                e.Graphics.DrawImage(Me.LogoEx, New Rectangle(Point.Empty, LogoEx.Size))
            End If
            If LogoEx2 IsNot Nothing Then
                e.Graphics.DrawImage(Me.LogoEx2, New Rectangle(Point.Empty, LogoEx2.Size))
            End If
            ' Text is drawn last so it sits above the images.
            DrawVersion(cache)
            DrawCopyRight(cache)
            cache.Dispose()
        End Sub
        Protected Sub DrawCopyRight(ByVal cache As GraphicsCache)
            Dim ap As New AppearanceObject(copyRightAppearance)
            ap.TextOptions.Assign(TextOptions.DefaultOptionsMultiLine)
            Dim ts As Size = ap.CalcTextSize(cache, CopyRight, 0).ToSize()
            ' One extra pixel in each direction keeps measured text from being clipped by
            ' rounding.
            ts.Width += 1
            ts.Height += 1
            ' The block sits 10 pixels above the bottom edge; with a client height of 300 and a
            ' measured height of 30, the height becomes 31 and the top becomes 300 - 41 = 259.
            Dim r As Rectangle = New Rectangle(HorzTextIndent, ClientSize.Height - (ts.Height + 10), ts.Width, ts.Height)
            ap.DrawString(cache, CopyRight, r)
        End Sub
        Protected Sub DrawVersion(ByVal cache As GraphicsCache)
            Dim ap As New AppearanceObject(versionAppearance)
            ' The version appearance aligns text to the far side, so the version is right-aligned
            ' within versionBounds.
            ap.DrawString(cache, Version, versionBounds)
        End Sub
        Protected ReadOnly Property Version() As String
            Get
                If Info.VersionType IsNot Nothing Then Return String.Format("version {0}", Info.VersionType.Assembly.GetName().Version.ToString())
                Return ""
            End Get
        End Property
        Protected ReadOnly Property IsTrial() As Boolean
            Get
                Return Serial = TrialVersion
            End Get
        End Property

        ''' <summary>
        ''' Gets the serial number of the installed version of the main product assembly
        ''' </summary>
        Protected Overridable ReadOnly Property Serial() As String
            Get
                ' Only a non-Default kind at the Registered stage looks up a serial; every other
                ' case, and an empty result, yields the trial placeholder.
                Dim sn As String = If(Info.Kind = ProductKind.Default OrElse Info.Stage <> ProductInfoStage.Registered, "", Utility.Get(Info.Kind, Info.Stage))
                If sn <> "" Then Return sn
                Return TrialVersion
            End Get
        End Property

        ''' <summary>
        ''' Gets the copyright information
        ''' </summary>
        Protected ReadOnly Property CopyRight() As String
            Get
                Return String.Format(CopyRightTemplate, DateTime.Now.Year.ToString())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Represents the 'Product and Services' dialog
    ''' </summary>
    Public Class AboutProducts
        Inherits AboutForm

        ''' <summary>
        ''' Invokes the InformationForm, but checks whether the static version form is needed, and if so, displays it
        ''' </summary>
        Public Shared Sub ShowStatic()
            ' Returns without showing anything unless Utility allows the static dialog.
            If Not AllowStaticAbout Then Return
            Show()
        End Sub

        ''' <summary>
        ''' Invokes the InformationForm 
        ''' </summary>
        Public Shared Sub Show()
            ' Must run before the form is built because LogoEx reads the Shared versionFile when
            ' painting.
            CalcVersion()
            Dim frm As AboutForm = New AboutProducts(CreateProductInfo())
            frm.ShowDialog()
            frm.Dispose()
        End Sub
        Protected Shared ReadOnly Property AllowStaticAbout() As Boolean
            Get
                If Utility.GetAllowStaticAbout() Then Return True
                Return False
            End Get
        End Property
        Protected Shared Function CreateProductInfo() As ProductInfo
            ' The logo comes from ImageCollection's assembly under the DXperienceEnt entry,
            ' "Images.DXPerience.png".
            Return New ProductInfo("", GetType(ImageCollection), ProductKind.DXperienceEnt, ProductInfoStage.Registered)
        End Function

        Protected Overrides Sub CalcBounds()
            ' The version is placed at (140,36) and the label moves down to y = 329, below the
            ' product group.
            CalcBounds(New Rectangle(140, 36, 200, 20), New Rectangle(HorzTextIndent, 329, 0, 80))
        End Sub
        Protected Shared Sub CalcVersion()
            ' Reset first so that any kind other than Pro or Enterprise leaves no edition badge.
            versionFile = String.Empty
            Dim ver As ProductKind = GetVersion()
            Select Case ver
                Case ProductKind.DXperiencePro
                    versionFile = "professional.png"
                Case ProductKind.DXperienceEnt
                    versionFile = "enterprise.png"
            End Select
        End Sub
        Protected Overrides ReadOnly Property LogoEx() As Image
            Get
                ' This reads the subclass's own _logoEx field, which is separate from the base
                ' field of the same name; the badge loads once and only when an edition was found.
                If _logoEx Is Nothing AndAlso Not versionFile = String.Empty Then
                    _logoEx = ImageHelper.CreateImageFromResources("Images." + versionFile, GetType(AboutForm).Assembly)
                End If
                Return _logoEx
            End Get
        End Property
        Protected Overrides ReadOnly Property LogoEx2() As Image
            Get
                ' The trial badge loads only when Serial equals the trial placeholder.
                If _logoEx2 Is Nothing AndAlso IsTrial Then
                    _logoEx2 = ImageHelper.CreateImageFromResources("Images.trial.png", GetType(AboutForm).Assembly)
                End If
                Return _logoEx2
            End Get
        End Property
        Public Sub New(ByVal info As ProductInfo)
            ' The base constructor has already run the overridden CalcBounds and CreateLabel, so
            ' the client size is final before the group is added.
            MyBase.New(info)

            CreateDescription()
            ' KeyPreview lets the form's OnKeyDown see Escape even while a child control such as
            ' the list box has focus.
            Me.KeyPreview = True
        End Sub
        Protected Overridable Sub CreateDescription()
            ' Trial users get no product group.
            If IsTrial Then Return
            CreateGroup()
        End Sub
        Protected Overrides ReadOnly Property Serial() As String
            Get
                Dim info As DevExpress.Internal.UserData = DevExpress.Utils.Utility.GetInfo()
                ' When user data exists, the serial is read for the Default kind; otherwise the
                ' base lookup for DXperienceEnt at its stage is used.
                If info IsNot Nothing Then Return DevExpress.Utils.Utility.Get(ProductKind.Default, Me.Info.Stage)
                Return MyBase.Serial
            End Get
        End Property
        Private Shared Function GetVersion() As ProductKind
            Dim res As ProductKind = ProductKind.Default
            res = DevExpress.Utils.Utility.GetDXperienceKind()
            Return res
        End Function
        Protected Function GetTrialText() As String
            Dim res As String = String.Empty
            res = DevExpress.Utils.Utility.GetTrialText()
            Return res
        End Function
        Protected Function GetRegisteredText() As String
            Dim res As String = String.Empty
            res = DevExpress.Utils.Utility.GetRegisteredText()
            Return res
        End Function
        Private Sub CreateGroup()
            Dim groupControl As DevExpress.XtraEditors.GroupControl = New DevExpress.XtraEditors.GroupControl()
            groupControl.Location = New Point(12, 80)
            ' The group has 12-pixel side margins and spans y 80 to 315, which ends above the
            ' label at 329.
            groupControl.Size = New Size(ClientRectangle.Width - 24, 235)
            groupControl.LookAndFeel.UseDefaultLookAndFeel = False
            groupControl.LookAndFeel.SetSkinStyle("iMaginary")
            groupControl.Text = "Products:"
            groupControl.DockPadding.All = 0
            Dim text As String = String.Empty
            Dim t As String = GetRegisteredText()
            ' For registered text "A", the line break, "B", and trial text "C", the result is the
            ' REGISTERED header, the lines A and B, then the EVALUATION header and the line C,
            ' each on its own line.
            If t <> String.Empty Then text = text + " --- REGISTERED: ---" + ControlChars.CrLf + t
            t = GetTrialText()
            If t <> String.Empty Then
                If text <> String.Empty Then
                    text += ControlChars.CrLf
                End If
                text = text + " --- EVALUATION: ---" + ControlChars.CrLf + t
            End If
            CreateProductList(text, groupControl)
            groupControl.Parent = Me
        End Sub
        Protected Sub CreateProductList(ByVal text As String, ByVal parent As Control)
            ' With no text, no list box is added and the group is left empty.
            If text = String.Empty Then Return
            Dim listBox As ListBox = New ListBox()
            ' Removing line feeds and then splitting on carriage returns turns both CRLF and a
            ' lone CR into line breaks; empty pieces, such as those from repeated breaks, are
            ' skipped.
            text = text.Replace(ControlChars.Lf, "")
            Dim parts() As String = text.Split(ControlChars.Cr)
            Dim s As String
            For Each s In parts
                If s = String.Empty Then Continue For
                listBox.Items.Add(s)
            Next s
            ' The list fills the group with no border and no selection, so it works as static,
            ' scrollable text.
            listBox.IntegralHeight = False
            listBox.BorderStyle = BorderStyle.None
            listBox.Dock = DockStyle.Fill
            listBox.SelectionMode = SelectionMode.None
            listBox.Parent = parent
        End Sub
        ''' <summary>
        ''' Shared by all instances and set only by CalcVersion.
        ''' </summary>
        Private Shared versionFile As String = String.Empty
        Private _logoEx As Image = Nothing
        Private _logoEx2 As Image = Nothing
    End Class
End Namespace
