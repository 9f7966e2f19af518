''' <summary>
''' Sign-in form. It closes only when Client.CheckUser has authenticated the member; else it stays
''' open for another try.
''' </summary>
Public Class Login

    ''' <summary>
    ''' CheckUser shows its own messages for the other refusals and returns -4, without a message,
    ''' for an account that is not yet activated: that one is told here and offered the activation
    ''' request.
    ''' </summary>
    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click
        If Client.CheckUser(txt_UserID.Text, txt_Password.Text) = -4 Then
            If MsgBox("عفواً لم يتم تفعيل اشتراكك بعد - هل تريد ارسال طلب تفعيل الإشتراك ؟", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Application.ProductName) = MsgBoxResult.Yes Then
                Dim f As New SendRegOrder
                f.ShowDialog()
            End If
        End If
        If Client.Authenticated = True Then
            ' The password and log-info helpers of Client read the member id from UserInfo.
            Client.UserInfo = New Security.Principal.GenericPrincipal(New Security.Principal.GenericIdentity(CStr(Client.SessionUserID)), Nothing)
            Me.Close()
        End If
    End Sub

    Private Sub lnk_NewReg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_NewReg.LinkClicked
        Dim f As New MemberReg
        f.ShowDialog()
    End Sub

    Private Sub lnk_RegOrder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_RegOrder.LinkClicked
        Dim f As New SendRegOrder
        f.ShowDialog()
    End Sub

    Private Sub lnk_BankInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_BankInfo.LinkClicked
        Dim f As New BankInfo
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Like the exit buttons of the forms opened from here, this ends the program.
    ''' </summary>
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        End
    End Sub
End Class
