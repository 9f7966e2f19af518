Namespace RSdll

    ''' <summary>
    ''' Bound to PriceData.RSTable; the caller reaches it late-bound, so RS_Grid stays Public.
    ''' </summary>
    Public Class RS

    End Class

End Namespace
