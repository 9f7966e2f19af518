''' <summary>
''' On load, shows a waiting status window, points the embedded web control at the registration
''' page, then closes that window.
''' </summary>
Public Class RegOrder

    Private Sub RegOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ofrm As New frmStatus
        Ofrm.Show("فضلاً انتظر ريثما يتم تحميل النموذج")
        WebOCHostCtrl1.Navigate("http://www.regserver.example/RegUsers/RegUser.aspx")
        Ofrm.Close()


    End Sub

End Class
