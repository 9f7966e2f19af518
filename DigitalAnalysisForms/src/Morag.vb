''' <summary>
''' Fed by DataFormat.GetMgain; shown inside Digital.
''' </summary>
Public Class Morag

End Class
