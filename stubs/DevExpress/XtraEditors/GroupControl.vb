' Stand-in for the DevExpress group box that the About dialog of DevExpress/src builds for a registered product
' list: a panel with a border and its Text as a header above its children.
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors

    Public Class GroupControl
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        ''' <summary>The area under the header, where children are placed.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                Dim header As Integer = Font.Height + 4
                Return New Rectangle(r.X + 1, r.Y + header, Math.Max(0, r.Width - 2), Math.Max(0, r.Height - header - 1))
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim header As Integer = Font.Height + 4
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, header - 1, Width - 1, header - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 2), ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class
End Namespace
