' Refreshes whichever analysis grid the form is showing, filters the shared price table by the two
' combo boxes, and handles user messages, market state, subscription reminders and the message
' opt-out setting. FrmID picks the grid in RefreshData, which gives that grid a new DataSource
' from a DataFormat member and then tries to refocus the row whose CodeID was selected before.
' DFilter writes a RowFilter from the combo indexes and only then calls RefreshData, so the
' refresh runs after the new filter is in place. GetMsg reads the user's latest message through
' Client, applies the market state to the MarketState header and PriceData.EndDay, and shows the
' message unless CheckBox1 is checked; CheckBox1's state is also written to a file in the startup
' folder.
Imports System.Data.SqlClient
Imports DigitalAnalysis_Pro.DataProcessing
Imports DigitalAnalysis_Pro.Client
Imports System.IO

Partial Public Class StockFrm
    Inherits System.Windows.Forms.Form

#Region "Global Functions"

#Region "Refresh Data"
    ''' <summary>
    ''' Each case follows the same three steps: remember the focused CodeID, swap in the new
    ''' DataSource and refresh it, then refocus that CodeID. The order matters, because reading the
    ''' selection after the swap would return a row from the new data instead of the one the user
    ''' had selected.
    ''' </summary>
    Private Sub RefreshData()
        ' Any exception raised while refreshing is caught and discarded, so a failure part way
        ' through a case leaves that grid in whatever state it had reached.
        Try

            ' FrmID 8 has an empty case and any value not listed matches no case, so for those
            ' values nothing is refreshed.
            Select Case FrmID
                Case 1
                    currentSelectedID = GetSelectedCodeID(G_GT.RS_Grid.DefaultView, "CodeID")
                    G_GT.RS_Grid.DataSource = DataFormat.GTable
                    G_GT.RS_Grid.RefreshDataSource()
                    ' Unlike the other cases, the value returned by SetRowFocused is not stored
                    ' back into currentSelectedID here.
                    SetRowFocused(G_GT.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 2
                    currentSelectedID = GetSelectedCodeID(G_Cam.Camarilla_Grid.DefaultView, "CodeID")
                    G_Cam.Camarilla_Grid.DataSource = DataFormat.GetCamarilla
                    G_Cam.Camarilla_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_Cam.Camarilla_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 3
                    currentSelectedID = GetSelectedCodeID(G_GMM.RS_Grid.DefaultView, "CodeID")
                    G_GMM.RS_Grid.DataSource = DataFormat.GetGMM
                    G_GMM.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_GMM.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 4
                    currentSelectedID = GetSelectedCodeID(G_OM.RS_Grid.DefaultView, "CodeID")
                    G_OM.RS_Grid.DataSource = DataFormat.GetOM
                    G_OM.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_OM.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 5
                    currentSelectedID = GetSelectedCodeID(G_EO.RS_Grid.DefaultView, "CodeID")
                    G_EO.RS_Grid.DataSource = DataFormat.ExpectedOperations()
                    G_EO.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_EO.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                    ' The trend text from DataFormat.GetTASITrind colours the three labels green
                    ' or maroon for the two values tested; any other value leaves the colours and
                    ' the l3 text as they were from the previous refresh.
                    Dim TrindState As String = DataFormat.GetTASITrind
                    If TrindState = "صعود" Then
                        G_EO.l1.BackColor = Color.FromArgb(192, 255, 192)
                        G_EO.l1.ForeColor = Color.Green
                        G_EO.l2.BackColor = Color.FromArgb(192, 255, 192)
                        G_EO.l2.ForeColor = Color.Green
                        G_EO.l3.BackColor = Color.FromArgb(192, 255, 192)
                        G_EO.l3.ForeColor = Color.Green
                        G_EO.l3.Text = "جيد للعمل"
                    ElseIf TrindState = "هبوط" Then
                        G_EO.l1.BackColor = Color.FromArgb(255, 192, 192)
                        G_EO.l1.ForeColor = Color.Maroon
                        G_EO.l2.BackColor = Color.FromArgb(255, 192, 192)
                        G_EO.l2.ForeColor = Color.Maroon
                        G_EO.l3.BackColor = Color.FromArgb(255, 192, 192)
                        G_EO.l3.ForeColor = Color.Maroon
                        G_EO.l3.Text = "الرجاء الحذر"
                    End If

                    ' Visibility depends only on DataFormat.TASITr, separately from the trend
                    ' colouring, so the labels can be coloured yet hidden.
                    If DataFormat.TASITr = True Then
                        G_EO.l1.Visible = True
                        G_EO.l2.Visible = True
                        G_EO.l3.Visible = True
                    Else
                        G_EO.l1.Visible = False
                        G_EO.l2.Visible = False
                        G_EO.l3.Visible = False
                    End If

                Case 6
                    currentSelectedID = GetSelectedCodeID(G_TASI.RS_Grid.DefaultView, "CodeID")
                    G_TASI.RS_Grid.DataSource = DataFormat.GetTASI
                    G_TASI.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_TASI.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 7
                    currentSelectedID = GetSelectedCodeID(G_MS.RS_Grid.DefaultView, "CodeID")
                    G_MS.RS_Grid.DataSource = DataFormat.GetMState
                    G_MS.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_MS.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 9
                    currentSelectedID = GetSelectedCodeID(AvrM.RS_Grid.DefaultView, "CodeID")
                    AvrM.RS_Grid.DataSource = DataFormat.GetLivePrToAvrM
                    AvrM.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(AvrM.RS_Grid.DefaultView, "CodeID", currentSelectedID)


                Case 10
                    currentSelectedID = GetSelectedCodeID(ExpRisk.RS_Grid.DefaultView, "CodeID")
                    ExpRisk.RS_Grid.DataSource = DataFormat.ExpectedOperationsForRisk
                    ExpRisk.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(ExpRisk.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 11
                    currentSelectedID = GetSelectedCodeID(ExpMogh.RS_Grid.DefaultView, "CodeID")
                    ExpMogh.RS_Grid.DataSource = DataFormat.NewExpMogh
                    ExpMogh.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(ExpMogh.RS_Grid.DefaultView, "CodeID", currentSelectedID)

                ' This grid takes no CodeID snapshot, so the selection is not restored after a
                ' refresh.
                Case 12
                    G_JPC.RS_Grid.DataSource = DataFormat.GetJPCandles
                    G_JPC.RS_Grid.RefreshDataSource()

                Case 13
                    currentSelectedID = GetSelectedCodeID(G_Market.RS_Grid.DefaultView, "CodeID")
                    G_Market.RS_Grid.DataSource = DataFormat.MarketMonitoring
                    G_Market.RS_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_Market.RS_Grid.DefaultView, "CodeID", currentSelectedID)
                Case 14

                    currentSelectedID = GetSelectedCodeID(G_Vol.Vol_Grid.DefaultView, "CodeID")
                    G_Vol.Vol_Grid.DataSource = DataFormat.VolAnalysis
                    G_Vol.Vol_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_Vol.Vol_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 15
                    currentSelectedID = GetSelectedCodeID(G_Feb.Camarilla_Grid.DefaultView, "CodeID")
                    ' NumDay is passed through to DataFormat.Feb, so the rows depend on that
                    ' form-level value when the refresh runs; the DAO case below does the same.
                    G_Feb.Camarilla_Grid.DataSource = DataFormat.Feb(NumDay)
                    G_Feb.Camarilla_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_Feb.Camarilla_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 16
                    currentSelectedID = GetSelectedCodeID(G_DAO.Camarilla_Grid.DefaultView, "CodeID")
                    G_DAO.Camarilla_Grid.DataSource = DataFormat.DAO(NumDay)
                    G_DAO.Camarilla_Grid.RefreshDataSource()
                    currentSelectedID = SetRowFocused(G_DAO.Camarilla_Grid.DefaultView, "CodeID", currentSelectedID)

                Case 8

            End Select

        Catch ex As Exception
        End Try


    End Sub

#End Region

#Region "Filter Data Col Filter"
    ''' <summary>
    ''' Ends the session on the server side first, then the End statement stops the process at once,
    ''' so form closing events do not run.
    ''' </summary>
    Private Sub Lnk_Exit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Exit.LinkClicked
        Client.EndSession()
        End

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DFilter()
    End Sub
    ''' <summary>
    ''' Index 0 in either combo means no restriction on that column; any higher index is used
    ''' directly as the C_Type or C_Sh value to match.
    ''' </summary>
    Private Sub DFilter()

        ' For the moving-average view the combo filter is also applied to PriceData.ReAvrM, which
        ' is set as the grid's source before the shared RowFilter is updated.
        If FrmID = 9 Then
            AvrM.RS_Grid.DataSource = Filter(PriceData.ReAvrM)
        End If

        If Me.cmb_Type.SelectedIndex = 0 And Me.cmb_Sh.SelectedIndex = 0 Then

            PriceData.RSTable.RowFilter = "C_Type>=0 AND C_Sh>=0"

        ElseIf Me.cmb_Type.SelectedIndex > 0 And Me.cmb_Sh.SelectedIndex = 0 Then
            ' Example: type index 2 and share index 0 give "C_Type=2 OR C_Type=0", so rows with
            ' C_Type 0 always pass together with the chosen type.
            PriceData.RSTable.RowFilter = "C_Type=" & Me.cmb_Type.SelectedIndex & " OR C_Type=0"
        ElseIf Me.cmb_Type.SelectedIndex = 0 And Me.cmb_Sh.SelectedIndex > 0 Then
            PriceData.RSTable.RowFilter = "C_Sh=" & Me.cmb_Sh.SelectedIndex & " OR C_Sh=0"
        Else
            ' AND binds tighter than OR, so type 2 and share 3 give "(C_Type=2 AND C_Sh=3) OR
            ' C_Type=0", and rows with C_Type 0 pass whatever their C_Sh is.
            PriceData.RSTable.RowFilter = "C_Type=" & Me.cmb_Type.SelectedIndex & " AND C_Sh=" & Me.cmb_Sh.SelectedIndex & " OR C_Type=0"
        End If

        ' Refreshing after the RowFilter is set means the grid for the current FrmID is rebuilt
        ' with the new filter in place.
        RefreshData()

    End Sub
    ''' <summary>
    ''' Applies the same four-way rule as DFilter to the table's DefaultView and returns the
    ''' DataTable that view belongs to.
    ''' </summary>
    Private Function Filter(ByVal dt As DataTable) As DataTable
        Dim dv As DataView = dt.DefaultView
        If Me.cmb_Type.SelectedIndex = 0 And Me.cmb_Sh.SelectedIndex = 0 Then

            dv.RowFilter = "C_Type>=0 AND C_Sh>=0"

        ElseIf Me.cmb_Type.SelectedIndex > 0 And Me.cmb_Sh.SelectedIndex = 0 Then
            dv.RowFilter = "C_Type=" & Me.cmb_Type.SelectedIndex & " OR C_Type=0"
        ElseIf Me.cmb_Type.SelectedIndex = 0 And Me.cmb_Sh.SelectedIndex > 0 Then
            dv.RowFilter = "C_Sh=" & Me.cmb_Sh.SelectedIndex & " OR C_Sh=0"
        Else
            dv.RowFilter = "C_Type=" & Me.cmb_Type.SelectedIndex & " AND C_Sh=" & Me.cmb_Sh.SelectedIndex & " OR C_Type=0"
        End If

        Return dv.Table
    End Function
#End Region

#Region "Get User Message"
    ''' <summary>
    ''' A SessionUserID of "0" skips the whole routine, so no message, market state or EndDay update
    ''' happens for that user.
    ''' </summary>
    Private Sub GetMsg()
        Dim MsgTitle As String
        Dim MsgID As Integer
        Dim Msgtxt As String

        If Not Client.SessionUserID.ToString = "0" Then

            Dim myReader As SqlDataReader = Client.GetMsgByUserID(Client.SessionUserID)
            Try
            If myReader.HasRows Then
                ' Each row overwrites the three values, so only the last row returned by the
                ' reader is kept; columns are read as text, id and title in that order.
                While myReader.Read
                    Msgtxt = myReader(0)
                    MsgID = myReader(1)
                    MsgTitle = myReader(2)
                End While

            End If
            Finally
                ' The reader is closed in Finally so it is released even if reading a column
                ' fails.
                myReader.Close()
            End Try

            ' This marker text clears the message and ends both the session and the process, so
            ' nothing after it runs.
            If Msgtxt = "#@#" Then
                Client.ClearMsg(Client.SessionUserID, MsgID)
                Client.EndSession()
                End
            End If

            ' Codes 0 and 2 both show the closed header, but only 2 sets PriceData.EndDay; any
            ' other code leaves the header and EndDay unchanged.
            Select Case Client.GetMarketState()
                Case 1
                    MarketState.HeaderText = "السوق مفتوح"
                    MarketState.Style.HeaderStyle.ForeColor = Color.GreenYellow
                    PriceData.EndDay = False
                Case 0
                    MarketState.HeaderText = "السوق مغلق"
                    MarketState.Style.HeaderStyle.ForeColor = Color.Red
                    PriceData.EndDay = False
                Case 2
                    MarketState.HeaderText = "السوق مغلق"
                    MarketState.Style.HeaderStyle.ForeColor = Color.Red
                    PriceData.EndDay = True
            End Select

            ' A non-zero id is cleared after reading, so the same message is not fetched again on
            ' the next call.
            If Not MsgID = 0 Then
                Client.ClearMsg(Client.SessionUserID, MsgID)
            End If

            If Not Msgtxt = "" Then
                ' Checking CheckBox1 turns off only the pop-up; the message is still cleared on
                ' the server above.
                If CheckBox1.Checked = False Then
                    MessageBox.Show(MsgTitle & vbNewLine & vbNewLine & Msgtxt & vbNewLine & vbNewLine & "=====================================================================================" & vbNewLine & "لا تُعبر هذه الرسالة عن قراءات النظام الرقمي وانما هي آراء محللين وخبراء ومن لا يرغب في استقبالها بالامكان تعطيلها من القائمة اليمنى", " فريق النظام الرقمي المتكامل", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
                End If
            End If

        End If

    End Sub
#End Region

#Region "Check Register"
    ''' <summary>
    ''' Nothing is shown once the expiry date has passed, or when more than seven days remain.
    ''' </summary>
    Private Sub CheckReg(ByVal DateExp As Date)
        Dim Start As Date
        Dim [End] As Date
        If DateExp >= Date.Now Then
            Start = Date.Parse(Date.Now)
            [End] = Date.Parse(DateExp)
            Dim ts As TimeSpan = [End].Subtract(Start).Duration()
            ' Days counts whole days and 1 is added: an expiry 2 days and 5 hours away gives 3 and
            ' the numbered reminder, while anything under 24 hours gives 1 and the single-day
            ' wording.
            Select Case ts.Days + 1
                Case 7, 6, 5, 4, 3
                    MessageBox.Show("عزيزي العميل" & vbNewLine & vbNewLine & vbNewLine & " نذكركم بأنه لم يتبقى على اشتراككم الحالي سوي  " & ts.Days + 1 & "  ايام" & vbNewLine & vbNewLine & vbNewLine & "نشكركم لإختياركم النظام الرقمي المتكامل", " فريق النظام الرقمي المتكامل", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, CType(MessageBoxOptions.RtlReading, MessageBoxOptions))
                Case 2
                    MessageBox.Show("عزيزي العميل" & vbNewLine & vbNewLine & vbNewLine & " نذكركم بأنه لم يتبقى على اشتراككم الحالي سوي  يومان" & vbNewLine & vbNewLine & vbNewLine & "نشكركم لإختياركم النظام الرقمي المتكامل", " فريق النظام الرقمي المتكامل", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, CType(MessageBoxOptions.RtlReading, MessageBoxOptions))
                Case 1
                    MessageBox.Show("عزيزي العميل" & vbNewLine & vbNewLine & vbNewLine & " نذكركم بأنه لم يتبقى على اشتراككم الحالي سوي  يوم واحد" & vbNewLine & vbNewLine & vbNewLine & "نشكركم لإختياركم النظام الرقمي المتكامل", " فريق النظام الرقمي المتكامل", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, CType(MessageBoxOptions.RtlReading, MessageBoxOptions))
            End Select

        End If

    End Sub
#End Region

#Region "Check Text File State one time"

    ''' <summary>
    ''' Checking the box disables LinkLabel12 and unchecking enables it again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = True Then
            LinkLabel12.Enabled = False
        Else
            LinkLabel12.Enabled = True
        End If
        Dim sw As StreamWriter
        Try
            ' File.CreateText overwrites the file on each change, and Write stores the Boolean as
            ' its text form, "True" or "False".
            sw = File.CreateText(Application.StartupPath + "\SttCl.dll")
            sw.Write(Me.CheckBox1.Checked)

        Catch ex As Exception
        Finally
            ' The writer is closed only if CreateText succeeded, since sw stays Nothing when
            ' creation throws.
            If Not sw Is Nothing Then
                sw.Close()
            End If
        End Try
    End Sub
#End Region

#End Region


    Private Sub CalcEdit1_EditValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit1.EditValueChanged
        ' The calculator value is converted implicitly to text for the label each time it changes.
        Label5.Text = CalcEdit1.Value

    End Sub

End Class
