' Stand-in for the DevExpress Windows XP theme painter that the XtraForm of DevExpress/src calls. Window themes
' (uxtheme) are Windows only; under Mono and X11 a window has no theme to reset or disable.
Namespace DevExpress.Utils.WXPaint

    Public Class WXPPainter
        Public Shared ReadOnly Property [Default] As New WXPPainter

        ''' <summary>Gives the control its theme back: it has none here.</summary>
        Public Sub ResetWindowTheme(ByVal control As Control)
        End Sub

        ''' <summary>Takes the theme from the control: it has none here.</summary>
        Public Sub DisableWindowTheme(ByVal control As Control)
        End Sub
    End Class
End Namespace
