Namespace RSdll

    ''' <summary>
    ''' Fed by DataFormat.GetRS_F_D_E: a to d above the range, e its edge, f to i below it.
    ''' </summary>
    Public Class RS_F_D_E

    End Class

End Namespace
