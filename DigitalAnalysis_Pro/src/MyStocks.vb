' Lets the user pick a personal stock list from two list boxes: the left one holds companies from
' BasicData.Xml and the right one holds the selection saved in MyStocks.Xml. On load, the left
' list is filled first, and then the right list is filled and any matching items are removed from
' the left, so each company appears in only one list. Buttons and double-clicks move items between
' the lists. Save rebuilds MyStocks.Xml from BasicData rows: the TASI row first, then one row for
' each right-list item in its current order.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class MyStocks

#Region " Page Load"

    Private Sub MyStocks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before GetRUsersList, which removes from the left list every item it loads into
        ' the right list.
        GetLUsersList()
        GetRUsersList()
    End Sub

#End Region

#Region " RUserList"

    Private Sub GetRUsersList()

        Dim ShortCount, i As Short
        Dim MyListItem As New ListItem
        Dim LItem As New ListItem
        Dim dsMyStocks As DataSet
        Dim RItem As New ListItem

        ' Any exception, such as a missing or unreadable MyStocks.Xml, is swallowed, leaving the
        ' right list empty or partly filled with no message.
        Try
            dsMyStocks = New DataSet
            dsMyStocks.ReadXml(Application.StartupPath & "\MyStocks.Xml", XmlReadMode.Auto)

            RUsersList.Items.Clear()

            For ShortCount = 0 To dsMyStocks.Tables(0).Rows.Count - 1
                ' TASI is skipped because Save always writes it itself. Every other CodeID must
                ' convert to Short, or CShort throws.
                If Not dsMyStocks.Tables(0).Rows(ShortCount).Item("CodeID") = "TASI" Then
                    MyListItem = New ListItem(CStr(dsMyStocks.Tables(0).Rows(ShortCount).Item("Company")), CShort(dsMyStocks.Tables(0).Rows(ShortCount).Item("CodeID")))
                    RUsersList.Items.Add(MyListItem)
                End If
            Next

            ' For each right item, removes the first left item with the same ID.
            For ShortCount = 0 To RUsersList.Items.Count - 1
                RItem = CType(RUsersList.Items(ShortCount), ListItem)
                For i = 0 To LUsersList.Items.Count - 1
                    LItem = CType(LUsersList.Items(i), ListItem)
                    If RItem.ID = LItem.ID Then
                        ' Exit For is required: the inner loop's upper bound was fixed before the
                        ' removal, so continuing would index past the shortened list.
                        LUsersList.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
            Next
            LUsersList.Refresh()

        Catch Ex As Exception

        End Try

    End Sub

#End Region

#Region " LUserList"

    Private Sub GetLUsersList()

        Dim ShortCount As Short
        Dim MyListItem As New ListItem
        Dim dsBasicData As DataSet
        dsBasicData = New DataSet
        ' Unlike GetRUsersList, there is no Try here, so a missing file or a non-numeric CodeID
        ' throws out of the Load handler.
        dsBasicData.ReadXml(Application.StartupPath & "\BasicData.Xml", XmlReadMode.Auto)
        LUsersList.Items.Clear()

        For ShortCount = 0 To dsBasicData.Tables(0).Rows.Count - 1
            If Not dsBasicData.Tables(0).Rows(ShortCount).Item("CodeID") = "TASI" Then
                MyListItem = New ListItem(CStr(dsBasicData.Tables(0).Rows(ShortCount).Item("Company")), CShort(dsBasicData.Tables(0).Rows(ShortCount).Item("CodeID")))
                LUsersList.Items.Add(MyListItem)
            End If
        Next
        ' Sorting also places items moved back later into alphabetical position. The right list
        ' keeps insertion order, which becomes the row order on save.
        LUsersList.Sorted = True

    End Sub

#End Region

#Region " LtoR"

    Private Sub btn_LtoR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LtoR.Click
        Dim MyListItem As New ListItem
        If LUsersList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        MyListItem = CType(LUsersList.SelectedItem, ListItem)
        RUsersList.Items.Add(MyListItem)
        LUsersList.Items.Remove(MyListItem)

    End Sub

#End Region

#Region " All LtoR"

    Private Sub btn_AllLtoR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AllLtoR.Click
        Dim ShortCount As Short
        Dim MyListItem As New ListItem
        ' All items are copied first and the source is cleared once afterwards; removing inside
        ' the loop would shift the indices being walked.
        For ShortCount = 0 To LUsersList.Items.Count - 1
            MyListItem = CType(LUsersList.Items(ShortCount), ListItem)
            RUsersList.Items.Add(MyListItem)
        Next
        LUsersList.Items.Clear()

    End Sub

#End Region

