' A registration form that moves the user through panels. Load shows Panel3, Next_3 switches to
' Panel1 where the details are entered, and btn_Reg checks the required fields before sending
' them, together with the machine info, to Reg.AddUSER. The number AddUSER returns decides the
' outcome: an error message, Panel4 for a trial, or Panel2 hosting a new RegOrder control. The
' Validating handlers and the two radio buttons only change which markers and panels are visible.
Imports CLSys.Licence
Imports CLSys.Licence.Client
Public Class MemberReg
    Inherits System.Windows.Forms.Form

    Private Sub btn_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reg.Click
        ' The checks run in order and stop at the first failure, which shows that field's marker
        ' plus lbl_Err. A password mismatch reuses the pass marker. Full name and city are never
        ' checked.
        If txt_UserID.Text = "" Then
            UserID.Visible = True
            lbl_Err.Visible = True
            Exit Sub
        ElseIf txt_Password.Text = "" Then
            pass.Visible = True
            lbl_Err.Visible = True
            Exit Sub
        ElseIf txt_Mobile.Text = "" Then
            mobile.Visible = True
            lbl_Err.Visible = True
            Exit Sub
        ElseIf txt_Email.Text = "" Then
            lbl_Err.Visible = True
            email.Visible = True
            Exit Sub
        ElseIf txt_Password.Text <> txt_RePassword.Text Then
            pass.Visible = True
            lbl_Err.Visible = True
            Exit Sub
        End If
        ' The confirmation code is requested with the argument 10. Every other licence field
        ' passed to AddUSER keeps its zero or "0" default.
        Dim ConfirmCode = CStr(CLSys.Licence.Reg.GenerateConfirmationCode(10))
        Dim TypeOfKey As Short = 0
        Dim ProductID As Short = 0
        Dim Count As String = "0"
        Dim Days As Short = 0
        Dim Weeks As Short = 0
        Dim Months As Short = 0
        Dim Level As String = "0"
        Dim Notes = "0"
        Dim [Try] As Boolean
        Dim BlockTrial As Boolean
        ' Try and BlockTrial always hold the same value: False when R_Real is checked, True
        ' otherwise. BlockTrial later chooses which panel success shows.
        If R_Real.Checked = True Then
            [Try] = False
            BlockTrial = False
        Else
            [Try] = True
            BlockTrial = True
        End If
        Dim res As Integer
        Try
            ' MachineInfo is called here only for the empty check. The AddUSER call below calls it
            ' again, so the value it passes comes from that second call.
            Dim M As String = Client.MachineInfo()
            If M <> "" Then
                res = CLSys.Licence.Reg.AddUSER(Me.txt_FullName.Text, Me.txt_UserID.Text, Me.txt_Password.Text, Me.txt_Email.Text, Me.txt_Mobile.Text, 0, Me.txt_City.Text, CStr(0), CStr(0), CStr(0), TypeOfKey, ConfirmCode, ProductID, Count, Days, Weeks, Months, Level, Notes, [Try], CLSys.Licence.Client.MachineInfo, BlockTrial)
            Else
                ' In this branch res keeps its default of 0, so after these two boxes the res = 0
                ' branch below also runs.
                MsgBox(" عفواً لا يمكن اتمام عملية التسجيل لحدوث خطأ برقم 923  الرجاء التواصل مع الدعم الفني لحل المشكلة ")
                MsgBox("support@helpdesk.example      عبر البريد أو الماسينجر" & vbCrLf & "2- عن طريق الجوال 0500000000" & vbCrLf & "3- غرفة البالتوك النظام الرقمي للأسهم السعودية", MsgBoxStyle.Information, "الدعم الفني ")
            End If
        Catch ex As Exception
            ' An exception from MachineInfo or AddUSER shows its message and the support box, then
            ' leaves with all panels unchanged.
            MsgBox(ex.Message)
            MsgBox("support@helpdesk.example      عبر البريد أو الماسينجر" & vbCrLf & "2- عن طريق الجوال 0500000000" & vbCrLf & "3- غرفة البالتوك النظام الرقمي للأسهم السعودية", MsgBoxStyle.Information, "النظام الرقمي")
            Exit Sub
        End Try
        ' A result of 0 shows the duplicate username or email message, and -1 shows the
        ' already-registered message. Any other value is treated as success.
        If res = 0 Then
            MsgBox("عفوا لا يمكن اتمام عملية التسجيل لإدخالك اسم مستخدم او بريد إلكتروني مدخلة مسبقاًحاول مرة اخرى", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        ElseIf res = -1 Then
            Dim msgshow As String = "عفوا لقد سبق وان قمت بعملية التسجيل في وقت سابق نرجو في حالة كنت من مشتركي وفقدت كلمة المرور الخاصة بحسابك السابق التواصل مع الدعم الفني لمساعدتك في استرجاعها"
            System.Windows.Forms.MessageBox.Show(msgshow, CStr(MsgBoxStyle.MsgBoxRight), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        ElseIf BlockTrial = True Then
            Me.lbl_Err.Visible = False
            Me.Panel1.Visible = False
            Me.Panel2.Visible = False
            Me.Panel3.Visible = False
            Me.Panel4.Visible = True
        Else
            Me.lbl_Err.Visible = False
            Me.Panel1.Visible = False
            Me.Panel2.Visible = True
            Me.Panel3.Visible = False
            Me.Panel4.Visible = False
            Dim RO As New RegOrder
            Me.P_RegOrder.Controls.Clear()
            Me.P_RegOrder.Controls.Add(RO)
            RO.Dock = DockStyle.Fill
        End If

    End Sub
    ''' <summary>
    ''' End stops the whole application at once, not just this form. Button1 does the same.
    ''' </summary>
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        End
    End Sub

    ''' <summary>
    ''' These handlers never set e.Cancel, so focus can always leave the box. They only update the
    ''' field's marker.
    ''' </summary>
    Private Sub txt_UserID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_UserID.Validating
        If txt_UserID.Text <> "" Then
            Me.UserID.Visible = False
        Else
            Me.UserID.Visible = True
        End If
    End Sub

    Private Sub txt_Password_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_Password.Validating
        If txt_Password.Text <> "" Then
            Me.pass.Visible = False
        Else
            Me.pass.Visible = True
        End If

    End Sub

    Private Sub txt_Mobile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_Mobile.Validating
        If txt_Mobile.Text <> "" Then
            Me.mobile.Visible = False
        Else
            Me.mobile.Visible = True
        End If
    End Sub

    Private Sub txt_Email_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_Email.Validating
        If txt_Email.Text <> "" Then
            Me.email.Visible = False
        Else
            Me.email.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Checking R_Real here raises R_Real_CheckedChanged, which leaves P_account visible when the
    ''' form opens.
    ''' </summary>
    Private Sub MemberReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = True
        Me.R_Real.Checked = True

    End Sub

    Private Sub Next_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_3.Click
        Panel1.Visible = True
        Panel2.Visible = False
        Panel3.Visible = False

    End Sub

    Private Sub R_Try_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_Try.CheckedChanged
        If R_Try.Checked = True Then
            Me.P_account.Visible = False
        Else
            Me.P_account.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' This handler tests R_Try, not R_Real, so whichever radio fires, P_account is hidden exactly
    ''' when the trial option is checked.
    ''' </summary>
    Private Sub R_Real_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_Real.CheckedChanged
        If R_Try.Checked = True Then
            Me.P_account.Visible = False
        Else
            Me.P_account.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub
End Class
