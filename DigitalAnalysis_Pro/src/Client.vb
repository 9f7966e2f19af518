Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security
Imports System.IO
Imports CLSys

Public Class Client
    ''' <summary>
    ''' Binds to the native MachineID.dll export GetMachineID, which takes no arguments and returns
    ''' a string; GetMachineID sends that string to the database as the member's hardware serial.
    ''' </summary>
    Public Declare Function MachineInfo Lib "MachineID.dll" Alias "GetMachineID" () As String
    ''' <summary>
    ''' Shared principal whose Identity.Name is sent as the user key by GetLogInfoByUserID,
    ''' CheckOldPassword and UpdateNewPassword; while it is Nothing those calls throw
    ''' NullReferenceException.
    ''' </summary>
    Public Shared UserInfo As System.Security.Principal.GenericPrincipal
    ''' <summary>
    ''' Uses the "ConnectionString" entry from the application config when present; when the entry
    ''' is missing the ?. operator yields Nothing and If falls back to decrypting the embedded
    ''' Base64 text with DecryptString128Bit while the class is being initialised.
    ''' </summary>
    Public Shared ConnectionString As String = If(System.Configuration.ConfigurationManager.ConnectionStrings("ConnectionString")?.ConnectionString, DecryptString128Bit("Mhw8WEcaNG0To7S3q5iSIjqURgxjWgxauCqKhgTKoQglAlDkPqmeJY0OIrGSWGY+JSWY1jmpGyFaZU/AwZBK5l+tg4XJQ1lrW8enXXVyVyBclFaNUr4j/HxW3cunaxsxyayGk8NMYbGLfSsW39FIigl/LkFHaG+qazobQHUTYdAvvMI1K+iGxHBu3hmcO4ddbBfnbvEVzuUn4wNCbcb7wA==", "DECRYPTION_KEY"))
    ''' <summary>
    ''' Same fallback scheme as ConnectionString but for the "CnnHistory" entry, which the
    ''' history-file size and download-flag calls use.
    ''' </summary>
    Public Shared CnnHistory As String = If(System.Configuration.ConfigurationManager.ConnectionStrings("CnnHistory")?.ConnectionString, DecryptString128Bit("Mhw8WEcaNG0To7S3q5iSIjqURgxjWgxauCqKhgTKoQglAlDkPqmeJY0OIrGSWGY+JSWY1jmpGyFaZU/AwZBK5l+tg4XJQ1lrW8enXXVyVyBclFaNUr4j/HxW3cunaxsxyayGk8NMYbGLfSsW39FIigl/LkFHaG+qazobQHUTYdAvvMI1K+iGxHBu3hmcO4ddMsx7LLTV/RkMlQNp3dnYOU3Jc7k2GchVI0UWz5dBlH4=", "DECRYPTION_KEY"))
    ''' <summary>
    ''' Set by CheckUser after a successful login and read by AddMemberToactivity, EndSession,
    ''' GetUserEndDate and GetMsgHistory, so those calls depend on a prior successful CheckUser.
    ''' </summary>
    Public Shared SessionUserID As Integer
    Public Shared Authenticated As Boolean
    ''' <summary>
    ''' Runs Mem_MemberLogin and reads the member id from the BigInt output parameter, where a
    ''' positive value means accepted and a negative value is a rejection code. Only -4 and -6 are
    ''' returned explicitly; every other path ends without a Return, so the caller receives 0 both
    ''' on success and on other failures and must check Authenticated to tell them apart.
    ''' </summary>
    Public Shared Function CheckUser(ByVal UserID As String, ByVal Password As String) As Short
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As SqlClient.SqlCommand
        Cmd = New SqlClient.SqlCommand("Mem_MemberLogin", Cnn)
        Dim p As New SqlClient.SqlParameter("@UserID", SqlDbType.BigInt)
        Try
            p.Direction = ParameterDirection.Output
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Parameters.Add("@UserName", UserID)
            Cmd.Parameters.Add("@Password", Password)
            Cmd.Parameters.Add(p)
            Cnn.Open()
            Cmd.ExecuteNonQuery()
            Cnn.Close()
            ' A positive output value is the member id; zero or negative falls to the rejection
            ' branch.
            If p.Value > 0 Then
                ' When the server reports a newer version, the updater in the startup folder is
                ' launched and End terminates this process, so the rest of the login is skipped.
                If CheckUpdate(VSys.Version) = True Then
                    Shell(Application.StartupPath & "\DAUpdate.exe", AppWinStyle.NormalFocus)
                    End
                    Exit Function
                End If
                ' SessionUserID must be assigned before AddMemberToactivity, because that
                ' procedure reads the shared field rather than taking a parameter.
                GetReNewClick(p.Value)
                Authenticated = True
                SessionUserID = p.Value
                AddMemberToactivity()
                Dim MyIdentity As New Security.Principal.GenericIdentity(p.Value)
            Else
                Authenticated = False
                ' -1 is bad credentials, -2 a user with the same name already active (wait about
                ' two minutes), -5 suspended by administration, -6 an expired subscription. -4
                ' shows no message and is handed back to the caller. Any other non-positive value
                ' leaves Authenticated False without a message.
                Select Case p.Value
                    Case -1
                        MsgBox("فضلاً تأكد من اسم المستخدم وكلمة المرور", MsgBoxStyle.Critical, Application.ProductName)
                    Case -2
                        MsgBox("عفوا لن تتمكن من الدخول للنظام لوجود مستخدم يحمل نفس الإسم نشط الآن - فضلاً انتظر دقيقتين  ثم حاول مرة اخرى", MsgBoxStyle.Critical, Application.ProductName)
                    Case -4
                        Return -4
                    Case -5
                        MsgBox("عفوا موقوف من قبل إدارة النظام", MsgBoxStyle.Critical, Application.ProductName)
                    Case -6
                        MsgBox("فضلاً تأكد من تجديد اشتراكك حيث ان الإشتراك الحالي قد انتهت الفترة المقررة له", MsgBoxStyle.Critical, Application.ProductName)
                        Return -6
                End Select
            End If
        Catch ex As SqlException
            ' Only SqlException is handled here; other exception types, including ones raised by
            ' the follow-up calls in the success branch, propagate to the caller.
            Cnn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "خطأ بالإتصال بقاعدة البيانات")
        End Try
    End Function
    ''' <summary>
    ''' Reads a status from Mem_GetReNewClick. For 0 the member is first passed to Mem_StopMember
    ''' and then has the machine id recorded; for 1 only the machine id is recorded; any other value
    ''' does neither.
    ''' </summary>
    Private Shared Sub GetReNewClick(ByVal UseID As Integer)
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Mem_GetReNewClick", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UseID)
        Cnn.Open()
        ' If the procedure returns no rows, ExecuteScalar gives Nothing, which converts to 0 and
        ' therefore takes the stop-member branch.
        Dim Y As Integer = Cmd.ExecuteScalar
        Cnn.Close()
        If Y = 0 Then
            StopMemberAfterWeek(UseID)
            GetMachineID(UseID)
        ElseIf Y = 1 Then
            GetMachineID(UseID)

        End If
    End Sub
    ''' <summary>
    ''' Stores the string from the native MachineInfo call against the member through
    ''' Mem_SetHddSerialToMember. All exceptions, including a failure to load the DLL, are shown to
    ''' the user and not rethrown, so login continues.
    ''' </summary>
    Public Shared Sub GetMachineID(ByVal UserID As Integer)
        Try
            Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
            Dim Cmd As New SqlClient.SqlCommand("Mem_SetHddSerialToMember", Cnn)
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Parameters.Add("@UserID", UserID)
            Cmd.Parameters.Add("@HddSer", MachineInfo)
            Cnn.Open()
            Cmd.ExecuteNonQuery()
            Cnn.Close()
        Catch ex As Exception
            ' The raw error text is shown first, followed by a second box listing support contact
            ' routes.
            MsgBox(ex.Message)
            MsgBox("support@mail.example      عبر البريد أو الماسينجر" & vbNewLine & "2- عن طريق الجوال 0500000000" & vbNewLine & "3- غرفة البالتوك النظام الرقمي للأسهم السعودية", MsgBoxStyle.Information, "النظام الرقمي")
        End Try
    End Sub
    ''' <summary>
    ''' Calls Mem_StopMember for the given member. There is no error handling here, so a database
    ''' failure propagates up through GetReNewClick into CheckUser.
    ''' </summary>
    Public Shared Sub StopMemberAfterWeek(ByVal UseID As Integer)
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Mem_StopMember", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UseID)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
    End Sub
    ''' <summary>
    ''' Asks the CheckUpdate procedure whether the given version is outdated through a bit output
    ''' parameter. On a SqlException it shows the error and returns the default False, so login
    ''' proceeds without updating.
    ''' </summary>
    Public Shared Function CheckUpdate(ByVal Version As String) As Boolean
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As SqlClient.SqlCommand
        Cmd = New SqlClient.SqlCommand("CheckUpdate", Cnn)
        Dim p As New SqlClient.SqlParameter("@UpdateAvailable", SqlDbType.Bit)
        Try
            p.Direction = ParameterDirection.Output
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Parameters.Add("@Version", Version)
            Cmd.Parameters.Add(p)
            Cnn.Open()
            Cmd.ExecuteNonQuery()
            Cnn.Close()
            Return p.Value
        Catch ex As SqlException
            Cnn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "خطأ بالإتصال بقاعدة البيانات")
        End Try
    End Function
    ''' <summary>
    ''' Returns the update file size reported by Cir_GetFileUpdateSize; a missing row converts to 0.
    ''' </summary>
    Public Shared Function GetUpdateFileSize() As Integer
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Cir_GetFileUpdateSize", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cnn.Open()
        Dim x As Integer = Cmd.ExecuteScalar
        Cnn.Close()
        Return x
    End Function
    ''' <summary>
    ''' Reads the downloaded flag through the main ConnectionString, while SetHisDownloadedToUser
    ''' writes it through CnnHistory.
    ''' </summary>
    Public Shared Function IsHistoryFileDownloaded(ByVal UseID As Integer) As Boolean
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("CheckHisFileDownloaded", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UseID)
        Cnn.Open()
        Dim B As Boolean = Cmd.ExecuteScalar
        Cnn.Close()
        Return B
    End Function
    ''' <summary>
    ''' Marks the history file as downloaded for the member on the CnnHistory database.
    ''' </summary>
    Public Shared Sub SetHisDownloadedToUser(ByVal UseID As Integer)
        Dim Cnn As New SqlClient.SqlConnection(CnnHistory)
        Dim Cmd As New SqlClient.SqlCommand("SetHisFileDownloaded", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UseID)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
    End Sub
    Public Shared Function GetHistoryFileSize() As Integer
        Dim Cnn As New SqlClient.SqlConnection(CnnHistory)
        Dim Cmd As New SqlClient.SqlCommand("GetHistoryFileSize", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cnn.Open()
        Dim x As Integer = Cmd.ExecuteScalar
        Cnn.Close()
        Return x
    End Function
    ''' <summary>
    ''' Returns an open reader. Because of CommandBehavior.CloseConnection, the connection stays
    ''' open until the caller closes the reader.
    ''' </summary>
    Public Shared Function GetLogInfoByUserID() As SqlDataReader
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Cir_GetLogInfoByUserID", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UserInfo.Identity.Name)
        Cnn.Open()
        Dim R As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Return R
    End Function
    Public Shared Function CheckOldPassword(ByVal OldPassword As String) As Boolean
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Cir_CheckOldPassword", Cnn)
        Dim p As New SqlClient.SqlParameter("@TRUE", SqlDbType.Bit)
        p.Direction = ParameterDirection.Output
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@username", UserInfo.Identity.Name)
        Cmd.Parameters.Add("@Pass", OldPassword)
        Cmd.Parameters.Add(p)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
        Return p.Value
    End Function
    Public Shared Sub UpdateNewPassword(ByVal NewPassword As String)
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Cir_UpdatePassword", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UserInfo.Identity.Name)
        Cmd.Parameters.Add("@NewPassword", NewPassword)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
    End Sub
    ''' <summary>
    ''' Takes the current time from the database server rather than the local clock.
    ''' </summary>
    Public Shared Function GetDateNow() As DateTime
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("GetDateNow", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cnn.Open()
        Dim D As DateTime = Cmd.ExecuteScalar
        Cnn.Close()
        Return D
    End Function
    ''' <summary>
    ''' Formats the member's end date with ToShortDateString, so the text follows the current
    ''' culture's short date pattern.
    ''' </summary>
    Public Shared Function GetUserEndDate() As String
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Mem_GetEndDateByUserID", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", SessionUserID)
        Cnn.Open()
        Dim D As DateTime = Cmd.ExecuteScalar
        Cnn.Close()
        Return D.ToShortDateString
    End Function
    ''' <summary>
    ''' Registers SessionUserID as active through Mem_AddMemberActiveNow; EndSession is the matching
    ''' removal.
    ''' </summary>
    Public Shared Sub AddMemberToactivity()
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Mem_AddMemberActiveNow", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", SessionUserID)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
    End Sub
    ''' <summary>
    ''' Removes SessionUserID from the active list. Every exception is swallowed, so the call has no
    ''' visible effect when the database cannot be reached.
    ''' </summary>
    Public Shared Sub EndSession()
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("Mem_RemoveMemberActiveNow", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", SessionUserID)
        Try
            Cnn.Open()
            Cmd.ExecuteNonQuery()
            Cnn.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like GetLogInfoByUserID, returns a reader that owns the connection, which closes when the
    ''' reader is closed.
    ''' </summary>
    Public Shared Function GetMsgByUserID(ByVal UserID As Integer) As SqlDataReader
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("GetMsgByUserID", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UserID)
        Cnn.Open()
        Return Cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function
    ''' <summary>
    ''' Copies the reader into a detached two-column table so the connection can be released before
    ''' the caller uses the data; closing the reader closes the connection.
    ''' </summary>
    Public Shared Function GetMsgHistory() As DataTable
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("GetMsgHistory", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", SessionUserID)
        Cnn.Open()
        Dim newRow As DataRow
        Dim dt As DataTable
        dt = New DataTable
        dt.Columns.Add("Msg", System.Type.GetType("System.String"))
        dt.Columns.Add("TypeID", System.Type.GetType("System.Int16"))
        Dim R As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.CloseConnection)
        While R.Read
            newRow = dt.NewRow
            ' The message text is column 2 and column 1 on the next line, and TypeID is column 3
            ' converted to Int16. For example, a row of (id, "Hello", "Admin", 2) becomes "Admin",
            ' a newline, "Hello", with TypeID 2.
            newRow(0) = R(2) & vbNewLine & R(1)
            newRow(1) = R(3)
            dt.Rows.Add(newRow)
        End While
        R.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns the market state code from GetMarketState; a missing row converts to 0.
    ''' </summary>
    Public Shared Function GetMarketState() As Int16
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("GetMarketState", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cnn.Open()
        Dim X As Int16 = Cmd.ExecuteScalar
        Cnn.Close()
        Return X
    End Function
    ''' <summary>
    ''' Unlike GetMsgHistory, takes the member id as an argument instead of reading SessionUserID.
    ''' </summary>
    Public Shared Sub ClearMsg(ByVal UserID As Integer, ByVal MsgID As Integer)
        Dim Cnn As New SqlClient.SqlConnection(ConnectionString)
        Dim Cmd As New SqlClient.SqlCommand("ClearMsgByUserID", Cnn)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@UserID", UserID)
        Cmd.Parameters.Add("@MsgID", MsgID)
        Cnn.Open()
        Cmd.ExecuteNonQuery()
        Cnn.Close()
    End Sub
    ''' <summary>
    ''' Extracts a zip archive into the application startup folder with the Chilkat Zip component.
    ''' It returns False when the component cannot be unlocked, when the archive cannot be opened,
    ''' or when Unzip reports -1; otherwise it returns True.
    ''' </summary>
    Public Shared Function UnZipFile(ByVal FileName As String) As Boolean
        Dim zip As New Chilkat.Zip
        Dim success As Boolean
        Dim ufiles As Integer
        success = zip.UnlockComponent("CHILKAT_UNLOCK_CODE")
        If (Not success) Then
            Exit Function
        End If
        ' Open an existing .zip:
        success = zip.OpenZip(FileName)
        If (success = True) Then
            ' Extract the files to the application's startup directory.
            ufiles = zip.Unzip(Application.StartupPath)
            ' Unzip returns -1 on failure; any other value is taken as success.
            If Not ufiles = -1 Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Decrypts Base64 text with RijndaelManaged using its default CBC mode and PKCS7 padding, a
    ''' 32-byte ASCII key and a fixed 16-byte IV. The result is ASCII with null characters removed.
    ''' A decryption failure is caught silently, leaving the buffer zero-filled, which strips to an
    ''' empty string.
    ''' </summary>
    Public Shared Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte

        Dim bytDecryptionKey() As Byte

        ' Sixteen bytes to match Rijndael's default 128-bit block size; encryption must use the
        ' same IV.
        Dim IV() As Byte = {&H79, &HF1, &HA, &H1, &H84, &H4A, _
          &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}

        Dim objRijndaelManaged As New  _
          System.Security.Cryptography.RijndaelManaged

        DecryptString128Bit = String.Empty

        'Convert base64 encoded string to Byte Array.
        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        'Determine the number of characters in the decryption key
        'Set key length to 32 characters/256 bits for maximum-security
        Select Case Len(vstrDecryptionKey)

            ' Keys of 32 or more characters are cut to 32, giving a 256-bit key.
            Case Is >= 32
                'Use first 32 characters of key string as key
                vstrDecryptionKey = Left(vstrDecryptionKey, 32)

            ' Shorter keys are padded with "X" to 32 characters; for example, a 10-character key
            ' gets 22 "X" characters appended.
            Case Else
                Dim intLength As Integer = Len(vstrDecryptionKey)
                Dim intCount As Integer = 32 - (intLength)

                vstrDecryptionKey = vstrDecryptionKey _
                  & StrDup(intCount, "X")

        End Select

        'Convert Decryption Key to Byte Array
        bytDecryptionKey = System.Text.Encoding.ASCII.GetBytes _
          (vstrDecryptionKey.ToCharArray)

        'Create a temporary Byte array the length of the
        'encrypted Byte Array
        ReDim bytTemp(bytDataToBeDecrypted.Length)

        'Create a stream to read in encrypted bytes
        Dim objMemoryStream As New System.IO.MemoryStream _
        (bytDataToBeDecrypted)

        ' The temp buffer is one byte longer than the ciphertext and plaintext is shorter after
        ' padding removal, so the unused tail remains zero bytes for StripNullCharacters to
        ' remove.
        Try
            'Create Crypto Stream Passing in Stream Data, Decryptor,
            'and Mode of Decryption
            Dim objCryptoStream As New  _
              System.Security.Cryptography.CryptoStream _
                (objMemoryStream, _
                objRijndaelManaged.CreateDecryptor _
                  (bytDecryptionKey, IV), _
                System.Security.Cryptography.CryptoStreamMode.Read)

            'Read in decrypted bytes to Temporary Byte Array
            objCryptoStream.Read(bytTemp, 0, bytTemp.Length)
            objCryptoStream.FlushFinalBlock()
            objMemoryStream.Close()
            objCryptoStream.Close()

        Catch

            'Error During Decryption - Invalid Cryptographic Parameters

        End Try

        'Return String Not Containing Any Null Characters
        Return _
          StripNullCharacters(System.Text.Encoding.ASCII.GetString _
            (bytTemp))

    End Function
    ''' <summary>
    ''' Removes null characters with 1-based InStr searches. The search runs over the original
    ''' string while cutting from the working copy, and the loop stops when no null is found or the
    ''' position passes the working copy's length.
    ''' </summary>
    Public Shared Function StripNullCharacters _
    (ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer = 1
        StripNullCharacters = vstrStringWithNulls

        Do While intPosition > 0

            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then

                ' Tracing "abc" followed by two nulls: the first pass finds position 4 and leaves
                ' "abc" plus one null; the second search again finds 4, leaving "abc"; since 4
                ' exceeds the length 3, the loop exits.
                StripNullCharacters = Left(StripNullCharacters, _
                  intPosition - 1) _
                  & Right(StripNullCharacters, Len(StripNullCharacters) _
                  - intPosition)

            End If

            If intPosition > StripNullCharacters.Length Then

                Exit Do

            End If

        Loop

    End Function
End Class

''' <summary>
''' Pairs display text with a numeric id; ToString returns the text, so list controls that call
''' ToString show the text while code reads ID.
''' </summary>
Public Class ListItem
    Private MValue As String
    Private MID As Int16
    Public Sub New(ByVal strValue As String, ByVal intID As Int16)
        MValue = strValue
        MID = intID
    End Sub
    Public Sub New()
        MValue = ""
        MID = 0
    End Sub
    ''' <summary>
    ''' Exposed as Int32 but stored in an Int16, so setting a value outside -32768 to 32767 throws
    ''' OverflowException on the narrowing conversion.
    ''' </summary>
    Public Property ID() As Int32
        Get
            Return MID
        End Get
        Set(ByVal Value As Int32)
            MID = Value
        End Set
    End Property
    Public Property Value() As String
        Get
            Return MValue
        End Get
        Set(ByVal Value As String)
            MValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns only the text, so two items with equal text but different ids display identically.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MValue
    End Function
End Class
