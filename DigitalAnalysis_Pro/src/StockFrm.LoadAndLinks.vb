' Starts the main window, then swaps the analysis views shown in the PAnl panel. The load handler
' needs a live connection and a successful login and ends the process if either is missing. It
' then restores the mute checkbox from a text file, shows the version and subscription details,
' runs the history dialog, downloads live data once, enables the timers and opens view 1. Most
' link handlers follow one order: DisposeActiveWindow clears the panel for the current FrmID,
' FrmID is set to the new view, and CreateWindow builds and adds that view. FrmID is the shared
' state that ties these together, so it must name the view currently in the panel. Timer1 starts a
' live-data download thread, kept in t2, and Timer2 refreshes once that thread has stopped.
Imports System.IO
Imports System.Data.SqlClient
Imports DigitalAnalysis_Pro.DataProcessing
Imports AnalysisTable

Partial Public Class StockFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The order of steps matters. The connection and login checks come first and call End on
    ''' failure, so nothing else loads without them. FrmID is reset to 0 just before GetMainTable.
    ''' </summary>
    Private Sub StockFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim oReader As System.IO.StreamReader
        Dim CnnChk As New CheckConnection
        ' With no connection, the message box is shown and End terminates the whole application at
        ' once, skipping the rest of the load.
        If (CnnChk.IsConnected() = False) Then
            MsgBox("  فضلاً اجري عملية الإتصال اولاً", MsgBoxStyle.Question, "انت تعمل حالياً بدون اتصال")
            End
        Else
            CLSys.DateCondition.DateNow = GetDateNow.ToShortDateString

            ' Authenticated is checked twice. The first check decides whether to show the modal
            ' Login dialog, and the second runs after it closes, so a cancelled or failed login
            ' ends the process.
            If (Authenticated = False) Then
                Dim lf As Login
                lf = New Login
                lf.ShowDialog()
            End If
            If (Authenticated = False) Then
                End
            End If

        End If
        Try

            ' The first line of SttCl.dll in the startup folder is read as text and converted to
            ' Boolean. Text such as True or False sets the checkbox; text CType cannot convert
            ' throws, and the checkbox keeps its designer value.
            oReader = New System.IO.StreamReader(Application.StartupPath + "\SttCl.dll")
            Dim Muted As Boolean = CType(oReader.ReadLine(), Boolean)
            oReader.Close()
            CheckBox1.Checked = Muted
        Catch ex As Exception
            ' A reader that failed to open is still Nothing here, so the file is closed only when
            ' the error came after opening, such as from the conversion.
            If oReader IsNot Nothing Then oReader.Close()

        End Try
        ' Any Update.zip in the startup folder is deleted on every start.
        Dim fi1 As FileInfo = New FileInfo(Application.StartupPath & "\Update.zip")
        If (fi1.Exists()) Then
            fi1.Delete()
        End If

        NicePanel2.HeaderText = "الإصدار " & CLSys.VSys.Version
        ' GetUserEndDate is called twice, once for the header caption and once for CheckReg.
        NicePanel3.HeaderText = "ينتهي اشتراكك في  " & GetUserEndDate()
        CheckReg(GetUserEndDate())
        ' The history dialog is modal, so the load pauses here until it closes.
        Me.GetHistoryData()

        ' Timer1 ticks arrive on the UI thread, so none runs until this handler returns.
        Timer1.Enabled = True
        Me.WindowState = FormWindowState.Maximized
        MakeRSTable(False)
        ' The first live download runs synchronously here, before any Timer1 tick starts one on a
        ' worker thread.
        GetLiveDataAndActiveCnn.GetLiveData()
        DisposeActiveWindow()
        ' FrmID 0 matches no case in DisposeActiveWindow, so the call inside GetMainTable only
        ' empties the panel before view 1 is built.
        FrmID = 0
        GetMainTable()
        GetMsg()
        ' Image.FromFile keeps the GIF file locked for as long as the image is alive.
        Pic1.Image = System.Drawing.Image.FromFile((Application.StartupPath & "/2332.gif"))
        cmb_Type.SelectedIndex = 0
        cmb_Sh.SelectedIndex = 0

        Me.Opacity = 1.0
        NicePanel2.FlashHeader()

    End Sub

    ''' <summary>
    ''' t2 stays Nothing until Timer1 first starts a download while the market is open, so no
    ''' refresh happens before that. t2 keeps its stopped thread until Timer1 replaces it, so every
    ''' tick after a download finishes calls RefreshData again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If (Not t2 Is Nothing) Then
            If (t2.ThreadState = System.Threading.ThreadState.Stopped) Then
                RefreshData()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' Live data is fetched only while the MarketState header shows the open caption. The
        ' thread is kept in t2 so Timer2 can see when it finishes, and a tick during a running
        ' download replaces t2 with a second thread.
        If (MarketState.HeaderText = "السوق مفتوح") Then
            t2 = New System.Threading.Thread(AddressOf GetLiveData)

            t2.Start()


        End If
        Dim t1 As System.Threading.Thread

        ' GetMsg runs on its own thread on every tick, whatever the market state, and its
        ' reference is not kept.
        t1 = New System.Threading.Thread(AddressOf GetMsg)
        t1.Start()
    End Sub
    ''' <summary>
    ''' Runs the GetLiveFileUpdate stored procedure and writes each returned row's binary first
    ''' column to 1.zip in the startup folder, in 20-byte chunks. Each row recreates the file with
    ''' FileMode.Create, so when several rows come back only the last one remains. The archive is
    ''' then passed to Client.UnZipFile. Both catch blocks are empty, so SQL and other errors end
    ''' the method quietly, with Finally closing the file and the connection.
    ''' </summary>
    Friend Shared Sub GetLiveData()
        Dim BuffSize As Integer
        BuffSize = 20
        Dim outbyte(BuffSize - 1) As Byte
        Dim retval As Long
        Dim folderPath As String
        folderPath = Application.StartupPath
        Dim RemoteData As New SqlConnection(Client.ConnectionString)
        Dim myCmd As New SqlCommand("GetLiveFileUpdate", RemoteData)
        Dim startIndex As Long = 0
        Dim WriteData As FileStream = Nothing

        myCmd.CommandType = CommandType.StoredProcedure
        Try
            RemoteData.Open()
            ' SequentialAccess streams the column rather than loading the whole row, which is why
            ' the bytes are read with GetBytes at increasing offsets.
            Dim reader As SqlDataReader = myCmd.ExecuteReader(CommandBehavior.SequentialAccess)
            While (reader.Read())

                WriteData = New FileStream(folderPath & "\1.zip", FileMode.Create, FileAccess.Write)
                Dim outfile As BinaryWriter = New BinaryWriter(WriteData)

                ' The offset starts again at 0 for each row's value.
                startIndex = 0

                ' Read the bytes into outbyte() and retain the number of bytes returned.
                retval = reader.GetBytes(0, startIndex, outbyte, 0, BuffSize)

                ' Continue reading and writing while there are bytes beyond the size of the buffer.
                ' A full 20-byte read means more data may follow; a short read ends the loop. A
                ' 45-byte blob gives reads of 20, 20 and 5, so two full writes and a final write
                ' of 5. A 40-byte blob ends with a read of 0, and the final write is empty.
                While retval = BuffSize

                    outfile.Write(outbyte)
                    outfile.Flush()
                    startIndex += BuffSize
                    ' Read the next set of bytes
                    retval = reader.GetBytes(0, startIndex, outbyte, 0, BuffSize)
                    Application.DoEvents()

                End While
                ' Writes only the retval bytes from the last short read, not the whole buffer.
                outfile.Write(outbyte, 0, retval)
                outfile.Flush()
                outfile.Close()
                WriteData.Close()
            End While
            myCmd = Nothing
            reader.Close()
            reader = Nothing
            RemoteData.Close()
            RemoteData = Nothing
            ' UnZipFile is given a bare file name, not a path. 1.zip is deleted only when it
            ' returns True; otherwise the archive stays until the next download overwrites it.
            If (Client.UnZipFile("1.zip")) Then
                Dim fi1 As FileInfo = New FileInfo(Application.StartupPath & "\1.zip")
                fi1.Delete()
            End If


        Catch sqlEx As SqlException
        Catch ex As Exception

        Finally
            ' Closes what an error left open: the file, and the connection with its reader.
            If WriteData IsNot Nothing Then WriteData.Close()
            If RemoteData IsNot Nothing Then RemoteData.Close()
        End Try

    End Sub

    ''' <summary>
    ''' FileInfo.Delete does nothing when the file is absent, so Data.zip is removed after the modal
    ''' dialog closes only if it exists then.
    ''' </summary>
    Private Sub GetHistoryData()

        Dim fi1 As FileInfo = New FileInfo(Application.StartupPath & "\Data.zip")
        Dim df As GetHistoryData = New GetHistoryData()
        df.ShowDialog()
        fi1.Delete()

    End Sub


    ''' <summary>
    ''' FrmID is not changed here, so this view leaves the panel only through the panel-wide dispose
    ''' loop in DisposeActiveWindow.
    ''' </summary>
    Private Sub Lnk_RS_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_RS.LinkClicked
        DisposeActiveWindow()
        rs = New RSdll.RS

        rs.RS_Grid.DataSource = RSTable
        rs.TopLevel = False
        PAnl.Controls.Add(rs)
        rs.Show()

    End Sub

    ''' <summary>
    ''' AvrM is reused across visits, and DisposeActiveWindow never disposes it. When ISAvrM is
    ''' True, the grid binds to GetLivePrToAvrM. Otherwise RSTable's filter is first reset to C_Type
    ''' and C_Sh both at least 0, then GetAvrM is bound and DFilter runs.
    ''' </summary>
    Private Sub Lnk_AvrM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_AvrM.LinkClicked
        DisposeActiveWindow()

        If (ISAvrM = True) Then
            AvrM.RS_Grid.DataSource = GetLivePrToAvrM()
        Else
            RSTable.RowFilter = "C_Type>=0 AND C_Sh>=0"
            AvrM.RS_Grid.DataSource = GetAvrM()
            DFilter()
        End If
        AvrM.TopLevel = False
        PAnl.Controls.Add(AvrM)
        AvrM.Show()
        AvrM.WindowState = FormWindowState.Maximized
        ' FrmID 9 has no case in either Select, so leaving this view runs only the panel sweep,
        ' which skips AvrM and then detaches it with Clear.
        FrmID = 9
    End Sub

    ''' <summary>
    ''' The current view is disposed before the number dialog runs, so an empty entry leaves the
    ''' panel empty.
    ''' </summary>
    Private Sub Lnk_RS_F_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_RS_F.LinkClicked
        DisposeActiveWindow()
        Dim rsi As New RSdll.RS_F_D_E

        Dim i As New InputNumber
        i.ShowDialog()
        If (i.TextBox1.Text = "") Then
            Exit Sub
        End If

        ' The entered text is converted to Int16, so text that is not a number within the Int16
        ' range throws here.
        rsi.RS_Grid.DataSource = GetRS_F_D_E(CType(i.TextBox1.Text, Int16))

        rsi.TopLevel = False
        PAnl.Controls.Add(rsi)
        rsi.Show()

    End Sub


    Private Sub Lnk_Main_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Main.LinkClicked
        GetMainTable()
    End Sub
    ''' <summary>
    ''' Shared by the Lnk_Main link and the load handler.
    ''' </summary>
    Private Sub GetMainTable()
        DisposeActiveWindow()
        FrmID = 1
        CreateWindow()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        DisposeActiveWindow()
        FrmID = 14
        CreateWindow()
        RefreshData()
    End Sub

    ''' <summary>
    ''' View 2 is refreshed inside CreateWindow, so, unlike most links here, this handler adds no
    ''' RefreshData call.
    ''' </summary>
    Private Sub Lnk_Cam_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Cam.LinkClicked
        DisposeActiveWindow()
        FrmID = 2
        CreateWindow()

    End Sub

    ''' <summary>
    ''' Views 3 to 7 and 10 to 16 are not refreshed inside CreateWindow, so each handler that opens
    ''' one calls RefreshData after the view is in the panel.
    ''' </summary>
    Private Sub Lnk_GMM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_GMM.LinkClicked
        DisposeActiveWindow()
        FrmID = 3
        CreateWindow()
        RefreshData()
    End Sub

    Private Sub Lnk_EM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_EM.LinkClicked
        DisposeActiveWindow()
        FrmID = 4
        CreateWindow()
        RefreshData()
    End Sub

    Private Sub Lnk_EO_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_EO.LinkClicked

        DisposeActiveWindow()
        FrmID = 5

        CreateWindow()
        RefreshData()

    End Sub

    Private Sub Lnk_TASI_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_TASI.LinkClicked

        DisposeActiveWindow()
        FrmID = 6
        CreateWindow()
        RefreshData()

    End Sub

    Private Sub Lnk_MS_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_MS.LinkClicked
        DisposeActiveWindow()
        FrmID = 7
        CreateWindow()
        RefreshData()
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        DisposeActiveWindow()
        FrmID = 10
        CreateWindow()
        RefreshData()

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        DisposeActiveWindow()
        FrmID = 11
        CreateWindow()
        RefreshData()

    End Sub

    ''' <summary>
    ''' Unlike Lnk_RS_F, the dialog runs before DisposeActiveWindow, so an empty entry leaves the
    ''' current view in place. NumDay is set from the entered text before view 15 is built.
    ''' </summary>
    Private Sub FebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FebLink.LinkClicked
        Dim i As New InputNumber
        i.ShowDialog()
        If (i.TextBox1.Text = "") Then
            Exit Sub
        End If
        NumDay = i.TextBox1.Text
        DisposeActiveWindow()
        FrmID = 15

        CreateWindow()


        RefreshData()
    End Sub

    ''' <summary>
    ''' Same flow as FebLink, but for FrmID 16; both write the shared NumDay.
    ''' </summary>
    Private Sub DAOLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DAOLink.LinkClicked
        Dim i As New InputNumber
        i.ShowDialog()
        If (i.TextBox1.Text = "") Then
            Exit Sub
        End If
        NumDay = i.TextBox1.Text
        DisposeActiveWindow()
        FrmID = 16

        CreateWindow()


        RefreshData()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim fit As New Form1
        fit.ShowDialog()
    End Sub

    ''' <summary>
    ''' End terminates the process as soon as this form closes, stopping other open forms and
    ''' running threads such as t2.
    ''' </summary>
    Private Sub StockFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        End
    End Sub

    ''' <summary>
    ''' FrmID 50 has no case in CreateWindow or DisposeActiveWindow, so the report is built here and
    ''' later removed by the panel sweep.
    ''' </summary>
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim s As New DayReport
        DisposeActiveWindow()
        FrmID = 50
        s.TopLevel = False
        PAnl.Controls.Add(s)
        s.Show()


    End Sub

    ''' <summary>
    ''' The same pattern as the day report, with FrmID 51.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim s As New WeekReport
        DisposeActiveWindow()
        FrmID = 51
        s.TopLevel = False
        PAnl.Controls.Add(s)
        s.Show()

    End Sub
    ''' <summary>
    ''' CType to String formats the value using the current culture.
    ''' </summary>
    Private Sub CalcEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Label5.Text = CType(CalcEdit1.Value, String)
    End Sub
    ''' <summary>
    ''' Checking MyStocks disables cmb_Type, cmb_Sh and Button1 and rebuilds the table with
    ''' MakeRSTable(True); clearing it enables them again and rebuilds with False. RefreshData runs
    ''' in both cases.
    ''' </summary>
    Private Sub MyStocks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyStocks.CheckedChanged


        If (MyStocks.Checked = True) Then
            cmb_Type.Enabled = False
            cmb_Sh.Enabled = False
            Button1.Enabled = False
            MakeRSTable(True)

        Else
            cmb_Type.Enabled = True
            cmb_Sh.Enabled = True
            Button1.Enabled = True
            MakeRSTable(False)
        End If

        RefreshData()
    End Sub

    ''' <summary>
    ''' Builds a parent table of three category labels with IDs 1 to 3. Its ID column is related to
    ''' the second column of the GetMsgHistory table, so the grid can show each category's messages
    ''' as child rows. Any error in building the view is shown in a message box.
    ''' </summary>
    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        Try

            Dim x As MsgInP.Form1
            x = New MsgInP.Form1
            DisposeActiveWindow()
            FrmID = 53

            x.TopLevel = False
            Dim objTable As DataTable = New DataTable()
            Dim ds As New DataSet()
            objTable.Columns.Add("ID", Type.GetType("System.Int16"))
            objTable.Columns.Add("Type", Type.GetType("System.String"))
            Dim dtRow As DataRow

            dtRow = objTable.NewRow()
            dtRow(0) = 1
            dtRow(1) = "الرسائل اللحظيه لمتابعة السوق"
            objTable.Rows.Add(dtRow)

            dtRow = objTable.NewRow()
            dtRow(0) = 2
            dtRow(1) = "اعلانات هيئة سوق المال"
            objTable.Rows.Add(dtRow)

            dtRow = objTable.NewRow()
            dtRow(0) = 3
            dtRow(1) = "اعلانات الشركات"
            objTable.Rows.Add(dtRow)

            ds.Tables.Add(objTable)
            ds.Tables.Add(GetMsgHistory())
            ' Adding the relation also adds a foreign-key constraint. A history row whose second
            ' column matches no ID, or a column of a different type, throws here and reaches the
            ' catch.
            ds.Relations.Add("OrderDetails", _
                                ds.Tables(0).Columns(0), _
                                ds.Tables(1).Columns(1))
            ' The view comes from a DataViewManager so the grid can follow the OrderDetails
            ' relation to the child rows.
            Dim dvm As New DataViewManager(ds)
            Dim dv As DataView = dvm.CreateDataView(ds.Tables(0))
            x.gridControl1.DataSource = dv
            x.gridControl1.LookAndFeel.UseDefaultLookAndFeel = False
            x.gridControl1.LookAndFeel.SkinName = "Money Twins"

            PAnl.Controls.Add(x)
            x.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' View 52 is not refreshed here, and FrmID 52 has no case in DisposeActiveWindow, so the panel
    ''' sweep removes it.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        DisposeActiveWindow()
        FrmID = 52
        CreateWindow()
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked

        ' FrmID 59 has no case in either Select. Unlike the views above, TopLevel is not set here,
        ' and the control is docked to fill the panel.
        Dim x As MyStocks
        x = New MyStocks
        DisposeActiveWindow()
        FrmID = 59
        PAnl.Controls.Add(x)
        x.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        DisposeActiveWindow()
        FrmID = 12
        CreateWindow()
        RefreshData()
    End Sub

    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        DisposeActiveWindow()
        FrmID = 13
        CreateWindow()
        RefreshData()
    End Sub

    ''' <summary>
    ''' Builds the view for the current FrmID, stores it in that view's field and adds it to PAnl as
    ''' a non-top-level child. Only cases 1 and 2 call RefreshData before the view is shown. IDs
    ''' without a case, such as 0, 9, 50, 51, 53 and 59, build nothing.
    ''' </summary>
    Private Sub CreateWindow()
        Select Case FrmID
            Case 1
                G_GT = New RSdll.GTable1

                RefreshData()
                G_GT.TopLevel = False
                PAnl.Controls.Add(G_GT)
                G_GT.Show()
            Case 2
                G_Cam = New AnalysisTable.Camarilla
                RefreshData()
                G_Cam.TopLevel = False
                PAnl.Controls.Add(G_Cam)
                G_Cam.Show()
            Case 3
                G_GMM = New AnalysisTable.GM
                G_GMM.TopLevel = False
                PAnl.Controls.Add(G_GMM)
                G_GMM.Show()
            Case 4
                G_OM = New AnalysisTable.OM
                G_OM.TopLevel = False
                PAnl.Controls.Add(G_OM)
                G_OM.Show()
            Case 5
                G_EO = New AnalysisTable.ExpectedOp
                G_EO.TopLevel = False
                PAnl.Controls.Add(G_EO)
                G_EO.Show()
            Case 6
                G_TASI = New RSdll.GT
                G_TASI.TopLevel = False
                PAnl.Controls.Add(G_TASI)
                G_TASI.Show()
            Case 7
                G_MS = New DigitalAnalysisForms.MState
                G_MS.TopLevel = False
                PAnl.Controls.Add(G_MS)
                G_MS.Show()
            Case 10
                ExpRisk = New AnalysisTable.ExpRisk
                ExpRisk.TopLevel = False
                PAnl.Controls.Add(ExpRisk)
                ExpRisk.Show()


            Case 11
                ExpMogh = New RSdll.ExpMogh
                ExpMogh.TopLevel = False
                PAnl.Controls.Add(ExpMogh)
                ExpMogh.Show()


            Case 12
                G_JPC = New DigitalAnalysisForms.JPCandles
                G_JPC.TopLevel = False
                PAnl.Controls.Add(G_JPC)
                G_JPC.Dock = DockStyle.Fill
                G_JPC.Show()
            Case 13
                G_Market = New DigitalAnalysisForms.Market
                G_Market.TopLevel = False
                PAnl.Controls.Add(G_Market)
                G_Market.Show()
            Case 14
                G_Vol = New AnalysisTable.VolAnalysis
                G_Vol.TopLevel = False
                PAnl.Controls.Add(G_Vol)
                G_Vol.Show()
            Case 15
                G_Feb = New AnalysisTable.Feb
                G_Feb.TopLevel = False
                PAnl.Controls.Add(G_Feb)
                G_Feb.Show()
            Case 16
                G_DAO = New AnalysisTable.DAO
                G_DAO.TopLevel = False
                PAnl.Controls.Add(G_DAO)
                G_DAO.Show()

            Case 52
                DigS = New Digital
                DigS.TopLevel = False
                DigS.Dock = DockStyle.Fill
                PAnl.Controls.Add(DigS)
                DigS.Show()

        End Select
    End Sub
    ''' <summary>
    ''' Every ID built in CreateWindow needs a case here. Views shown without one, such as 50 to 53,
    ''' 59 and the RS views, are disposed as they leave the panel; AvrM (9) is kept for reuse.
    ''' </summary>
    Private Sub DisposeActiveWindow()
        ' Each case disposes the field built for that ID, so this must run before FrmID is
        ' changed, since FrmID picks the field.
        Select Case FrmID
            Case 1
                G_GT.Dispose()

            Case 2
                G_Cam.Dispose()
            Case 3
                G_GMM.Dispose()
            Case 4
                G_OM.Dispose()
            Case 5
                G_EO.Dispose()
            Case 6
                G_TASI.Dispose()
            Case 7
                G_MS.Dispose()
            Case 10
                ExpRisk.Dispose()
            Case 11
                ExpMogh.Dispose()
            Case 12
                G_JPC.Dispose()
            Case 13
                G_Market.Dispose()
            Case 14
                G_Vol.Dispose()
            Case 15
                G_Feb.Dispose()
            Case 16
                G_DAO.Dispose()

        End Select
        ' ToArray copies the list first because disposing a child removes it from PAnl.Controls,
        ' which would change the collection while it is being looped over.
        For Each c As Control In PAnl.Controls.Cast(Of Control).ToArray()
            If c IsNot AvrM Then c.Dispose()
        Next
        PAnl.Controls.Clear()

    End Sub

    ''' <summary>
    ''' Returns the value in the named column of the focused row, converted implicitly to String.
    ''' </summary>
    Private Function GetSelectedCodeID(ByRef GridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal CodeIDColumnName As String) As String
        Dim SelectedRow As Integer
        Dim SelectedCodeID As String = ""
        With GridView
            SelectedRow = .FocusedRowHandle
            SelectedCodeID = .GetRowCellValue(SelectedRow, CodeIDColumnName)
        End With
        Return SelectedCodeID
    End Function
    ''' <summary>
    ''' Checks every row and focuses each match, so with duplicate values the last matching row ends
    ''' up focused; with no match, the focus does not change.
    ''' </summary>
    Private Function SetRowFocused(ByRef GridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal CodeIDColumnName As String, _
                                        ByVal Value As String) As Boolean

        With GridView
            For i As Integer = 0 To .RowCount - 1
                If .GetRowCellValue(i, CodeIDColumnName) = Value Then
                    .FocusedRowHandle = i
                End If
            Next
        End With
    End Function

End Class
