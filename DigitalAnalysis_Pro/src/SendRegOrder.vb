''' <summary>
''' On load, creates a new RegOrder, clears P_RegOrder and makes the RegOrder its only child, docked
''' to fill it; the exit button's End statement stops the whole application at once, not just this
''' form.
''' </summary>
Public Class SendRegOrder

    Private Sub SendRegOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim UserRegOrder As RegOrder
        UserRegOrder = New RegOrder
        P_RegOrder.Controls.Clear()
        P_RegOrder.Controls.Add(UserRegOrder)
        UserRegOrder.Dock = DockStyle.Fill

    End Sub

    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click

        End

    End Sub


End Class
