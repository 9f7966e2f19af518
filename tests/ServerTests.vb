Imports System.Data.SqlClient
Imports System.IO
Imports DigitalAnalysis_Pro
Imports Xunit

''' <summary>The SQL Server stand-in for the tests: the one that .ci/run started on 127.0.0.1:14330,
''' else one started here on a free port with the data beside the tests. Client is pointed at it.</summary>
Public Module StandIn
    ''' <summary>
    ''' Zero until Use first runs. After that it holds the port that Client's connection strings
    ''' point at, so later calls skip the probe and reuse the same server.
    ''' </summary>
    Private port As Integer

    ''' <summary>The stand-in's data, copied beside the tests.</summary>
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetDirectoryName(GetType(StandIn).Assembly.Location), "SqlServer", "data")

    ''' <summary>
    ''' Every call rewrites both Client connection strings, even once the port is known. This points
    ''' Client back at the shared server after a test has repointed it elsewhere.
    ''' </summary>
    Public Sub Use()
        If port = 0 Then
            Try
                ' A bare TCP connect serves as the probe. If something already listens on the
                ' fixed port it is reused; a refused connection raises SocketException, and a
                ' server is started on the data folder instead.
                Using c As New Net.Sockets.TcpClient("127.0.0.1", 14330)
                End Using
                port = 14330
            Catch ex As Net.Sockets.SocketException
                ' Start returns the port it listens on. That port is kept so every later Use
                ' connects to this same instance rather than starting another.
                port = SqlServer.Tds.Start(0, DataFolder)
            End Try
        End If
        ' Both strings get the same server, so Client calls that use either one reach the same
        ' data.
        Client.ConnectionString = "Data Source=127.0.0.1," & port & ";User ID=test;Password=test;Encrypt=False"
        Client.CnnHistory = Client.ConnectionString
    End Sub

    ''' <summary>Registers a new member by the test's own call, paid for the given days (0: unpaid);
    ''' returns its id. Its user name and password are both name.</summary>
    Public Function AddMember(ByVal name As String, ByVal days As Short) As Integer
        ' Use runs first, so the connection string below is set even when AddMember is a test's
        ' first server call.
        Use()
        ' Weeks and months are zero, so the paid period comes from days alone. Every other text
        ' field is derived from name, so a fresh name gives a fresh set of details.
        Using cnn As New SqlConnection(Client.ConnectionString), cmd As New SqlCommand("Mem_AddUser", cnn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@UserName", name)
            cmd.Parameters.Add("@Password", name)
            cmd.Parameters.Add("@Email", name & "@mail.example")
            cmd.Parameters.Add("@Days", days)
            cmd.Parameters.Add("@Weeks", 0S)
            cmd.Parameters.Add("@Months", 0S)
            cmd.Parameters.Add("@Try", False)
            cmd.Parameters.Add("@MachineID", name)
            ' @Result is an output parameter, read only after ExecuteNonQuery has run. The login
            ' test compares this returned value with Client.SessionUserID.
            Dim result = cmd.Parameters.Add("@Result", SqlDbType.Int)
            result.Direction = ParameterDirection.Output
            cnn.Open()
            cmd.ExecuteNonQuery()
            Return result.Value
        End Using
    End Function

    Public Function NewName() As String
        ' "t" plus the first 10 hex digits of a new Guid, for example an 11-character name
        ' starting with a letter. Each test and each run therefore registers a different user.
        Return "t" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
End Module

Public Class ServerTests

    <Fact>
    Public Sub LoginOfAPaidMemberAuthenticatesItUntilItsEndDate()
        Dim name = NewName()
        Dim id = AddMember(name, 30)
        ' Authenticated is Shared state that may be left True by another test. Resetting it makes
        ' the assertion below prove that this login set it.
        Client.Authenticated = False
        ' Answering closes any message box, so an empty list means CheckUser showed none.
        Assert.Empty(TestUi.Answering(Sub() Client.CheckUser(name, name)))
        Assert.True(Client.Authenticated)
        Assert.Equal(id, Client.SessionUserID)
        ' The expected date is today plus the 30 paid days, in short date form.
        Assert.Equal(Today.AddDays(30).ToShortDateString, Client.GetUserEndDate())
    End Sub

    <Fact>
    Public Sub UnpaidWrongPasswordAndExpiredMembersAreRefused()
        StandIn.Use()
        Client.Authenticated = False
        Dim codes As New List(Of Short)
        Dim texts = TestUi.Answering(Sub()
                                         codes.Add(Client.CheckUser("guest", "guest1"))
                                         codes.Add(Client.CheckUser("guest", "wrong"))
                                         codes.Add(Client.CheckUser("oldmember", "old2010"))
                                     End Sub)
        ' Three refusals yield only two message texts, so one refusal shows no message box. The
        ' return codes, not the texts, tell the three cases apart.
        Assert.Equal({-4S, 0S, -6S}, codes.ToArray())
        Assert.Equal({"فضلاً تأكد من اسم المستخدم وكلمة المرور", "فضلاً تأكد من تجديد اشتراكك حيث ان الإشتراك الحالي قد انتهت الفترة المقررة له"}, texts.ToArray())
        Assert.False(Client.Authenticated)
    End Sub

    <Fact>
    Public Sub ASecondLoginIsRefusedUntilTheSessionEnds()
        Dim name = NewName()
        AddMember(name, 7)
        TestUi.Answering(Sub() Client.CheckUser(name, name))
        ' Resetting Authenticated shows that the second login, made while the first session is
        ' still open, does not set it again.
        Client.Authenticated = False
        Dim texts = TestUi.Answering(Sub() Client.CheckUser(name, name))
        Assert.False(Client.Authenticated)
        Assert.StartsWith("عفوا لن تتمكن من الدخول", Assert.Single(texts))
        ' After EndSession the same member can log in again.
        Client.EndSession()
        Assert.Empty(TestUi.Answering(Sub() Client.CheckUser(name, name)))
        Assert.True(Client.Authenticated)
    End Sub

    <Fact>
    Public Sub AMessageIsReadOnceThenCleared()
        Dim id = AddMember(NewName(), 7)
        Dim r = Client.GetMsgByUserID(id)
        Assert.True(r.Read())
        Assert.Equal("تنبيه", r(2))
        Dim msgID As Integer = r(1)
        ' The reader is closed before ClearMsg runs and before it is replaced by a new read.
        r.Close()
        Client.ClearMsg(id, msgID)
        r = Client.GetMsgByUserID(id)
        Assert.False(r.HasRows)
        r.Close()
    End Sub

    <Fact>
    Public Sub TheMessageHistoryHoldsTheMembersOwnAndCommonMessages()
        StandIn.Use()
        ' Set directly, without logging in, because GetMsgHistory reads it; member 2 exists in the
        ' server's data. Rows come back as three messages of types 1, 2 and 3, then one of type 1,
        ' whose text is a title and a body joined by a new line.
        Client.SessionUserID = 2
        Dim dt = Client.GetMsgHistory()
        Assert.Equal({1S, 2S, 3S, 1S}, dt.Rows.Cast(Of DataRow).Select(Function(r) CShort(r("TypeID"))).ToArray())
        Assert.Equal("تنبيه" & vbNewLine & "فضلاً جدد اشتراكك", dt.Rows(3)("Msg"))
    End Sub

    <Fact>
    Public Sub FastOperationsTakeTheirPriceFromTheServersList()
        StandIn.Use()
        TestUi.Place("Stocks.txt", "1.txt", "BasicData.Xml")
        ' The fixed day makes MakeRSTable build the table from the placed files the same way on
        ' every run.
        CLSys.DateCondition.DateNow = #3/17/2008#
        AnalysisTableManagement.PriceData.MakeRSTable(False)
        Dim dt = DataProcessing.DataFormat.NewExpMogh()
        Assert.Equal({"1001", "2001"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CodeID"))).ToArray())
        Assert.Equal({26.01, 38.25}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("T1"))).ToArray())
    End Sub

    <Fact>
    Public Sub TheHistoryDownloadWritesTheServedZipAlsoWhenResumed()
        StandIn.Use()
        Dim zip = Path.Combine(TestUi.AppDir, "Data.zip")
        File.Delete(zip)
        ' With both files gone, the download starts from nothing.
        File.Delete(Path.Combine(TestUi.AppDir, "Stocks.txt"))
        DownloadHistory()
        Dim whole = File.ReadAllBytes(zip)
        Assert.Equal(Client.GetHistoryFileSize(), whole.Length)
        Dim z As New Chilkat.Zip, folder = Path.Combine(Path.GetTempPath(), NewName())
        z.OpenZip(zip)
        z.Unzip(folder)
        Assert.Equal(File.ReadAllText(Path.Combine(DataFolder, "history", "Stocks.txt")), File.ReadAllText(Path.Combine(folder, "Stocks.txt")))
        ' Keeping only the first 120 bytes and downloading again checks that a resumed download
        ' writes exactly the served bytes, with nothing missing or repeated.
        File.WriteAllBytes(zip, whole.Take(120).ToArray())
        DownloadHistory()
        Assert.Equal(whole, File.ReadAllBytes(zip))
        File.Delete(zip)
    End Sub

    Private Sub DownloadHistory()
        ' onDialog returns True for GetHistoryData, so the timer leaves that form running instead
        ' of closing it. Any other dialog is closed and recorded, which Assert.Empty rejects.
        Assert.Empty(TestUi.Answering(Sub() Call New GetHistoryData().ShowDialog(), Function(f) TypeOf f Is GetHistoryData))
    End Sub
End Class
