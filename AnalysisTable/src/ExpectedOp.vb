''' <summary>
''' Fed by DataFormat.ExpectedOperations; l1 to l3 show the market trend that the caller sets.
''' </summary>
Public Class ExpectedOp

End Class
