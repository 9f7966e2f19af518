' Stand-in for the DevExpress editor button types that the program's designers create
' (EditorButton and the enums of XtraEditors.Controls). Only the members that callers use.
Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    ''' <summary>Whether the user may type into an editor's text box.</summary>
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
    End Enum

    ''' <summary>A button at the side of an editor.</summary>
    Public Class EditorButton
        Private ReadOnly kind As ButtonPredefines

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.kind = kind
        End Sub
    End Class
End Namespace
