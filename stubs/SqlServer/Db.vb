' Stand-in for the SQL Server that the program's Client calls: its stored procedures, each working
' on the data loaded at start from the data folder (members, messages, market state and version,
' fast operations, and the history and live folders that it serves zipped). Changes stay in memory.
Public Class Member
    Public ID As Integer, UserName, Password, Email, MachineID, HddSer As String ' machine at registration, at the last login
    Public EndDate, StopDate, ActiveUntil As Date ' Nothing: no subscription, not stopped, not active
    Public ReNew As Integer, HisDownloaded As Boolean
End Class

Public Module Db
    Private ReadOnly Gate As New Object
    Private Members As List(Of Member)
    Private Messages, FastOps As List(Of String())
    Private ReadOnly Cleared As New HashSet(Of String)
    Private MarketState As Short, CurrentVersion As String, MarketDate As Date ' the market's date, that of its data
    Private History, Live As Byte()
    Private Const Part As Integer = 50000

    Public Sub Load(ByVal folder As String)
        Members = Rows(folder, "members.txt").Select(Function(f) New Member With {.ID = CInt(f(0)), .UserName = f(1), .Password = f(2),
            .Email = f(3), .EndDate = ToDate(f(4)), .StopDate = ToDate(f(5)), .ReNew = CInt(f(6)), .MachineID = f(7),
            .ActiveUntil = If(f(8) = "1", Now.AddMinutes(2), Nothing), .HisDownloaded = f(9) = "1"}).ToList()
        Messages = Rows(folder, "messages.txt")
        FastOps = Rows(folder, "fastops.txt")
        Dim state = Rows(folder, "state.txt").ToDictionary(Function(f) f(0), Function(f) f(1))
        MarketState = CShort(state("MarketState"))
        CurrentVersion = state("Version")
        MarketDate = ToDate(state("Date"))
        History = Zip(Path.Combine(folder, "history"))
        Live = Zip(Path.Combine(folder, "live"))
    End Sub

    ''' <summary>The tab-separated lines of a data file, after its header line.</summary>
    Private Function Rows(ByVal folder As String, ByVal name As String) As List(Of String())
        Return File.ReadAllLines(Path.Combine(folder, name)).Skip(1).Where(Function(l) l <> "").Select(Function(l) l.Split(ControlChars.Tab)).ToList()
    End Function

    Private Function ToDate(ByVal s As String) As Date
        Return If(s = "", Nothing, Date.ParseExact(s, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
    End Function

    ''' <summary>A zip of the folder's files, at its root.</summary>
    Private Function Zip(ByVal folder As String) As Byte()
        Dim m As New MemoryStream
        Using z As New ZipArchive(m, ZipArchiveMode.Create, True)
            For Each f In Directory.GetFiles(folder)
                Dim b() As Byte = File.ReadAllBytes(f)
                Using e = z.CreateEntry(Path.GetFileName(f)).Open()
                    e.Write(b, 0, b.Length)
                End Using
            Next
        End Using
        Return m.ToArray()
    End Function

    Private Function Scalar(ByVal v As Object) As Table
        Dim t As New Table("Value", v)
        t.Rows.Add({v})
        Return t
    End Function

    ''' <summary>Runs a procedure; output parameters are set in a. Returns its result set or Nothing.</summary>
    Public Function Run(ByVal proc As String, ByVal a As Dictionary(Of String, Object)) As Table
        SyncLock Gate
            Dim id As String = If(a.ContainsKey("@UserID"), CStr(a("@UserID")), "")
            Dim m As Member = Members.Find(Function(x) CStr(x.ID) = id)
            Dim t As Table = Nothing
            Select Case proc
                Case "Mem_MemberLogin" : a("@UserID") = Login(CStr(a("@UserName")), CStr(a("@Password")))
                Case "Mem_AddUser" : a("@Result") = AddUser(a)
                Case "CheckUpdate"
                    Dim mine As System.Version = Nothing, theirs As System.Version = Nothing
                    a("@UpdateAvailable") = System.Version.TryParse(CurrentVersion, mine) AndAlso System.Version.TryParse(CStr(a("@Version")), theirs) AndAlso mine > theirs
                Case "Mem_GetReNewClick" : If m IsNot Nothing Then t = Scalar(m.ReNew)
                Case "Mem_StopMember" : If m IsNot Nothing AndAlso m.StopDate = Nothing Then m.StopDate = Today.AddDays(7)
                Case "Mem_SetHddSerialToMember" : If m IsNot Nothing Then m.HddSer = CStr(a("@HddSer"))
                Case "Mem_AddMemberActiveNow" : If m IsNot Nothing Then m.ActiveUntil = Now.AddMinutes(2)
                Case "Mem_RemoveMemberActiveNow" : If m IsNot Nothing Then m.ActiveUntil = Nothing
                Case "GetDateNow" : t = Scalar(MarketDate.Add(Now.TimeOfDay))
                Case "Mem_GetEndDateByUserID" : If m IsNot Nothing AndAlso m.EndDate <> Nothing Then t = Scalar(m.EndDate)
                Case "CheckHisFileDownloaded" : If m IsNot Nothing Then t = Scalar(m.HisDownloaded)
                Case "SetHisFileDownloaded" : If m IsNot Nothing Then m.HisDownloaded = True
                Case "GetHistoryFileSize" : t = Scalar(History.Length)
                Case "GetHistoryFile" ' parts of 50000 bytes, from part @Rec (-1: all)
                    t = New Table("PartNumber", 0, "Data", History)
                    For p = Math.Max(CInt(a("@Rec")), 0) To (History.Length - 1) \ Part
                        t.Rows.Add({p, History.Skip(p * Part).Take(Part).ToArray()})
                    Next
                Case "GetLiveFileUpdate"
                    t = New Table("Data", Live)
                    t.Rows.Add({Live})
                Case "GetMsgByUserID" ' the member's next instant message (type 1) not yet cleared; also keeps the member active
                    If m IsNot Nothing AndAlso m.ActiveUntil > Now Then m.ActiveUntil = Now.AddMinutes(2)
                    t = New Table("Text", "", "MsgID", 0, "Title", "")
                    Dim msg = Messages.FirstOrDefault(Function(x) (x(1) = "0" OrElse x(1) = id) AndAlso x(2) = "1" AndAlso Not Cleared.Contains(id & "/" & x(0)))
                    If msg IsNot Nothing Then t.Rows.Add({msg(4), CInt(msg(0)), msg(3)})
                Case "ClearMsgByUserID" : Cleared.Add(id & "/" & CStr(a("@MsgID")))
                Case "GetMsgHistory"
                    t = New Table("MsgID", 0, "Text", "", "Title", "", "TypeID", 0S)
                    For Each x In Messages.Where(Function(r) r(1) = "0" OrElse r(1) = id)
                        t.Rows.Add({CInt(x(0)), x(4), x(3), CShort(x(2))})
                    Next
                Case "GetMarketState" : t = Scalar(MarketState)
                Case "GetAllNewFastOp"
                    t = New Table("CodeID", "", "Price", 0.0)
                    For Each x In FastOps
                        t.Rows.Add({x(0), Double.Parse(x(1), Globalization.CultureInfo.InvariantCulture)})
                    Next
                Case "GetAllFastOp"
                    t = New Table("CodeID", "")
                    For Each x In FastOps
                        t.Rows.Add({x(0)})
                    Next
                Case "Cir_CheckOldPassword" ' @username: the member id that Login puts in Client.UserInfo
                    a("@TRUE") = Members.Exists(Function(x) CStr(x.ID) = CStr(a("@username")) AndAlso x.Password = CStr(a("@Pass")))
                Case "Cir_UpdatePassword" : If m IsNot Nothing Then m.Password = CStr(a("@NewPassword"))
                Case Else
                    Throw New Exception("Could not find stored procedure '" & proc & "'.")
            End Select
            Return t
        End SyncLock
    End Function

    Private Function Same(ByVal x As String, ByVal y As Object) As Boolean
        Return String.Equals(x, CStr(y), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>-1 unknown name or wrong password, -5 stopped, -4 no subscription yet, -6 its end
    ''' date passed, -2 already active now, else the member id.</summary>
    Private Function Login(ByVal name As String, ByVal password As String) As Long
        Dim m As Member = Members.Find(Function(x) Same(x.UserName, name) AndAlso x.Password = password)
        If m Is Nothing Then Return -1
        If m.StopDate <> Nothing AndAlso m.StopDate <= Today Then Return -5
        If m.EndDate = Nothing Then Return -4
        If m.EndDate < Today Then Return -6
        If m.ActiveUntil > Now Then Return -2
        Return m.ID
    End Function

    ''' <summary>0 when the user name or e-mail is taken, -1 when the machine is registered, else
    ''' the new member's id. Its subscription ends Days + 7 Weeks + Months from today; all 0 gives
    ''' none. A trial member (renew flag 0) is stopped a week after its first login.</summary>
    Private Function AddUser(ByVal a As Dictionary(Of String, Object)) As Integer
        If Members.Exists(Function(x) Same(x.UserName, a("@UserName")) OrElse Same(x.Email, a("@Email"))) Then Return 0
        If Members.Exists(Function(x) x.MachineID <> "" AndAlso x.MachineID = CStr(a("@MachineID"))) Then Return -1
        Dim days As Integer = CInt(a("@Days")) + 7 * CInt(a("@Weeks"))
        Dim m As New Member With {.ID = Members.Max(Function(x) x.ID) + 1, .UserName = CStr(a("@UserName")), .Password = CStr(a("@Password")),
            .Email = CStr(a("@Email")), .MachineID = CStr(a("@MachineID")), .ReNew = If(CBool(a("@Try")), 0, 1)}
        If days > 0 OrElse CInt(a("@Months")) > 0 Then m.EndDate = Today.AddDays(days).AddMonths(CInt(a("@Months")))
        Members.Add(m)
        Return m.ID
    End Function
End Module
