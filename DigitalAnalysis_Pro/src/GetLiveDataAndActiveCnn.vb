''' <summary>
''' Fetches the live prices (1.txt) once at load, with the same code that StockFrm's timer runs.
''' </summary>
Public Class GetLiveDataAndActiveCnn
    Public Shared Sub GetLiveData()
        StockFrm.GetLiveData()
    End Sub
End Class
