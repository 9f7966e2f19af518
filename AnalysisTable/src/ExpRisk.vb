''' <summary>
''' Fed by DataFormat.ExpectedOperationsForRisk.
''' </summary>
Public Class ExpRisk

End Class
