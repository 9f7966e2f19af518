Namespace RSdll

    ''' <summary>
    ''' Fed by DataFormat.GTable.
    ''' </summary>
    Public Class GTable1

    End Class

End Namespace
