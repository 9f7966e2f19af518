''' <summary>
''' Clicking Next_3 closes this instance through Me.Close; nothing else is handled.
''' </summary>
Public Class BankInfo

    Private Sub Next_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_3.Click
        Me.Close()
    End Sub
End Class
