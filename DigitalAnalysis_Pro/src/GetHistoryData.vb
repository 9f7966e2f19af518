' Downloads a historical data archive from a SQL Server stored procedure into Data.zip beside the
' executable, resumes a partial file where possible, then unzips it and records the download
' against the session user. Loading the form shows it and runs StartDownLoad, which chooses
' between resuming, a full download or none, and calls GetUpdateFile to stream the data in 50-byte
' chunks. A missing connection or a SqlException sets SecStop 30 seconds ahead and enables Timer1,
' whose ticks rerun StartDownLoad. IsDownloaded is the shared result: the form closes when it is
' True, and closing while it is False ends the application.
Imports System.Data.SqlClient
Imports System.IO

Public Class GetHistoryData

    ''' <summary>
    ''' Moment at which Timer1 retries the download; set 30 seconds ahead whenever a connection
    ''' attempt fails.
    ''' </summary>
    Dim SecStop As Date

    Dim IsDownloaded As Boolean

    Private Sub GetHistoryData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The form is shown and painted before the blocking download, so its labels and progress
        ' bar are visible during it.
        Me.Show()
        Application.DoEvents()
        StartDownLoad()

        ' If the download did not finish, the form stays open so the retry timer can keep running.
        If IsDownloaded = True Then
            Me.Close()
        End If
    End Sub

    Private Sub StartDownLoad()
        Try
            Dim ConnStatus As New CheckConnection
            ' With no connection, the download is deferred to Timer1 for 30 seconds.
            If ConnStatus.IsConnected = False Then
                SecStop = Date.Now.AddSeconds(30)
                Me.Timer1.Enabled = True
                Exit Sub
            End If
            Me.Label1.Text = "فضلاً انتظر بينما يقوم النظام بتحميل البيانات التاريخية"
            Dim SizeFile As Integer = GetHistoryFileSize()
            Dim FF As New FileInfo(Application.StartupPath + "\Data.zip")
            Dim FFtxt As New FileInfo(Application.StartupPath + "\Stocks.txt")
            ' A Data.zip of the wrong length is treated as a partial download and resumed; one of
            ' the expected length counts as complete.
            If File.Exists(Application.StartupPath + "\Data.zip") = True Then
                If FF.Length <> SizeFile Then
                    Dim AArr() As String = GetRestartIndex(SizeFile, FF.Length)
                    IsDownloaded = GetUpdateFile(SizeFile, CLng(AArr(0)), CShort(AArr(1)), CLng(AArr(2)))
                Else
                    IsDownloaded = True
                End If
            ElseIf FFtxt.Exists = False Then
                IsDownloaded = GetUpdateFile(SizeFile, 0, -1, 0)
            Else
                If DataProcessing.DataSource.CheckHistoryDataFromTextFile = False Then
                    IsDownloaded = GetUpdateFile(SizeFile, 0, -1, 0)
                Else
                    IsDownloaded = True
                    If IsHistoryFileDownloaded(SessionUserID) = False Then
                        IsDownloaded = GetUpdateFile(SizeFile, 0, -1, 0)
                    End If
                End If
            End If

            If IsDownloaded = True Then
                ' The user is marked as downloaded only after the archive unzips successfully.
                Dim ok As Boolean = UnZipFile("Data.zip")
                If ok = True Then
                    SetHisDownloadedToUser(SessionUserID)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Converts the bytes already on disk into a resume point by counting 50000-byte blocks. It
    ''' returns Pos (offset within the current block), Rec (number of whole blocks) and i (equal to
    ''' FileSiz when reached). For FileSiz 120000, Rec rolls over at 50000 and 100000, giving Pos
    ''' 20000, Rec 2 and i 120000. For 100000 it gives Pos 0 and Rec 2.
    ''' </summary>
    Private Function GetRestartIndex(ByVal OrginalSize As Long, ByVal FileSiz As Long)
        Dim i As Long
        Dim Rec As Short
        Dim Pos As Long
        For i = 0 To OrginalSize
            If Pos = 50000 Then
                Rec += 1
                Pos = 0
            End If
            If i = FileSiz Then
                Exit For
            End If
            Pos += 1
        Next
        Dim StrArr(3) As String
        StrArr(0) = Pos
        StrArr(1) = Rec
        StrArr(2) = i
        Return StrArr
    End Function
    Private Function GetUpdateFile(ByVal FileSiz As Long, ByVal ReStartIndex As Long, ByVal Rec As Short, ByVal ProValue As Long) As Boolean
        Dim SqlConn As SqlConnection
        Dim SqlComm As SqlCommand
        Dim objReader As SqlDataReader
        Dim fs As FileStream
        Dim bw As BinaryWriter
        Dim RSize As Integer = 50
        Dim FromSize As Long = ReStartIndex
        Dim size As Long
        Dim Frm As New frmStatus
        Dim PartNumber As String = ""
        SqlConn = New SqlConnection(CnnHistory)
        SqlComm = New SqlCommand("GetHistoryFile", SqlConn)
        Try
            SqlComm.CommandType = CommandType.StoredProcedure
            SqlComm.CommandTimeout = 200
            SqlComm.Parameters.Add("@Rec", Rec)
            If SqlConn.State = ConnectionState.Closed Then SqlConn.Open()
            Frm.Show("فضلاً انتظر قد تستغرق هذه العملية بعض الوقت ")
            ' SequentialAccess lets GetBytes stream the binary column in pieces rather than load
            ' each row whole.
            objReader = SqlComm.ExecuteReader(CommandBehavior.SequentialAccess)
            Me.lbl_FromProValue.Visible = True
            Me.lbl_From.Visible = True
            Me.lbl_ProValue.Visible = True
            ' Progress counts 50-byte chunks, so a 1000000-byte file gives a maximum of 20000.
            Me.ProgressBar1.Maximum = FileSiz / RSize
            If FileSiz > 1048576 Then
                Me.lbl_FromProValue.Text = Math.Round(FileSiz / 1048576, 2) & " MB"
            Else
                Me.lbl_FromProValue.Text = Math.Round(FileSiz / 1024, 2) & " KB"
            End If
            Dim Pos As Integer
            If ProValue <> 0 Then
                ' Resuming at 120000 bytes starts progress at chunk 2400.
                Pos = ProValue / RSize
            End If
            While objReader.Read = True
                PartNumber = objReader("PartNumber")
                Dim buffer(RSize - 1) As Byte
                ' The file is opened in Append mode for each row, so each part follows the bytes
                ' already written.
                fs = New FileStream(Application.StartupPath + "\Data.zip", FileMode.Append, FileAccess.Write)
                bw = New BinaryWriter(fs)
                size = objReader.GetBytes(1, FromSize, buffer, 0, RSize)
                Frm.Close()
                Me.Focus()
                ' Full 50-byte reads are written whole; the loop ends on a short read, and that
                ' read's remaining size bytes are written after it.
                While size = RSize

                    bw.Write(buffer)
                    bw.Flush()
                    FromSize += RSize
                    size = objReader.GetBytes(1, FromSize, buffer, 0, RSize)
                    Me.ProgressBar1.Value = Pos
                    If Pos * RSize < 1024 Then
                        Me.lbl_ProValue.Text = Pos * RSize & " Bytes"
                    ElseIf (Pos * RSize) < 1048576 Then
                        Me.lbl_ProValue.Text = Math.Round((Pos * RSize) / 1024, 2) & " KB"
                    ElseIf Pos * RSize > 1048576 Then
                        Me.lbl_ProValue.Text = Math.Round((Pos * RSize) / 1048576, 2) & " MB"
                    End If
                    ' DoEvents keeps the form responsive and repaints progress while the download
                    ' runs on the UI thread.
                    Application.DoEvents()
                    Pos += 1
                End While
                bw.Write(buffer, 0, size)
                bw.Flush()
                bw.Close()
                fs.Close()
                ' Later rows start at offset 0 of their own column.
                FromSize = 0
                size = 0
            End While
            Me.ProgressBar1.Value = 0
            Me.lbl_FromProValue.Visible = False
            Me.lbl_From.Visible = False
            Me.lbl_ProValue.Visible = False
            objReader.Close()
            SqlConn.Close()
            IsDownloaded = True ' Mono raises Closed within Close, before the caller stores the result
            Me.Close()
            Return True
        Catch SQlEx As SqlException
            If bw IsNot Nothing Then
                bw.Close()
            End If
            If fs IsNot Nothing Then
                fs.Close()
            End If
            If objReader IsNot Nothing Then
                objReader.Close()
            End If
            If SqlConn IsNot Nothing Then
                SqlConn.Close()
            End If
            Frm.Close()
            ' SQL failures schedule a retry in 30 seconds instead of showing a message.
            SecStop = Date.Now.AddSeconds(30)
            Me.Timer1.Enabled = True
            Return False
        Catch ex As Exception
            If bw IsNot Nothing Then bw.Close()
            If fs IsNot Nothing Then fs.Close()
            If objReader IsNot Nothing Then objReader.Close()
            SqlConn.Close()
            Frm.Close()
            MessageBox.Show("عفواً لم يتمكن النظام من الإتصال بقاعدة البيانات", "Connection Failed!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaving here returns the Boolean default, False.
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Countdown shown to the user; reset to 30 when a retry fires.
    ''' </summary>
    Dim SecondsLeft As Short = 30
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        SecondsLeft -= 1
        Me.Label1.Text = "  اعادة الإتصال بالخادم لتحميل ملف البيانات التاريخية   " & SecondsLeft
        ' Times are compared as long-time strings, so the retry fires on a tick that falls in the
        ' same second as SecStop.
        If Date.Now.ToLongTimeString = SecStop.ToLongTimeString Then
            SecondsLeft = 30
            Me.Timer1.Enabled = False
            Me.Timer1.Dispose()
            SecStop = Date.Now
            StartDownLoad()
        End If
    End Sub

    Private Sub GetHistoryData_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing without a finished download ends the whole application.
        If IsDownloaded = False Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Clicking the picture ends the application at once.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        End
    End Sub
End Class
