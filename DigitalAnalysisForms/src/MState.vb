''' <summary>
''' Fed by DataFormat.GetMState: the first five states from the last close, the 1-suffixed ones from the live prices.
''' </summary>
Public Class MState

End Class
