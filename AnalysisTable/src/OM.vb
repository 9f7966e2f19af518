''' <summary>
''' Fed by DataFormat.GetOM.
''' </summary>
Public Class OM

End Class
