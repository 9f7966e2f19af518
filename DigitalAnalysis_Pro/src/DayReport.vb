''' <summary>
''' A plain Windows form with no members, embedded by StockFrm in its panel as view 50.
''' </summary>
Public Class DayReport
    Inherits System.Windows.Forms.Form
End Class
