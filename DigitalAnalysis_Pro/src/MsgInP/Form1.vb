Namespace MsgInP

    ''' <summary>
    ''' The inbox: gridControl1 lists the message categories of the view its caller binds, and
    ''' MsgGrid shows the messages of the chosen category through the relation "OrderDetails".
    ''' </summary>
    Public Class Form1

        Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            If gridControl1.DataSource Is Nothing Then Exit Sub
            Dim cm As CurrencyManager = gridControl1.BindingContext(gridControl1.DataSource)
            AddHandler cm.CurrentChanged, AddressOf ShowMessages
            ShowMessages(cm, e)
        End Sub

        Private Sub ShowMessages(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim cm As CurrencyManager = sender
            If cm.Position >= 0 Then
                MsgGrid.DataSource = CType(cm.Current, System.Data.DataRowView).CreateChildView("OrderDetails")
            End If
        End Sub

    End Class

End Namespace
