''' <summary>
''' Fed by DataFormat.VolAnalysis.
''' </summary>
Public Class VolAnalysis

End Class
