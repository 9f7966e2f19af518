Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>The grid forms of AnalysisTable and DigitalAnalysisForms show a bound table through the grid stand-in.</summary>
Public Class GridFormsTests

    ''' <summary>A table with the given columns and one row per value list.</summary>
    Private Shared Function Table(ByVal columns() As String, ParamArray rows()() As Object) As DataTable
        ' The Type column is Int16 and every other column String. Each row's values are given in
        ' column order.
        Dim t As New DataTable
        For Each c In columns
            t.Columns.Add(c, If(c = "Type", GetType(Int16), GetType(String)))
        Next
        For Each r In rows
            t.Rows.Add(r)
        Next
        Return t
    End Function

    ''' <summary>One row whose value in each column is the column's name and a suffix.</summary>
    Private Shared Function Sample(ByVal columns() As String) As DataTable
        ' Sample makes a single row: Type gets "1", which the DataTable converts to the Int16 1,
        ' and every other cell gets its column name plus "-v", e.g. "CodeID-v".
        Return Table(columns, columns.Select(Function(c) CObj(If(c = "Type", "1", c & "-v"))).ToArray())
    End Function

    ''' <summary>Shows form, binds source to grid, and returns the shown DataGridView.</summary>
    Private Shared Function Show(ByVal form As Form, ByVal grid As GridControl, ByVal source As Object) As DataGridView
        ' The order is show, bind, refresh, then DoEvents, so the inner DataGridView exists and
        ' holds the rows before it is returned. Single requires the grid to contain exactly one
        ' DataGridView.
        form.Show()
        grid.DataSource = source
        grid.RefreshDataSource()
        Application.DoEvents()
        Return grid.Controls.OfType(Of DataGridView)().Single()
    End Function

    ''' <summary>
    ''' The shown columns must match fields exactly, with order ignored, so a column the grid shows
    ''' beyond fields fails. Each field's cell in the first row must then equal the source value.
    ''' </summary>
    Private Shared Sub AssertShows(ByVal shown As DataGridView, ByVal source As DataTable, ParamArray fields() As String)
        Assert.Equal(fields.OrderBy(Function(f) f), shown.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DataPropertyName).OrderBy(Function(f) f))
        For Each f In fields
            Assert.Equal(source.Rows(0)(f), shown.Rows(0).Cells(f).Value)
        Next
    End Sub

    <Fact>
    Public Sub CamarillaShowsItsColumns()
        Dim fields = {"CodeID", "Company", "L4", "L3", "P", "H3", "H4", "Next_S", "Next_R", "Pr", "CL"}
        Dim source = Sample(fields)
        Using f As New AnalysisTable.Camarilla
            AssertShows(Show(f, f.Camarilla_Grid, source), source, fields)
        End Using
    End Sub

    <Fact>
    Public Sub DaoShowsTheFilteredRowsAndAnswersForThem()
        Dim fields = {"CodeID", "Company", "Price", "33", "50", "66"}
        Dim source = Sample(fields)
        ' The DataView filter drops the Sample row, so the grid sees only this second row.
        source.Rows.Add("2", "Second", "3", "4", "5", "6")
        Using f As New AnalysisTable.DAO
            Dim shown = Show(f, f.Camarilla_Grid, New DataView(source, "CodeID <> 'CodeID-v'", "", DataViewRowState.CurrentRows))
            Dim view = CType(f.Camarilla_Grid.DefaultView, GridView)
            Assert.Equal(1, view.RowCount)
            Assert.Equal("Second", shown.Rows(0).Cells("Company").Value)
            ' Row handle 0 refers to the filtered view, so the focused row is "2" and not the
            ' hidden first row of the table.
            view.FocusedRowHandle = 0
            Assert.Equal("2", view.GetRowCellValue(view.FocusedRowHandle, "CodeID"))
        End Using
    End Sub

    <Fact>
    Public Sub FebShowsItsRatioColumnsInVisibleIndexOrder()
        Dim fields = {"CodeID", "Company", "Price", "0", "23", "38", "50", "61", "76"}
        Dim source = Sample(fields)
        Using f As New AnalysisTable.Feb
            Dim shown = Show(f, f.Camarilla_Grid, source)
            AssertShows(shown, source, fields)
            ' By DisplayIndex the ratio columns come first, from 76 down to 0, and CodeID comes
            ' last, the reverse of the order in fields.
            Assert.Equal({"76", "61", "50", "38", "23", "0", "Price", "Company", "CodeID"},
                         shown.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.DataPropertyName))
        End Using
    End Sub

    <Fact>
    Public Sub JPCandlesShowsItsColumns()
        Dim source = Sample({"CodeID", "Company", "CandleName", "Pic", "Result", "Type"})
        Using f As New DigitalAnalysisForms.JPCandles
            ' Only CandleName, Company and CodeID are shown; Pic, Result and Type stay in the
            ' source but get no column.
            AssertShows(Show(f, f.RS_Grid, source), source, "CandleName", "Company", "CodeID")
        End Using
    End Sub

    <Fact>
    Public Sub JPCandlesTintsRisingRowsGreenAndFallingRowsRed()
        Dim source = Table({"CodeID", "Company", "CandleName", "Type"}, {"1", "A", "x", 1}, {"2", "B", "y", 0})
        Using f As New DigitalAnalysisForms.JPCandles
            Dim shown = Show(f, f.RS_Grid, source)
            ' Clearing the selection keeps the highlight from covering the first row's tint.
            shown.ClearSelection()
            Using picture As New Bitmap(shown.Width, shown.Height)
                shown.DrawToBitmap(picture, New Rectangle(Point.Empty, shown.Size))
                ' Each pixel is sampled 3 pixels inside the top-left corner of the row's first
                ' cell, away from the grid lines.
                Dim at = Function(row As Integer)
                             Dim cell = shown.GetCellDisplayRectangle(0, row, False)
                             Return picture.GetPixel(cell.X + 3, cell.Y + 3).ToArgb()
                         End Function
                ' A row with Type 1 is tinted 192, 255, 192 and a row with Type 0 is tinted 255,
                ' 192, 192.
                Assert.Equal(Color.FromArgb(192, 255, 192).ToArgb(), at(0))
                Assert.Equal(Color.FromArgb(255, 192, 192).ToArgb(), at(1))
            End Using
        End Using
    End Sub
End Class
