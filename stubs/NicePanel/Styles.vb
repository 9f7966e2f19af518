' Stand-in for the PureComponents.NicePanel style and image types and enums, written from the
' designers that set them. The styles hold the colours and fonts a NicePanel paints with and tell
' it when a painted value changes; the other members are only kept.
Namespace PureComponents.NicePanel

    ''' <summary>
    ''' In PanelHeaderStyle and ContainerStyle, only the setters of the values that NicePanel paints
    ''' with raise Changed; the flash colours and the other auto-properties raise nothing, so
    ''' setting them does not repaint. PanelStyle handles Changed on each of its three parts, moving
    ''' its handler when a part is replaced, and raises its own Changed both for each part change
    ''' and for each replacement. Its constructor assigns all three parts, so a new PanelStyle has
    ''' none that is Nothing. A header FillStyle other than Solid and GradientHorizontal is painted
    ''' as a vertical gradient, and the container's FillStyle is not painted at all.
    ''' </summary>
    Public Enum BorderStyle
        None
        Line2
        Solid
        Sunken
        ThreeD
    End Enum

    Public Enum CaptionAlign
        Normal
        Near
        Center
        Left
        Shifted
    End Enum

    Public Enum ContainerImageSize
        Original
        Small
        Normal
        Large
    End Enum

    Public Enum FillStyle
        Solid
        SolidFade
        Gradient
        GradientHorizontal
        GradientVertical
        Linear
        Reflective
        Textured
        Granite
        HorizontalFading
        VerticalFading
        HorizontalFadeOutIn
        BackwardDiagonal
        ForwardDiagonal
        DiagonalBackward
        DiagonalForward
        CenterToForwardDiagonal
    End Enum

    Public Enum ImageClipArt
        None
        Accounting2
        Administrative_tools_Green
        Applications
        ArrowRight_Blue_LargeLeft
        Delete_Shop
        OutlookToday5
        PcWorks
        QuestionBalloon
        SchoolZone
        SquareBullet
        VirtualProfessional
        Warning
        Wave
    End Enum

    Public Enum MouseMoveTarget
        [Default]
        Panel
        Container
        HeaderOrBorder
        TitlePanel
        [Parent]
        Form
        ParentForm
        ContainingForm
    End Enum

    Public Enum PanelHeaderSize
        Smaller
        Small
        Standard
        Medium
        Large
        TopPlus
    End Enum

    Public Enum Shape
        Rectangle
        Rounded
        RoundedCorners
        RoundedEdges
        Classic
    End Enum

    ''' <summary>An image in a header or footer (library clip-art is not drawn here).</summary>
    Public Class HeaderImage
        Public Property ClipArt As ImageClipArt
        Public Property Image As Image
    End Class

    ''' <summary>An image in the panel's body (library clip-art is not drawn here).</summary>
    Public Class ContainerImage
        Public Property Alignment As ContentAlignment
        Public Property ClipArt As ImageClipArt
        Public Property Image As Image
        Public Property Size As ContainerImageSize
        Public Property Transparency As Integer
    End Class

    ''' <summary>How a header or footer strip is painted.</summary>
    Public Class PanelHeaderStyle
        Private _backColor As Color = SystemColors.ActiveCaption
        Private _fadeColor As Color = SystemColors.GradientActiveCaption
        Private _fillStyle As FillStyle = FillStyle.GradientVertical
        Private _font As Font
        Private _foreColor As Color = SystemColors.ActiveCaptionText
        Private _size As PanelHeaderSize = PanelHeaderSize.Standard
        Private _textAlign As ContentAlignment = ContentAlignment.MiddleLeft

        ''' <summary>Raised when a painted value changes.</summary>
        Public Event Changed As EventHandler

        Public Property ButtonColor As Color
        Public Property FlashBackColor As Color = Color.Orange
        Public Property FlashFadeColor As Color = Color.Moccasin
        Public Property FlashForeColor As Color = Color.White

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FadeColor As Color
            Get
                Return _fadeColor
            End Get
            Set(ByVal value As Color)
                _fadeColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(ByVal value As FillStyle)
                _fillStyle = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Nothing: the panel's own font.</summary>
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Size As PanelHeaderSize
            Get
                Return _size
            End Get
            Set(ByVal value As PanelHeaderSize)
                _size = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property TextAlign As ContentAlignment
            Get
                Return _textAlign
            End Get
            Set(ByVal value As ContentAlignment)
                _textAlign = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>How the panel's body is painted.</summary>
    Public Class ContainerStyle
        Private _backColor As Color = SystemColors.Control
        Private _borderColor As Color = SystemColors.ControlDark
        Private _borderStyle As BorderStyle = BorderStyle.Solid

        ''' <summary>Raised when a painted value changes.</summary>
        Public Event Changed As EventHandler

        Public Property BaseColor As Color
        Public Property CaptionAlign As CaptionAlign
        Public Property FadeColor As Color
        Public Property FillStyle As FillStyle
        Public Property FlashItemBackColor As Color
        Public Property FocusItemBackColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Shape As Shape

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As BorderStyle)
                _borderStyle = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>The styles of a panel's body, header and footer.</summary>
    Public Class PanelStyle
        Private _containerStyle As ContainerStyle
        Private _headerStyle As PanelHeaderStyle
        Private _footerStyle As PanelHeaderStyle

        ''' <summary>Raised when one of the styles is replaced or changes a painted value.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            ContainerStyle = New ContainerStyle
            HeaderStyle = New PanelHeaderStyle
            FooterStyle = New PanelHeaderStyle
        End Sub

        Public Property ContainerStyle As ContainerStyle
            Get
                Return _containerStyle
            End Get
            Set(ByVal value As ContainerStyle)
                If _containerStyle IsNot Nothing Then RemoveHandler _containerStyle.Changed, AddressOf PartChanged
                _containerStyle = value
                AddHandler _containerStyle.Changed, AddressOf PartChanged
                PartChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property HeaderStyle As PanelHeaderStyle
            Get
                Return _headerStyle
            End Get
            Set(ByVal value As PanelHeaderStyle)
                If _headerStyle IsNot Nothing Then RemoveHandler _headerStyle.Changed, AddressOf PartChanged
                _headerStyle = value
                AddHandler _headerStyle.Changed, AddressOf PartChanged
                PartChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FooterStyle As PanelHeaderStyle
            Get
                Return _footerStyle
            End Get
            Set(ByVal value As PanelHeaderStyle)
                If _footerStyle IsNot Nothing Then RemoveHandler _footerStyle.Changed, AddressOf PartChanged
                _footerStyle = value
                AddHandler _footerStyle.Changed, AddressOf PartChanged
                PartChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub PartChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
