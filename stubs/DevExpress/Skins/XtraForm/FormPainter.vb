' Stand-in for the DevExpress skin painter of a form's title bar and border, which the XtraForm of DevExpress/src
' creates only while a skin is active. No skin exists here: the painter leaves every message and
' all painting to the form.
Namespace DevExpress.Skins.XtraForm

    ''' <summary>The form's own message processing, for the painter to call.</summary>
    Public Delegate Sub WndProcMethod(ByRef msg As Message)

    Public Class FormPainter
        Implements IDisposable

        Private _form As Form

        ''' <summary>Raised to have the form process a message in its default way.</summary>
        Public Event BaseWndProc As WndProcMethod

        Public Sub New(ByVal form As Form, ByVal lookAndFeel As LookAndFeel.UserLookAndFeel)
            _form = form
        End Sub

        ''' <summary>True when the painter handled msg itself: never, without a skin.</summary>
        Public Overridable Function DoWndProc(ByRef msg As Message) As Boolean
            Return False
        End Function

        Public Overridable ReadOnly Property RequirePaint As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overridable ReadOnly Property RequirePaintBackground As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overridable Sub Draw(ByVal e As PaintEventArgs)
        End Sub

        Public Overridable Sub DrawBackground(ByVal e As PaintEventArgs)
        End Sub

        Public Overridable Sub ResetDefaultAppearance()
        End Sub

        ''' <summary>Repaints the form's frame.</summary>
        Public Sub ForceFrameChanged()
            If _form IsNot Nothing Then ForceFrameChanged(_form)
        End Sub

        ''' <summary>Repaints form's frame; the X11 frame is the window manager's, so the form is redrawn.</summary>
        Public Shared Sub ForceFrameChanged(ByVal form As Form)
            If form.IsHandleCreated Then form.Invalidate(True)
        End Sub

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            _form = Nothing
        End Sub
    End Class
End Namespace
