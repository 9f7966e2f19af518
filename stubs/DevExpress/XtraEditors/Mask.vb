' Stand-in for the DevExpress editor mask settings that the program's designers set. The
' program uses no mask (MaskType.None), so the settings are only kept.
Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
    End Enum

    Public Enum AutoCompleteType
        None
    End Enum

    ''' <summary>An editor's mask settings.</summary>
    Public Class MaskProperties
        Public Property AutoComplete As AutoCompleteType
        Public Property MaskType As MaskType
        Public Property PlaceHolder As Char = "_"c
    End Class
End Namespace
