' Stand-in for the DevExpress grid: GridControl, StyleFormatCondition and FormatConditionEnum.
' The control shows the rows of its DataSource (a DataTable or DataView, filter included) on a
' DataGridView inside it, laid out by its main view (Views/GridView.vb); a label above it is the
' view's group panel.
Namespace DevExpress.XtraGrid

    Public Enum FormatConditionEnum
        None
        Equal
    End Enum

    ''' <summary>Colours the rows (ApplyToRow) or the cells of Column whose value in Column equals Value1.</summary>
    Public Class StyleFormatCondition
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property ApplyToRow As Boolean
        Public Property Column As Columns.GridColumn
        Public Property Condition As FormatConditionEnum
        Public Property Value1 As Object

        Friend Function Matches(ByVal value As Object) As Boolean
            If Condition <> FormatConditionEnum.Equal OrElse value Is Nothing OrElse IsDBNull(value) OrElse Value1 Is Nothing Then Return False
            Try
                Return value = Value1 ' compares across number types and number strings
            Catch ex As InvalidCastException
                Return False
            End Try
        End Function
    End Class

    ''' <summary>The navigator bar of the grid; only its name is kept.</summary>
    Public Class GridEmbeddedNavigator
        Public Property Name As String = ""
    End Class

    Public Class GridControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The designers order the columns from the left (CodeID last, at the right) whatever the form's RightToLeft.
        Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .RightToLeft = RightToLeft.No,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False,
            .MultiSelect = False, .EnableHeadersVisualStyles = False}
        Friend ReadOnly GroupPanel As New Label With {.Dock = DockStyle.Top}
        Private _dataSource As Object
        Private _mainView As Views.Base.BaseView

        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(GroupPanel)
            AddHandler Grid.CellFormatting, Sub(s, e) TryCast(_mainView, Views.Grid.GridView)?.FormatCell(e)
        End Sub

        Public Property MainView As Views.Base.BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As Views.Base.BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        Public ReadOnly Property DefaultView As Views.Base.BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        ''' <summary>Reads the rows of the data source again.</summary>
        Public Sub RefreshDataSource()
            Bind()
        End Sub

        Private Sub Bind()
            If _mainView IsNot Nothing Then _mainView.Apply()
            Grid.DataSource = Nothing
            Grid.DataSource = _dataSource
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Bind()
        End Sub
    End Class
End Namespace
