Partial Public Class StockFrm

    Inherits System.Windows.Forms.Form


End Class
