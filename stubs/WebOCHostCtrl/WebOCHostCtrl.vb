' Stand-in for the Reports.WebOCHostCtrl browser control, written from its one caller, RegOrder.
' A browser is a renderer and is not rebuilt here: Navigate shows the address it was sent to.
Namespace Reports

    Public Class WebOCHostCtrl
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            BackColor = SystemColors.Window
        End Sub

        ''' <summary>Whether the browser's own context menu is offered (kept only).</summary>
        Public Property BrowserContextMenu As Boolean = True

        ''' <summary>Shows the page address in place of the page.</summary>
        Public Sub Navigate(ByVal url As String)
            Text = url
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class
End Namespace
