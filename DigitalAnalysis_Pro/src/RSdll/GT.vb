Namespace RSdll

    ''' <summary>
    ''' Fed by DataFormat.GetTASI; one row per index.
    ''' </summary>
    Public Class GT

    End Class

End Namespace
