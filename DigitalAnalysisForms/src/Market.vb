''' <summary>
''' Fed by DataFormat.MarketMonitoring.
''' </summary>
Public Class Market

End Class
