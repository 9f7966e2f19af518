' Compares a live price for the company chosen in X against an entry price in Y and a quantity in
' Z, then shows either a gain or a loss. Live prices come from a tab-separated text file that
' RefreshLiveData loads into DvLivePrice. Every click handler reads row 0 of that view, so
' OK_Click must run before the others. P_Ctrl hosts one child at a time. That child is either a
' Morag form whose grid Timer1 keeps refreshing, or a DigitalSolution panel that replaces it after
' Timer1 is stopped.
Imports DigitalAnalysis_Pro.DataProcessing

Public Class Digital
    Public M1 As Short
    Dim M As Double
    ''' <summary>
    ''' RefreshLiveData replaces both the table and the filter of this view on each call, and
    ''' readers take the pr column of its first matching row.
    ''' </summary>
    Dim DvLivePrice As New DataView
    ''' <summary>
    ''' Created by ShowMor. RefreshLiveData writes to its grid while Timer1 is enabled, so it must
    ''' exist before the timer runs.
    ''' </summary>
    Dim mo As DigitalAnalysisForms.Morag
    Private Sub Digital_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bindCombo()
    End Sub


    Private Sub bindCombo()
        Dim ds As New DataSet
        ds.ReadXml(Application.StartupPath & "\BasicData.Xml", XmlReadMode.Auto)
        ' The first row of the loaded table is dropped before binding, so an empty table would
        ' throw here.
        ds.Tables(0).Rows.RemoveAt(0)
        With X
            .DataSource = ds.Tables(0)
            .DisplayMember = "Company"
            .ValueMember = "CodeID"
        End With
    End Sub


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        G_Sw.Visible = False
        G_Los.Visible = False
        RefreshLiveData()

        ' Equal prices fall to the Else branch and show a loss of 0. Example: price 12, Y 10, Z
        ' 100 gives a gain of 200, and price 8 gives (8 − 10) × 100 × −1 = 200 loss.
        If DvLivePrice(0).Row("pr") > Val(Y.Text) Then
            St1.Visible = True
            St2.Visible = False
            lbl_w.Text = (DvLivePrice(0).Row("pr") - Val(Y.Text)) * Val(Z.Text)
        Else
            St1.Visible = False
            St2.Visible = True
            lbl_los.Text = (DvLivePrice(0).Row("pr") - Val(Y.Text)) * Val(Z.Text) * -1
        End If
    End Sub
    Private Sub Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yes.Click
        ShowMor()
    End Sub
    Private Sub Los_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Los_OK.Click
        If Ch1.Checked = True Then


            ' Stops the refresh that writes to mo's grid, because P_Ctrl is cleared and given Solution
            ' instead.
            Timer1.Enabled = False
            Dim Alist As ArrayList = DataFormat.GetLastWeekFormulas(X.SelectedValue)
            Dim Solution As New DigitalSolution
            ' Each label stays visible only when its rounded formula value is at least half the
            ' live price. With a price of 20, a value of 9.99 hides lbl_1 and a value of 10 shows
            ' it.
            If Math.Round(Alist.Item(1), 2) < DvLivePrice(0).Row("pr") / 2 Then
                Solution.lbl_1.Visible = False
            Else
                Solution.lbl_1.Visible = True

            End If
            If Math.Round(Alist.Item(3), 2) < DvLivePrice(0).Row("pr") / 2 Then
                Solution.lbl_2.Visible = False
            Else
                Solution.lbl_2.Visible = True

            End If

            If Math.Round(Alist.Item(4), 2) < DvLivePrice(0).Row("pr") / 2 Then
                Solution.lbl_3.Visible = False
            Else
                Solution.lbl_3.Visible = True
            End If

            If Math.Round(Alist.Item(5), 2) < DvLivePrice(0).Row("pr") / 2 Then
                Solution.lbl_4.Visible = False
            Else
                Solution.lbl_4.Visible = True
            End If
            If Math.Round(Alist.Item(6), 2) < DvLivePrice(0).Row("pr") / 2 Then
                Solution.lbl_5.Visible = False
            Else
                Solution.lbl_5.Visible = True

            End If

            ' Placeholders in the label text are swapped for rounded values and multiples of Z.
            ' With Z 100, "3*Z" becomes 300 and "Rz" becomes 400.
            Solution.lbl_1.Text = Solution.lbl_1.Text.Replace("WL3", " " & Math.Round(Alist.Item(1), 2) & " ")
            Solution.lbl_1.Text = Solution.lbl_1.Text.Replace("3*Z", " " & 3 * Val(Z.Text) & " ")
            Solution.lbl_1.Text = Solution.lbl_1.Text.Replace("Rz", " " & 3 * Val(Z.Text) + Val(Z.Text) & " ")

            Solution.lbl_2.Text = Solution.lbl_2.Text.Replace("WS1", " " & Math.Round(Alist.Item(3), 2) & " ")
            Solution.lbl_2.Text = Solution.lbl_2.Text.Replace("5*Z", " " & 5 * Val(Z.Text) & " ")
            ' With Z 100 this placeholder becomes 900.
            Solution.lbl_2.Text = Solution.lbl_2.Text.Replace("8*Z+Z", " " & 8 * Val(Z.Text) + Val(Z.Text) & " ")

            Solution.lbl_3.Text = Solution.lbl_3.Text.Replace("WS2", " " & Math.Round(Alist.Item(4), 2) & " ")
            Solution.lbl_3.Text = Solution.lbl_3.Text.Replace("11*Z", " " & 11 * Val(Z.Text) & " ")
            Solution.lbl_3.Text = Solution.lbl_3.Text.Replace("19*Z+Z", " " & 19 * Val(Z.Text) + Val(Z.Text) & " ")

            Solution.lbl_4.Text = Solution.lbl_4.Text.Replace("WS3", " " & Math.Round(Alist.Item(5), 2) & " ")
            Solution.lbl_4.Text = Solution.lbl_4.Text.Replace("23*Z", " " & 23 * Val(Z.Text) & " ")
            Solution.lbl_4.Text = Solution.lbl_4.Text.Replace("42*Z+Z", " " & 42 * Val(Z.Text) + Val(Z.Text) & " ")

            Solution.lbl_5.Text = Solution.lbl_5.Text.Replace("WS4", " " & Math.Round(Alist.Item(6), 2) & " ")
            Solution.lbl_5.Text = Solution.lbl_5.Text.Replace("47*Z", " " & 47 * Val(Z.Text) & " ")
            Solution.lbl_5.Text = Solution.lbl_5.Text.Replace("89*Z+Z", " " & 89 * Val(Z.Text) + Val(Z.Text) & " ")
            Solution.lbl_WS2.Text = Solution.lbl_WS2.Text.Replace("WS2", " " & Math.Round(Alist.Item(4), 2) & " ")
            P_Ctrl.Dock = DockStyle.Fill
            Solution.Dock = DockStyle.Fill
            ' Children are disposed before the clear, because Controls.Clear only detaches them.
            ' Iterating a copied array avoids changing the collection while it is enumerated,
            ' since Dispose removes each child from its parent.
            For Each c As Control In P_Ctrl.Controls.Cast(Of Control).ToArray()
                c.Dispose()
            Next
            P_Ctrl.Controls.Clear()
            P_Ctrl.Controls.Add(Solution)
            Solution.Show()
        Else
            ' When Ch1 is unchecked, no solution is built and only G_Los is shown.
            G_Los.Visible = True
        End If
    End Sub
    Private Sub OK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK1.Click
        ' Me.M holds the quantity to sell, for example 0.5 × 200 =
        ' 100.
        Dim SellRatio As Single
        ' The first checked option wins. If none is checked, the message box is shown and nothing
        ' else changes.
        If r_1.Checked Then
            SellRatio = 1
        ElseIf R_75.Checked Then
            SellRatio = 0.75
        ElseIf R_5.Checked Then
            SellRatio = 0.5
        ElseIf R_25.Checked Then
            SellRatio = 0.25
        Else
            MsgBox("فضلاً حدد الخيار المطلوب", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "النظام الرقمي المتكامل")
            Exit Sub
        End If
        Dim Alist As ArrayList = DataFormat.GetLastWeekFormulas(X.SelectedValue)
        Me.M = SellRatio * Val(Z.Text)
        lbl_m.Text = Me.M
        ' The realized loss is M × (Y − price). For example, M 100, Y 10 and price 8 give 200.
        lbl_RealLose.Text = (Me.M * (Val(Y.Text) - DvLivePrice(0).Row("pr")))
        lbl_L3.Text = Math.Round(DataFormat.GetSinglCompany(X.SelectedValue), 2)
        lbl_m1.Text = Me.M
        lbl_Wl3.Text = Math.Round(Alist.Item(1), 2)
        G_Sw.Visible = True
        ShowMor()
    End Sub
    Sub ShowMor()
        ' The timer is enabled before mo is assigned, but ticks run on the same UI thread, so no
        ' Tick can reach RefreshLiveData before the new Morag is in place.
        Timer1.Enabled = True
        mo = New DigitalAnalysisForms.Morag
        mo.TopLevel = False
        For Each c As Control In P_Ctrl.Controls.Cast(Of Control).ToArray()
            c.Dispose()
        Next
        P_Ctrl.Controls.Clear()
        P_Ctrl.Controls.Add(mo)
        ' The initial grid fill uses the current DvLivePrice row, so RefreshLiveData must already
        ' have run.
        mo.RS_Grid.DataSource = DataFormat.GetMgain(X.SelectedValue, Val(Y.Text), Val(Z.Text), DvLivePrice(0).Row("pr"))
        mo.Dock = DockStyle.Fill
        mo.Show()
    End Sub

    Private Sub RefreshLiveData()
        ' The file is reloaded on every call, so each tick sees fresh prices. The filter keeps
        ' only rows whose Code equals the selected value.
        DvLivePrice.Table = DataSource.GetLiveDataFromTextFile(vbTab, Application.StartupPath + "\1.txt")
        DvLivePrice.RowFilter = "Code='" & X.SelectedValue & "'"
        ' Timer1's enabled state serves as the flag that mo exists and is displayed.
        If Timer1.Enabled = True Then
            mo.RS_Grid.DataSource = DataFormat.GetMgain(X.SelectedValue, Val(Y.Text), Val(Z.Text), DvLivePrice(0).Row("pr"))
        End If
    End Sub

    ''' <summary>
    ''' Each tick reloads prices and, through RefreshLiveData, refreshes mo's grid.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RefreshLiveData()
    End Sub
End Class
