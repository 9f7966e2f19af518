' Stand-in for the PureComponents.NicePanel panel, written from the program's designers and
' StockFrm's code: a Panel that paints a header strip with HeaderText (and a footer strip with
' FooterText where FooterVisible) in its style's colours and font, and its body in the container
' style's back colour. Collapse, maximize, context-menu buttons and dragging are not offered; those
' settings are only kept.
Imports System.Drawing.Drawing2D

Namespace PureComponents.NicePanel

    ''' <summary>
    ''' Keeps one PanelStyle and handles its Changed event, unhooking the previous style when Style
    ''' is replaced, so that any painted change to the body, header or footer style reaches Repaint.
    ''' Repaint invalidates directly on the panel's thread and goes through BeginInvoke from any
    ''' other thread. It does nothing until the window handle exists. DisplayRectangle takes away
    ''' the header and footer heights. Each height is the larger of the strip font's height plus 4
    ''' and 14 plus 4 for each PanelHeaderSize step, so Standard (2) gives at least 22. FlashHeader
    ''' sets six ticks of a 300 ms timer, and the header takes its flash colours at counts 6, 4 and
    ''' 2, which makes three flashes.
    ''' </summary>
    Public Class NicePanel
        Inherits Panel

        Private _style As PanelStyle
        Private _headerText As String = ""
        Private _footerText As String = ""
        Private _headerVisible As Boolean = True
        Private _footerVisible As Boolean = True
        Private WithEvents flashTimer As New System.Windows.Forms.Timer With {.Interval = 300}
        Private flashTicks As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            Style = New PanelStyle
        End Sub

        Public Property CollapseButton As Boolean = True
        Public Property ContextMenuButton As Boolean = True
        Public Property MaximizeButton As Boolean
        Public Property MinimizeButton As Boolean
        Public Property IsExpanded As Boolean = True
        Public Property OriginalHeight As Integer
        Public Property OriginalFooterVisible As Boolean = True
        Public Property MouseMoveTarget As MouseMoveTarget
        Public Property ContainerImage As New ContainerImage
        Public Property HeaderImage As New HeaderImage
        Public Property FooterImage As New HeaderImage

        Public Property Style As PanelStyle
            Get
                Return _style
            End Get
            Set(ByVal value As PanelStyle)
                If _style IsNot Nothing Then RemoveHandler _style.Changed, AddressOf StyleChanged
                _style = value
                AddHandler _style.Changed, AddressOf StyleChanged
                PerformLayout()
                Repaint()
            End Set
        End Property

        ''' <summary>The header's text. May be set from any thread.</summary>
        Public Property HeaderText As String
            Get
                Return _headerText
            End Get
            Set(ByVal value As String)
                _headerText = value
                Repaint()
            End Set
        End Property

        Public Property FooterText As String
            Get
                Return _footerText
            End Get
            Set(ByVal value As String)
                _footerText = value
                Repaint()
            End Set
        End Property

        Public Property HeaderVisible As Boolean
            Get
                Return _headerVisible
            End Get
            Set(ByVal value As Boolean)
                _headerVisible = value
                PerformLayout()
                Repaint()
            End Set
        End Property

        Public Property FooterVisible As Boolean
            Get
                Return _footerVisible
            End Get
            Set(ByVal value As Boolean)
                _footerVisible = value
                PerformLayout()
                Repaint()
            End Set
        End Property

        ''' <summary>Shows the header in its flash colours three times.</summary>
        Public Sub FlashHeader()
            flashTicks = 6
            flashTimer.Start()
            Repaint()
        End Sub

        Private Sub flashTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles flashTimer.Tick
            flashTicks -= 1
            If flashTicks <= 0 Then flashTimer.Stop()
            Invalidate()
        End Sub

        ''' <summary>The area between header and footer, where docked children go.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                If _style Is Nothing Then Return r
                Dim top As Integer = HeaderHeight()
                Dim bottom As Integer = FooterHeight()
                Return New Rectangle(r.X, r.Y + top, r.Width, Math.Max(0, r.Height - top - bottom))
            End Get
        End Property

        Private Function HeaderHeight() As Integer
            If Not _headerVisible Then Return 0
            Return StripHeight(_style.HeaderStyle)
        End Function

        Private Function FooterHeight() As Integer
            If Not _footerVisible Then Return 0
            Return StripHeight(_style.FooterStyle)
        End Function

        Private Function StripHeight(ByVal s As PanelHeaderStyle) As Integer
            Return Math.Max(If(s.Font, Font).Height + 4, 14 + 4 * CInt(s.Size))
        End Function

        Private Sub StyleChanged(ByVal sender As Object, ByVal e As EventArgs)
            Repaint()
        End Sub

        ''' <summary>Repaints on the panel's own thread; before its window exists, paint comes later anyway.</summary>
        Private Sub Repaint()
            If Not IsHandleCreated Then Return
            If InvokeRequired Then
                Try
                    BeginInvoke(New MethodInvoker(AddressOf Invalidate))
                Catch ex As InvalidOperationException
                    ' The window went away meanwhile: nothing left to paint.
                End Try
            Else
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim body As ContainerStyle = _style.ContainerStyle
            Using b As New SolidBrush(body.BackColor)
                g.FillRectangle(b, ClientRectangle)
            End Using
            Dim top As Integer = HeaderHeight()
            Dim bottom As Integer = FooterHeight()
            If top > 0 Then PaintStrip(g, New Rectangle(0, 0, Width, top), _style.HeaderStyle, _headerText, flashTicks Mod 2 = 0 AndAlso flashTicks > 0)
            If bottom > 0 Then PaintStrip(g, New Rectangle(0, Height - bottom, Width, bottom), _style.FooterStyle, _footerText, False)
            If body.BorderStyle <> Global.PureComponents.NicePanel.BorderStyle.None Then
                Using p As New Pen(body.BorderColor)
                    g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

        Private Sub PaintStrip(ByVal g As Graphics, ByVal r As Rectangle, ByVal s As PanelHeaderStyle, ByVal text As String, ByVal flash As Boolean)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim back As Color = If(flash, s.FlashBackColor, s.BackColor)
            Dim fade As Color = If(flash, s.FlashFadeColor, s.FadeColor)
            Dim brush As Brush
            If s.FillStyle = FillStyle.Solid Then
                brush = New SolidBrush(back)
            ElseIf s.FillStyle = FillStyle.GradientHorizontal Then
                brush = New LinearGradientBrush(r, back, fade, LinearGradientMode.Horizontal)
            Else
                brush = New LinearGradientBrush(r, back, fade, LinearGradientMode.Vertical)
            End If
            g.FillRectangle(brush, r)
            brush.Dispose()
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            Select Case s.TextAlign
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    flags = flags Or TextFormatFlags.HorizontalCenter
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    flags = flags Or TextFormatFlags.Right
            End Select
            If RightToLeft = System.Windows.Forms.RightToLeft.Yes Then flags = flags Or TextFormatFlags.RightToLeft
            r.Inflate(-4, 0)
            TextRenderer.DrawText(g, text, If(s.Font, Font), r, If(flash, s.FlashForeColor, s.ForeColor), flags)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then flashTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
