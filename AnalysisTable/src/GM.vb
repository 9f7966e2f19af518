''' <summary>
''' Fed by DataFormat.GetGMM.
''' </summary>
Public Class GM

End Class
