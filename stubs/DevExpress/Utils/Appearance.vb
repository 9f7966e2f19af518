' Stand-in for the DevExpress appearance types (AppearanceObject and its options), shared by the
' grid stand-in and the library parts that DevExpress/src calls. Only the members that callers use.
Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    ''' <summary>Text layout of an appearance.</summary>
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap

        Public Shared ReadOnly Property DefaultOptionsMultiLine As TextOptions
            Get
                Return New TextOptions With {.WordWrap = WordWrap.Wrap}
            End Get
        End Property

        Public Sub Assign(ByVal source As TextOptions)
            HAlignment = source.HAlignment
            VAlignment = source.VAlignment
            WordWrap = source.WordWrap
        End Sub
    End Class

    ''' <summary>Which of an appearance's values are in use.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Fixed default values that an appearance starts from.</summary>
    Public Class AppearanceDefault
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property Font As Font

        Public Sub New(ByVal foreColor As Color, ByVal backColor As Color)
            Me.New(foreColor, backColor, HorzAlignment.Default, VertAlignment.Default, Nothing)
        End Sub

        Public Sub New(ByVal foreColor As Color, ByVal backColor As Color, ByVal font As Font)
            Me.New(foreColor, backColor, HorzAlignment.Default, VertAlignment.Default, font)
        End Sub

        Public Sub New(ByVal foreColor As Color, ByVal backColor As Color, ByVal hAlignment As HorzAlignment, ByVal vAlignment As VertAlignment, ByVal font As Font)
            Me.ForeColor = foreColor
            Me.BackColor = backColor
            Me.HAlignment = hAlignment
            Me.VAlignment = vAlignment
            Me.Font = font
        End Sub
    End Class

    ''' <summary>Colours, font and text layout of one part of a control. Color.Empty means "not set".</summary>
    Public Class AppearanceObject
        Private _backColor, _backColor2, _borderColor, _foreColor As Color
        Private _font As Font

        ''' <summary>Raised when a value changes, so the owner can repaint.</summary>
        Public Event Changed As EventHandler

        Public Shared ReadOnly Property DefaultFont As Font
            Get
                Return SystemFonts.DefaultFont
            End Get
        End Property

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property GradientMode As Drawing2D.LinearGradientMode

        Public Sub New()
        End Sub

        Public Sub New(ByVal defaults As AppearanceDefault)
            _foreColor = defaults.ForeColor
            _backColor = defaults.BackColor
            _font = defaults.Font
            TextOptions.HAlignment = defaults.HAlignment
            TextOptions.VAlignment = defaults.VAlignment
        End Sub

        ''' <summary>
        ''' Setting BackColor leaves Options.UseBackColor as it was in this stub, unlike DevExpress,
        ''' where setting BackColor also turns that option on. The BorderColor and ForeColor setters
        ''' below likewise leave Options untouched.
        ''' </summary>
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                OnChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(ByVal value As Color)
                _backColor2 = value
                OnChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                OnChanged()
            End Set
        End Property

        ''' <summary>Never Nothing: falls back to the default font.</summary>
        Public Property Font As Font
            Get
                If _font Is Nothing Then Return DefaultFont
                Return _font
            End Get
            Set(ByVal value As Font)
                ' Setting Font leaves Options.UseFont as it was in this stub, unlike DevExpress,
                ' where setting Font also turns that option on.
                _font = value
                OnChanged()
            End Set
        End Property

        ''' <summary>True when any value has been set (designer hook).</summary>
        Public Function ShouldSerialize() As Boolean
            Return Not (_backColor.IsEmpty AndAlso _backColor2.IsEmpty AndAlso _borderColor.IsEmpty AndAlso _foreColor.IsEmpty AndAlso _font Is Nothing)
        End Function

        Public Sub Reset()
            _backColor = Color.Empty
            _backColor2 = Color.Empty
            _borderColor = Color.Empty
            _foreColor = Color.Empty
            _font = Nothing
            OnChanged()
        End Sub

        ''' <summary>Size of text in this font and text layout; width 0 means no width limit.</summary>
        Public Function CalcTextSize(ByVal cache As Drawing.GraphicsCache, ByVal text As String, ByVal width As Integer) As SizeF
            Using format As StringFormat = CreateStringFormat()
                If width > 0 Then Return cache.Graphics.MeasureString(text, Font, width, format)
                Return cache.Graphics.MeasureString(text, Font, PointF.Empty, format)
            End Using
        End Function

        ''' <summary>Draws text in bounds with this font, fore colour and text layout.</summary>
        Public Sub DrawString(ByVal cache As Drawing.GraphicsCache, ByVal text As String, ByVal bounds As Rectangle)
            If String.IsNullOrEmpty(text) Then Return
            Using format As StringFormat = CreateStringFormat()
                cache.Graphics.DrawString(text, Font, cache.GetSolidBrush(If(_foreColor.IsEmpty, SystemColors.ControlText, _foreColor)), bounds, format)
            End Using
        End Sub

        Private Function CreateStringFormat() As StringFormat
            Dim format As New StringFormat
            If TextOptions.WordWrap = WordWrap.NoWrap Then format.FormatFlags = StringFormatFlags.NoWrap
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Center : format.Alignment = StringAlignment.Center
                Case HorzAlignment.Far : format.Alignment = StringAlignment.Far
            End Select
            Select Case TextOptions.VAlignment
                Case VertAlignment.Center : format.LineAlignment = StringAlignment.Center
                Case VertAlignment.Bottom : format.LineAlignment = StringAlignment.Far
            End Select
            Return format
        End Function

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
