' Stand-in for the DevExpress grid column (DevExpress.XtraGrid.Columns.GridColumn) and its options
' and appearances: the grid's view shows it as a DataGridView column bound to FieldName.
Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Private _visibleIndex As Integer = -1

        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public Property Width As Integer = 75

        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject

        ''' <summary>Shown when VisibleIndex is 0 or more; showing a hidden column puts it last.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(ByVal value As Boolean)
                If Not value Then
                    _visibleIndex = -1
                ElseIf _visibleIndex < 0 Then
                    _visibleIndex = Integer.MaxValue
                End If
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(ByVal value As Integer)
                _visibleIndex = Math.Max(value, -1)
            End Set
        End Property
    End Class
End Namespace
