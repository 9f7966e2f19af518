' Stand-in for the DevExpress grid's base view (DevExpress.XtraGrid.Views.Base.BaseView) and
' ShowButtonModeEnum. GridView (GridView.vb) is the one view there is.
Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
    End Enum

    ''' <summary>A layout of a grid control's data.</summary>
    Public MustInherit Class BaseView
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As DevExpress.XtraGrid.GridControl

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Apply()
        End Sub

        ''' <summary>Lays the grid control out after this view, when it is the control's main view.</summary>
        Friend MustOverride Sub Apply()
    End Class
End Namespace
