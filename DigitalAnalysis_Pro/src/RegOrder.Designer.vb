<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegOrder
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents WebOCHostCtrl1 As Reports.WebOCHostCtrl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WebOCHostCtrl1 = New Reports.WebOCHostCtrl
        Me.SuspendLayout()
        '
        'WebOCHostCtrl1
        '
        Me.WebOCHostCtrl1.BrowserContextMenu = False
        Me.WebOCHostCtrl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebOCHostCtrl1.Location = New System.Drawing.Point(0, 0)
        Me.WebOCHostCtrl1.Name = "WebOCHostCtrl1"
        Me.WebOCHostCtrl1.Size = New System.Drawing.Size(376, 344)
        Me.WebOCHostCtrl1.TabIndex = 1
        '
        'RegOrder
        '
        Me.Controls.Add(Me.WebOCHostCtrl1)
        Me.Name = "RegOrder"
        Me.Size = New System.Drawing.Size(376, 344)
        Me.ResumeLayout(False)

    End Sub

End Class
