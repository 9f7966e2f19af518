''' <summary>
''' Fed by DataFormat.GetAvrM, then GetLivePrToAvrM; C_Type and C_Sh, which the filter reads, are hidden.
''' </summary>
Public Class AvrM

End Class
