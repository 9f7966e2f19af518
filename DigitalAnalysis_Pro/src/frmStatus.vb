''' <summary>
''' The "please wait" window shown while a long task runs: a message (Label1) and a progress bar
''' (P1, hidden unless the task shows it).
''' </summary>
Public Class frmStatus

    ''' <summary>Shows the window with message in Label1.</summary>
    Public Overloads Sub Show(ByVal message As String)
        Label1.Text = message
        Show()
        Refresh()
    End Sub

End Class
