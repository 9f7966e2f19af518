' Dialog that closes only when its text box holds a number from 2 to 100; the second button
' disposes the form without checking.
Imports System
Imports System.Data.SqlClient
Imports System.Resources


Public Class InputNumber

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        Try
            ' CInt throws on non-numeric text, which lands in the Catch below.
            Dim mycheck As Integer = CInt(TextBox1.Text)
            ' Rejects values above 100 or below 2, so 1 and 101 fail while 2 and 100 pass.
            If Not Val(TextBox1.Text) <= 100 Or Val(TextBox1.Text) < 2 Then
                MsgBox("عفواً القيمة المدخلة غير صحيحة")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("عفواً القيمة المدخلة غير صحيحة")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose(True)
    End Sub
End Class
