Namespace Utils.About
    Partial Class AboutForm

        ''' <summary>
        ''' Releases the unmanaged resources used by the AboutForm and optionally releases the managed resources.
        ''' </summary>
        ''' <param name="disposing">True to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.Container = Nothing

        Private Sub InitializeComponent()
            MyBase.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
            MyBase.MaximizeBox = False
            MyBase.MinimizeBox = False
            MyBase.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            MyBase.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            MyBase.Name = "Form1"
            MyBase.Text = "Information"
            MyBase.ShowInTaskbar = True
        End Sub
    End Class
End Namespace
