Namespace RSdll

    ''' <summary>
    ''' Fed by DataFormat.NewExpMogh.
    ''' </summary>
    Public Class ExpMogh

    End Class

End Namespace
