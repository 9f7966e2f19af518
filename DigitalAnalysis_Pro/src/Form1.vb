''' <summary>
''' Technical support: the contacts that the program's error messages give.
''' </summary>
Public Class Form1

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Me.Close()
    End Sub
End Class
