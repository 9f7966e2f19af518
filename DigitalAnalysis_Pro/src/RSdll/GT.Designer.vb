Namespace RSdll

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class GT
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public WithEvents RS_Grid As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.RS_Grid = New DevExpress.XtraGrid.GridControl
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
            Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
            CType(Me.RS_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'RS_Grid
            '
            Me.RS_Grid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.RS_Grid.EmbeddedNavigator.Name = ""
            Me.RS_Grid.Location = New System.Drawing.Point(0, 0)
            Me.RS_Grid.LookAndFeel.SkinName = "Money Twins"
            Me.RS_Grid.LookAndFeel.UseDefaultLookAndFeel = False
            Me.RS_Grid.MainView = Me.GridView1
            Me.RS_Grid.Name = "RS_Grid"
            Me.RS_Grid.Size = New System.Drawing.Size(744, 516)
            Me.RS_Grid.TabIndex = 0
            Me.RS_Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(243, 244, 250)
            Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
            Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.SlateGray
            Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(243, 244, 250)
            Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
            Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
            Me.GridView1.Appearance.GroupPanel.Options.UseTextOptions = True
            Me.GridView1.Appearance.GroupPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.GridView1.ColumnPanelRowHeight = 50
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
            Me.GridView1.GridControl = Me.RS_Grid
            Me.GridView1.GroupPanelText = "تحليل القطاعات"
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
            Me.GridView1.OptionsView.ShowIndicator = False
            Me.GridView1.RowHeight = 30
            '
            'GridColumn1 to GridColumn9
            '
            Me.GridColumn1.Caption = "الرمز"
            Me.GridColumn1.FieldName = "Code"
            Me.GridColumn1.OptionsColumn.ReadOnly = True
            Me.GridColumn1.VisibleIndex = 8
            Me.GridColumn1.Width = 40
            Me.GridColumn2.Caption = "المؤشر"
            Me.GridColumn2.FieldName = "Name"
            Me.GridColumn2.OptionsColumn.ReadOnly = True
            Me.GridColumn2.VisibleIndex = 7
            Me.GridColumn2.Width = 85
            Me.GridColumn3.Caption = "قيمة المؤشر"
            Me.GridColumn3.FieldName = "Price"
            Me.GridColumn3.OptionsColumn.ReadOnly = True
            Me.GridColumn3.VisibleIndex = 6
            Me.GridColumn3.Width = 69
            Me.GridColumn4.Caption = "المحور"
            Me.GridColumn4.FieldName = "P"
            Me.GridColumn4.OptionsColumn.ReadOnly = True
            Me.GridColumn4.VisibleIndex = 5
            Me.GridColumn4.Width = 69
            Me.GridColumn5.Caption = "نقطة شراء جيدة"
            Me.GridColumn5.FieldName = "L3"
            Me.GridColumn5.OptionsColumn.ReadOnly = True
            Me.GridColumn5.VisibleIndex = 4
            Me.GridColumn5.Width = 69
            Me.GridColumn6.Caption = "نقطة بيع جيدة"
            Me.GridColumn6.FieldName = "H3"
            Me.GridColumn6.OptionsColumn.ReadOnly = True
            Me.GridColumn6.VisibleIndex = 3
            Me.GridColumn6.Width = 69
            Me.GridColumn7.Caption = "نقطة استمرار الصعود"
            Me.GridColumn7.FieldName = "H4"
            Me.GridColumn7.OptionsColumn.ReadOnly = True
            Me.GridColumn7.VisibleIndex = 2
            Me.GridColumn7.Width = 69
            Me.GridColumn8.Caption = "منطقة تأكيد  الهبوط"
            Me.GridColumn8.FieldName = "L4"
            Me.GridColumn8.OptionsColumn.ReadOnly = True
            Me.GridColumn8.VisibleIndex = 1
            Me.GridColumn8.Width = 69
            Me.GridColumn9.Caption = "الاتجاه"
            Me.GridColumn9.FieldName = "DT"
            Me.GridColumn9.OptionsColumn.ReadOnly = True
            Me.GridColumn9.VisibleIndex = 0
            Me.GridColumn9.Width = 60
            '
            'GT
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
            Me.ClientSize = New System.Drawing.Size(744, 516)
            Me.Controls.Add(Me.RS_Grid)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.Name = "GT"
            Me.Text = "GT"
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            CType(Me.RS_Grid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
