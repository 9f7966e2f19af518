Namespace MsgInP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class Form1
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents MsgGrid As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.gridControl1 = New DevExpress.XtraGrid.GridControl
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
            Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
            Me.MsgGrid = New DevExpress.XtraGrid.GridControl
            Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
            Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
            CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MsgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'gridControl1
            '
            Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Top
            Me.gridControl1.EmbeddedNavigator.Name = ""
            Me.gridControl1.Location = New System.Drawing.Point(0, 0)
            Me.gridControl1.MainView = Me.GridView1
            Me.gridControl1.Name = "gridControl1"
            Me.gridControl1.Size = New System.Drawing.Size(744, 160)
            Me.gridControl1.TabIndex = 0
            Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.SlateGray
            Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(243, 244, 250)
            Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
            Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
            Me.GridView1.Appearance.GroupPanel.Options.UseTextOptions = True
            Me.GridView1.Appearance.GroupPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
            Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.GridView1.GridControl = Me.gridControl1
            Me.GridView1.GroupPanelText = "صندوق الوارد"
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsView.ShowIndicator = False
            Me.GridView1.RowHeight = 30
            '
            'GridColumn1
            '
            Me.GridColumn1.Caption = "نوع الرسائل"
            Me.GridColumn1.FieldName = "Type"
            Me.GridColumn1.OptionsColumn.ReadOnly = True
            Me.GridColumn1.VisibleIndex = 0
            Me.GridColumn1.Width = 400
            '
            'MsgGrid
            '
            Me.MsgGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MsgGrid.EmbeddedNavigator.Name = ""
            Me.MsgGrid.Location = New System.Drawing.Point(0, 160)
            Me.MsgGrid.LookAndFeel.SkinName = "Money Twins"
            Me.MsgGrid.LookAndFeel.UseDefaultLookAndFeel = False
            Me.MsgGrid.MainView = Me.GridView2
            Me.MsgGrid.Name = "MsgGrid"
            Me.MsgGrid.Size = New System.Drawing.Size(744, 356)
            Me.MsgGrid.TabIndex = 1
            Me.MsgGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
            '
            'GridView2
            '
            Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(243, 244, 250)
            Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
            Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
            Me.GridView2.GridControl = Me.MsgGrid
            Me.GridView2.Name = "GridView2"
            Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
            Me.GridView2.OptionsView.ShowGroupPanel = False
            Me.GridView2.OptionsView.ShowIndicator = False
            Me.GridView2.RowHeight = 60
            '
            'GridColumn2
            '
            Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
            Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumn2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.GridColumn2.Caption = "الرسالة"
            Me.GridColumn2.FieldName = "Msg"
            Me.GridColumn2.OptionsColumn.ReadOnly = True
            Me.GridColumn2.VisibleIndex = 0
            Me.GridColumn2.Width = 700
            '
            'Form1
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
            Me.ClientSize = New System.Drawing.Size(744, 516)
            Me.Controls.Add(Me.MsgGrid)
            Me.Controls.Add(Me.gridControl1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.Name = "Form1"
            Me.Text = "Form1"
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MsgGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
