Imports System.Data.SqlClient

''' <summary>
''' Reports whether the database server can be reached by opening and then closing one connection
''' built from Client's connection string.
''' </summary>
Public Class CheckConnection
    Public Function IsConnected() As Boolean
        Dim Cnn As New SqlClient.SqlConnection(Client.ConnectionString)
        Try
            Cnn.Open()
            Cnn.Close()
            Return True
        Catch ex As Exception
            ' Any exception while opening, whatever its cause, gives False.
            Return False
        End Try
    End Function
End Class