#Region " RtoL"

    Private Sub btn_RtoL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RtoL.Click
        Dim MyListItem As New ListItem
        If RUsersList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        MyListItem = CType(RUsersList.SelectedItem, ListItem)
        LUsersList.Items.Add(MyListItem)
        RUsersList.Items.Remove(MyListItem)

    End Sub

#End Region

#Region " All RtoL"

    Private Sub btn_AllRtoL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AllRtoL.Click
        Dim ShortCount As Short
        Dim MyListItem As New ListItem
        For ShortCount = 0 To RUsersList.Items.Count - 1
            MyListItem = CType(RUsersList.Items(ShortCount), ListItem)
            LUsersList.Items.Add(MyListItem)
        Next
        RUsersList.Items.Clear()

    End Sub

#End Region

#Region " Save"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim ShortCount As Short
        Dim MyListItem As New ListItem

        Dim dsBasicData As New DataSet
        Dim dsMyStocks As New DataSet
        Dim myRow As DataRow
        dsBasicData.ReadXml(Application.StartupPath & "\BasicData.Xml", XmlReadMode.Auto)

        ' Copy brings over the schema and rows; clearing the rows keeps just the columns, so
        ' NewRow has the same layout as BasicData.
        dsMyStocks.Tables.Add(dsBasicData.Tables(0).Copy())

        dsMyStocks.Tables(0).Rows.Clear()

        Dim MyDvTable As DataView = dsBasicData.Tables(0).DefaultView
        ' At least one TASI row must exist, because Item(0) below throws on an empty view; the
        ' first match is used.
        MyDvTable.RowFilter = "CodeID='TASI'"

        myRow = dsMyStocks.Tables(0).NewRow()

        ' Columns are filled by position, so the target table's first six columns receive these
        ' six fields in this order.
        myRow(0) = MyDvTable.Item(0).Row.Item("CodeID")
        myRow(1) = MyDvTable.Item(0).Row.Item("Company")

        myRow(2) = MyDvTable.Item(0).Row.Item("C_Type")
        myRow(3) = MyDvTable.Item(0).Row.Item("C_Sh")
        myRow(4) = MyDvTable.Item(0).Row.Item("V1")
        myRow(5) = MyDvTable.Item(0).Row.Item("V2")

        dsMyStocks.Tables(0).Rows.Add(myRow)

        For ShortCount = 0 To RUsersList.Items.Count - 1
            MyListItem = CType(RUsersList.Items(ShortCount), ListItem)
            ' The same view is re-filtered for each selected item; for an item with ID 1010 the
            ' filter becomes CodeID='1010' and Item(0) is its matching BasicData row.
            MyDvTable.RowFilter = "CodeID='" & MyListItem.ID & "'"
            myRow = dsMyStocks.Tables(0).NewRow()

            myRow(0) = MyDvTable.Item(0).Row.Item("CodeID")
            myRow(1) = MyDvTable.Item(0).Row.Item("Company")

            myRow(2) = MyDvTable.Item(0).Row.Item("C_Type")
            myRow(3) = MyDvTable.Item(0).Row.Item("C_Sh")
            myRow(4) = MyDvTable.Item(0).Row.Item("V1")
            myRow(5) = MyDvTable.Item(0).Row.Item("V2")

            dsMyStocks.Tables(0).Rows.Add(myRow)

        Next

        ' Overwrites MyStocks.Xml with data only and no schema; GetRUsersList infers the layout
        ' again when it reads the file back.
        dsMyStocks.WriteXml(Application.StartupPath & "\MyStocks.Xml", XmlWriteMode.IgnoreSchema)

        MsgBox("تمت عملية الحفظ بنجاح", MsgBoxStyle.Information, "النظام الرقمي المتكامل")

    End Sub

#End Region

#Region " LUsersList_DoubleClick"

    ''' <summary>
    ''' Same move as btn_LtoR_Click, triggered by double-clicking the left list.
    ''' </summary>
    Private Sub LUsersList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LUsersList.DoubleClick

        Dim MyListItem As New ListItem
        If LUsersList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        MyListItem = CType(LUsersList.SelectedItem, ListItem)
        RUsersList.Items.Add(MyListItem)
        LUsersList.Items.Remove(MyListItem)

    End Sub

#End Region

#Region " RUsers_DoubleClick"

    ''' <summary>
    ''' Same move as btn_RtoL_Click, triggered by double-clicking the right list.
    ''' </summary>
    Private Sub RUsersList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RUsersList.DoubleClick

        Dim MyListItem As New ListItem
        If RUsersList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        MyListItem = CType(RUsersList.SelectedItem, ListItem)
        LUsersList.Items.Add(MyListItem)
        RUsersList.Items.Remove(MyListItem)

    End Sub

#End Region

End Class
