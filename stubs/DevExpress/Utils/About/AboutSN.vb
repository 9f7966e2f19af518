' Stand-in for the DevExpress About box of products that have no logo: a plain dialog with the
' product's title, version and serial number (the trial text while no serial is registered).
Namespace DevExpress.Utils.About

    Public Class AboutSN
        Inherits Form

        Private Const TrialVersion As String = "-- TRIAL VERSION --"

        Public Sub New(ByVal title As String, ByVal versionType As Type, ByVal kind As ProductKind, ByVal stage As ProductInfoStage)
            Dim serial As String = Utility.Get(kind, stage)
            If serial = "" Then serial = TrialVersion
            Dim text As String = title
            If versionType IsNot Nothing Then text &= ControlChars.CrLf & "version " & versionType.Assembly.GetName().Version.ToString()
            text &= ControlChars.CrLf & ControlChars.CrLf & "Serial number: " & serial
            Me.Text = "Information"
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(300, 100)
            Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(12)})
        End Sub

        Public Shared Shadows Sub Show(ByVal title As String, ByVal versionType As Type, ByVal kind As ProductKind, ByVal stage As ProductInfoStage)
            Using frm As New AboutSN(title, versionType, kind, stage)
                frm.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
