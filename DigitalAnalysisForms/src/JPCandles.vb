''' <summary>
''' Each new instance sets itself up by calling InitializeComponent in its constructor.
''' </summary>
Public Class JPCandles

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
