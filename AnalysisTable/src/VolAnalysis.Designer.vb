<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VolAnalysis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents Vol_Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Cam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Vol_Grid = New DevExpress.XtraGrid.GridControl
        Me.Cam = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.Vol_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Vol_Grid
        '
        Me.Vol_Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vol_Grid.EmbeddedNavigator.Name = ""
        Me.Vol_Grid.Location = New System.Drawing.Point(0, 0)
        Me.Vol_Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Vol_Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Vol_Grid.MainView = Me.Cam
        Me.Vol_Grid.Name = "Vol_Grid"
        Me.Vol_Grid.Size = New System.Drawing.Size(744, 516)
        Me.Vol_Grid.TabIndex = 0
        Me.Vol_Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Cam})
        '
        'Cam
        '
        Me.Cam.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(243, 244, 250)
        Me.Cam.Appearance.EvenRow.Options.UseBackColor = True
        Me.Cam.Appearance.GroupPanel.BackColor = System.Drawing.Color.SlateGray
        Me.Cam.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(243, 244, 250)
        Me.Cam.Appearance.GroupPanel.Options.UseBackColor = True
        Me.Cam.Appearance.GroupPanel.Options.UseForeColor = True
        Me.Cam.Appearance.GroupPanel.Options.UseTextOptions = True
        Me.Cam.Appearance.GroupPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Cam.ColumnPanelRowHeight = 50
        Me.Cam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.Cam.GridControl = Me.Vol_Grid
        Me.Cam.GroupPanelText = "تحليل الحجوم (الكميات)"
        Me.Cam.Name = "Cam"
        Me.Cam.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.Cam.OptionsView.EnableAppearanceEvenRow = True
        Me.Cam.OptionsView.ShowIndicator = False
        Me.Cam.RowHeight = 30
        '
        'GridColumn1 to GridColumn11
        '
        Me.GridColumn1.Caption = "الرمز"
        Me.GridColumn1.FieldName = "CodeID"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.VisibleIndex = 10
        Me.GridColumn1.Width = 30
        Me.GridColumn2.Caption = "الشركة"
        Me.GridColumn2.FieldName = "Company"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.VisibleIndex = 9
        Me.GridColumn2.Width = 85
        Me.GridColumn3.Caption = "السعر الحالي"
        Me.GridColumn3.FieldName = "Price"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.VisibleIndex = 8
        Me.GridColumn4.Caption = "الكمية الحالية"
        Me.GridColumn4.FieldName = "ReVol"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.VisibleIndex = 7
        Me.GridColumn4.Width = 69
        Me.GridColumn5.Caption = "كمية منخفضة"
        Me.GridColumn5.FieldName = "VolL3"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 69
        Me.GridColumn6.Caption = "كمية مرتفعة"
        Me.GridColumn6.FieldName = "VolH3"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 69
        Me.GridColumn7.Caption = "كمية مرتفعة جدا"
        Me.GridColumn7.FieldName = "VolH4"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 69
        Me.GridColumn8.Caption = "كمية منخفضة جدا"
        Me.GridColumn8.FieldName = "VolL4"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 69
        Me.GridColumn9.Caption = "متوسط الكمية"
        Me.GridColumn9.FieldName = "M"
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 69
        Me.GridColumn10.Caption = "تقييم الكمية"
        Me.GridColumn10.FieldName = "g"
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 69
        Me.GridColumn11.Caption = "اتجاه السعر"
        Me.GridColumn11.FieldName = "k"
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 69
        '
        'VolAnalysis
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(744, 516)
        Me.Controls.Add(Me.Vol_Grid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "VolAnalysis"
        Me.Text = "VolAnalysis"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Vol_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
