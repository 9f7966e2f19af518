' Stand-in for the DevExpress grid view (DevExpress.XtraGrid.Views.Grid.GridView), its options,
' its appearances and DrawFocusRectStyle. It lays out the DataGridView inside its GridControl:
' its visible columns in VisibleIndex order, colours from its appearances and format conditions,
' and answers for the rows shown there.
Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None
        RowFocus
        CellFocus
    End Enum

    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridOptionsSelection
        ''' <summary>
        ''' EnableAppearanceFocusedCell is only stored in this stub, whereas DevExpress uses it to
        ''' decide whether the focused cell gets an appearance of its own.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>The view's appearances. Row, EvenRow, OddRow, FocusedRow, HeaderPanel, GroupPanel,
    ''' Empty and HorzLine are shown; the others are only kept.</summary>
    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New Utils.AppearanceObject
        Public ReadOnly Property Empty As New Utils.AppearanceObject
        Public ReadOnly Property EvenRow As New Utils.AppearanceObject
        Public ReadOnly Property FilterCloseButton As New Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Utils.AppearanceObject
        Public ReadOnly Property FixedLine As New Utils.AppearanceObject
        Public ReadOnly Property FocusedRow As New Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupButton As New Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Utils.AppearanceObject
        Public ReadOnly Property GroupPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Utils.AppearanceObject
        Public ReadOnly Property HideSelectionRow As New Utils.AppearanceObject
        Public ReadOnly Property HorzLine As New Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Utils.AppearanceObject
        Public ReadOnly Property Preview As New Utils.AppearanceObject
        Public ReadOnly Property Row As New Utils.AppearanceObject
        Public ReadOnly Property RowSeparator As New Utils.AppearanceObject
        Public ReadOnly Property SelectedRow As New Utils.AppearanceObject
        Public ReadOnly Property VertLine As New Utils.AppearanceObject
    End Class

    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property Columns As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
        Public ReadOnly Property FormatConditions As New List(Of DevExpress.XtraGrid.StyleFormatCondition)
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public Property ColumnPanelRowHeight As Integer = -1
        ''' <summary>
        ''' DetailHeight, FixedLineWidth, HorzScrollStep, PaintStyleName, RowSeparatorHeight and
        ''' ShowButtonMode are only stored here, and Apply never reads them, whereas the DevExpress
        ''' view uses them for its layout and painting.
        ''' </summary>
        Public Property DetailHeight As Integer
        Public Property FixedLineWidth As Integer
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property GroupPanelText As String = ""
        Public Property HorzScrollStep As Integer
        Public Property PaintStyleName As String = ""
        Public Property RowHeight As Integer = -1
        Public Property RowSeparatorHeight As Integer
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum

        ''' <summary>Number of rows shown (after the data source's filter).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.Grid.Rows.Count
            End Get
        End Property

        ''' <summary>Index of the current row among the rows shown, -1 when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing Then Return -1
                Return GridControl.Grid.CurrentCellAddress.Y
            End Get
            Set(ByVal value As Integer)
                If GridControl Is Nothing Then Return
                Dim g = GridControl.Grid
                If value >= 0 AndAlso value < g.Rows.Count AndAlso g.Columns.Count > 0 Then g.CurrentCell = g.Rows(value).Cells(0)
            End Set
        End Property

        ''' <summary>The value in the named field of the shown row, Nothing for a row or field that is not there.</summary>
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            If GridControl Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
            Dim item = GridControl.Grid.Rows(rowHandle).DataBoundItem
            Dim field = System.ComponentModel.TypeDescriptor.GetProperties(item)(fieldName)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(item)
        End Function

        Friend Overrides Sub Apply()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Dim g = GridControl.Grid
            g.Columns.Clear()
            For Each c In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                Dim col As New DataGridViewTextBoxColumn With {.Name = c.FieldName, .DataPropertyName = c.FieldName,
                    .HeaderText = If(c.Caption = "", c.FieldName, c.Caption), .Width = c.Width,
                    .ReadOnly = c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit}
                ToStyle(col.DefaultCellStyle, c.AppearanceCell)
                ToStyle(col.HeaderCell.Style, c.AppearanceHeader)
                g.Columns.Add(col)
            Next
            ToStyle(g.DefaultCellStyle, Appearance.Row)
            If Not Appearance.FocusedRow.BackColor.IsEmpty Then g.DefaultCellStyle.SelectionBackColor = Appearance.FocusedRow.BackColor
            If Not Appearance.FocusedRow.ForeColor.IsEmpty Then g.DefaultCellStyle.SelectionForeColor = Appearance.FocusedRow.ForeColor
            ToStyle(g.ColumnHeadersDefaultCellStyle, Appearance.HeaderPanel)
            If Not Appearance.Empty.BackColor.IsEmpty Then g.BackgroundColor = Appearance.Empty.BackColor
            If Not Appearance.HorzLine.BackColor.IsEmpty Then g.GridColor = Appearance.HorzLine.BackColor
            g.RowHeadersVisible = OptionsView.ShowIndicator
            ' Here FocusRectStyle sets the DataGridView's selection mode: CellFocus selects single
            ' cells, and RowFocus or None select whole rows. DevExpress uses this setting only for
            ' how it draws the focus rectangle.
            g.SelectionMode = If(FocusRectStyle = DrawFocusRectStyle.CellFocus, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
            If ColumnPanelRowHeight > g.ColumnHeadersHeight Then g.ColumnHeadersHeight = ColumnPanelRowHeight

            ' The group panel is a plain label that shows GroupPanelText, whereas in DevExpress it
            ' is the area where the user drops column headers to group rows by those columns.
            Dim p = GridControl.GroupPanel
            p.Visible = OptionsView.ShowGroupPanel
            p.Text = GroupPanelText
            If Not Appearance.GroupPanel.BackColor.IsEmpty Then p.BackColor = Appearance.GroupPanel.BackColor
            If Not Appearance.GroupPanel.ForeColor.IsEmpty Then p.ForeColor = Appearance.GroupPanel.ForeColor
            If Appearance.GroupPanel.Options.UseFont Then p.Font = Appearance.GroupPanel.Font
            p.TextAlign = CType(Align(Appearance.GroupPanel.TextOptions.HAlignment), ContentAlignment)
            p.Height = p.Font.Height + 16
        End Sub

        ''' <summary>Colours a shown cell: a matching format condition first, then the column's own
        ''' colours, then the even/odd row colours.</summary>
        Friend Sub FormatCell(ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = GridControl.Grid.Columns(e.ColumnIndex)
            Dim look As Utils.AppearanceObject = Nothing
            If e.RowIndex Mod 2 = 0 Then
                If OptionsView.EnableAppearanceEvenRow Then look = Appearance.EvenRow
            ElseIf OptionsView.EnableAppearanceOddRow Then
                look = Appearance.OddRow
            End If
            If look IsNot Nothing Then
                If col.DefaultCellStyle.BackColor.IsEmpty AndAlso Not look.BackColor.IsEmpty Then e.CellStyle.BackColor = look.BackColor
                If col.DefaultCellStyle.ForeColor.IsEmpty AndAlso Not look.ForeColor.IsEmpty Then e.CellStyle.ForeColor = look.ForeColor
            End If
            For Each c In FormatConditions
                If c.Column Is Nothing OrElse Not (c.ApplyToRow OrElse c.Column.FieldName = col.DataPropertyName) Then Continue For
                If Not c.Matches(GetRowCellValue(e.RowIndex, c.Column.FieldName)) Then Continue For
                If Not c.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = c.Appearance.BackColor
                If Not c.Appearance.ForeColor.IsEmpty Then e.CellStyle.ForeColor = c.Appearance.ForeColor
            Next
        End Sub

        ''' <summary>Colours are taken when set; font and text layout when their Use option is on.</summary>
        Private Shared Sub ToStyle(ByVal s As DataGridViewCellStyle, ByVal a As Utils.AppearanceObject)
            If Not a.BackColor.IsEmpty Then s.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then s.ForeColor = a.ForeColor
            If a.Options.UseFont Then s.Font = a.Font
            If Not a.Options.UseTextOptions Then Return
            If a.TextOptions.HAlignment <> Utils.HorzAlignment.Default Then s.Alignment = Align(a.TextOptions.HAlignment)
            If a.TextOptions.WordWrap <> Utils.WordWrap.Default Then s.WrapMode = If(a.TextOptions.WordWrap = Utils.WordWrap.Wrap, DataGridViewTriState.True, DataGridViewTriState.False)
        End Sub

        Private Shared Function Align(ByVal h As Utils.HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case Utils.HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case Utils.HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function
    End Class
End Namespace
