' Stand-in for the Microsoft SQL Server that the program's Client calls. It speaks as much TDS 7.4
' on 127.0.0.1 as Mono's SqlClient needs: PRELOGIN (no encryption), LOGIN7, and RPC calls by
' procedure name, answered from the stand-in's own data (Db.vb).
Public Module Tds

    ''' <summary>Arguments: port (default 14330) and data folder (default stubs/SqlServer/data).</summary>
    Public Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 14330)
        Dim folder As String = If(args.Length > 1, args(1), "stubs/SqlServer/data")
        Start(port, folder)
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", data " & Path.GetFullPath(folder))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Loads the data and serves 127.0.0.1:port (0: a free port), each connection on its
    ''' own thread. Returns the port.</summary>
    Public Function Start(ByVal port As Integer, ByVal folder As String) As Integer
        Db.Load(folder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
                                         t.Start(listener.AcceptTcpClient())
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub Serve(ByVal client As Object)
        Using c As TcpClient = client
            c.NoDelay = True
            Dim s As Stream = c.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim msg() As Byte = Receive(s, type)
                    Select Case type
                        Case &H12 ' PRELOGIN: VERSION, then ENCRYPTION = 2 (not supported)
                            Send(s, New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 14, 0, 0, 0, 0, 0, 2})
                        ' Any LOGIN7 gets this acknowledgement without being read, so no user name
                        ' or password is checked; SQL Server refuses a login it cannot
                        ' authenticate.
                        Case &H10 : Send(s, LoginAck())
                        Case 3 : Send(s, Rpc(msg))
                        Case Else ' attention, or a batch this stand-in does not run
                            Dim r As New Reply
                            r.Done(&HFD, If(type = 6, &H20, 0))
                            Send(s, r.Bytes())
                    End Select
                Loop
            Catch ex As IOException ' the client closed the connection
            End Try
        End Using
    End Sub

    ''' <summary>One client message: the packets up to the one marked end-of-message.</summary>
    Private Function Receive(ByVal s As Stream, ByRef type As Byte) As Byte()
        Dim msg As New MemoryStream
        Dim head(7) As Byte
        Do
            ReadFull(s, head)
            type = head(0)
            Dim body(head(2) * 256 + head(3) - 9) As Byte
            ReadFull(s, body)
            msg.Write(body, 0, body.Length)
        Loop Until (head(1) And 1) = 1
        Return msg.ToArray()
    End Function

    Private Sub ReadFull(ByVal s As Stream, ByVal b() As Byte)
        Dim n As Integer
        While n < b.Length
            Dim k As Integer = s.Read(b, n, b.Length - n)
            If k = 0 Then Throw New EndOfStreamException
            n += k
        End While
    End Sub

    ''' <summary>Sends a reply in packets of at most 4096 bytes.</summary>
    Private Sub Send(ByVal s As Stream, ByVal data() As Byte)
        Dim pos As Integer, id As Integer = 1
        Do
            ' Packets are cut to 4096 bytes whatever packet size the client asked for in LOGIN7,
            ' where SQL Server uses the size agreed at login.
            Dim n As Integer = Math.Min(4088, data.Length - pos)
            Dim last As Boolean = pos + n = data.Length
            Dim head() As Byte = {4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 51, id And 255, 0}
            s.Write(head, 0, 8)
            s.Write(data, pos, n)
            pos += n
            id += 1
        Loop Until pos = data.Length
        s.Flush()
    End Sub

    ''' <summary>LOGINACK for TDS 7.4, the collation (ENVCHANGE 7) and DONE.</summary>
    Private Function LoginAck() As Byte()
        Dim r As New Reply
        Dim name As String = "SqlServer stand-in"
        r.Write(CByte(&HAD))
        r.Write(CShort(10 + name.Length * 2))
        r.Write(New Byte() {1, &H74, 0, 0, 4})
        r.Name(name)
        r.Write(New Byte() {14, 0, 0, 0})
        ' Only the collation change is sent after login; SQL Server also sends changes such as the
        ' database, language and packet size.
        r.Write(New Byte() {&HE3, 8, 0, 7, 5})
        r.Write(Reply.Collation)
        r.Write(CByte(0))
        r.Done(&HFD, 0)
        Return r.Bytes()
    End Function

    ''' <summary>Runs the procedure named in the RPC with its parameters; answers its result set,
    ''' return status, output parameters and DONEPROC, or an error.</summary>
    Private Function Rpc(ByVal msg() As Byte) As Byte()
        Dim rd As New BinaryReader(New MemoryStream(msg))
        Dim r As New Reply
        Try
            rd.ReadBytes(rd.ReadInt32() - 4) ' ALL_HEADERS
            Dim n As Integer = rd.ReadUInt16()
            ' A call by procedure ID, as TDS defines for sp_executesql and the cursor procedures,
            ' becomes "#" and the number. Db.Run has no case for that name, so the call ends in
            ' the error reply, where SQL Server would run the system procedure.
            Dim proc As String = If(n = &HFFFF, "#" & rd.ReadUInt16(), Text(rd, n))
            rd.ReadUInt16() ' option flags
            Dim args As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim names As New List(Of String), outs As New List(Of String)
            While rd.BaseStream.Position < msg.Length
                Dim name As String = Text(rd, rd.ReadByte())
                If (rd.ReadByte() And 1) = 1 Then outs.Add(name)
                names.Add(name)
                args(name) = ReadValue(rd)
            End While
            Dim table As Table = Db.Run(proc, args)
            If table IsNot Nothing Then r.Table(table)
            ' The return status is always 0 here, where SQL Server sends the value the procedure
            ' returned.
            r.Write(CByte(&H79))
            r.Write(0)
            For Each name In outs
                r.Write(CByte(&HAC))
                r.Write(CShort(names.IndexOf(name)))
                r.Name(name)
                r.Write(New Byte() {1, 0, 0, 0, 0, 1, 0})
                r.TypeInfo(args(name))
                r.Data(args(name))
            Next
            r.Done(&HFE, 0)
        Catch ex As Exception
            r = New Reply
            r.Write(CByte(&HAA))
            r.Write(CShort(14 + ex.Message.Length * 2))
            r.Write(50000)
            r.Write(New Byte() {1, 16})
            r.Write(CShort(ex.Message.Length))
            r.Write(Encoding.Unicode.GetBytes(ex.Message))
            r.Write(New Byte() {0, 0, 0, 0, 0, 0})
            r.Done(&HFE, 2)
        End Try
        Return r.Bytes()
    End Function

    Private Function Text(ByVal rd As BinaryReader, ByVal chars As Integer) As String
        Return Encoding.Unicode.GetString(rd.ReadBytes(chars * 2))
    End Function

    ''' <summary>A parameter value: int, smallint, bigint, bit or nvarchar (also max).</summary>
    Private Function ReadValue(ByVal rd As BinaryReader) As Object
        Dim type As Byte = rd.ReadByte()
        Select Case type
            Case &H26, &H68 ' INTN, BITN
                rd.ReadByte()
                Select Case rd.ReadByte()
                    Case 0 : Return Nothing
                    Case 1 : Dim b As Byte = rd.ReadByte() : Return If(type = &H68, CObj(b <> 0), b)
                    Case 2 : Return rd.ReadInt16()
                    Case 4 : Return rd.ReadInt32()
                    Case Else : Return rd.ReadInt64()
                End Select
            Case &HE7, &HEF ' NVARCHAR, NCHAR
                Dim max As Integer = rd.ReadUInt16()
                rd.ReadBytes(5)
                If max <> &HFFFF Then
                    Dim n As Integer = rd.ReadUInt16()
                    Return If(n = &HFFFF, Nothing, Text(rd, n \ 2))
                End If
                If rd.ReadUInt64() = UInt64.MaxValue Then Return Nothing
                Dim all As New MemoryStream
                Do
                    Dim n As Integer = rd.ReadInt32()
                    If n = 0 Then Exit Do
                    all.Write(rd.ReadBytes(n), 0, n)
                Loop
                Return Encoding.Unicode.GetString(all.ToArray())
        End Select
        ' A parameter of any other type, such as datetime, decimal or varbinary, ends here and so
        ' in Rpc's error reply; SQL Server accepts all its data types.
        Throw New NotSupportedException("The stand-in reads no parameter of type " & type)
    End Function
End Module

''' <summary>A result set: column names, a value of each column's type, and the rows.</summary>
Public Class Table
    Public Names() As String, Types() As Object, Rows As New List(Of Object())

    ''' <summary>Pairs of column name and a value of the column's type.</summary>
    Public Sub New(ByVal ParamArray columns() As Object)
        Names = columns.Where(Function(c, i) i Mod 2 = 0).Select(Function(c) CStr(c)).ToArray()
        Types = columns.Where(Function(c, i) i Mod 2 = 1).ToArray()
    End Sub
End Class

''' <summary>Writes TDS tokens.</summary>
Public Class Reply
    Inherits BinaryWriter
    Public Shared ReadOnly Collation() As Byte = {9, 4, &HD0, 0, &H34}

    Public Sub New()
        MyBase.New(New MemoryStream)
    End Sub

    Public Function Bytes() As Byte()
        Return CType(BaseStream, MemoryStream).ToArray()
    End Function

    Public Sub Name(ByVal s As String)
        Write(CByte(s.Length))
        Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(ByVal token As Byte, ByVal status As Short, Optional ByVal count As Long = 0)
        Write(token)
        Write(status)
        Write(CShort(0))
        Write(count)
    End Sub

    ''' <summary>COLMETADATA (every column nullable), the ROWs and DONEINPROC.</summary>
    Public Sub Table(ByVal t As Table)
        Write(CByte(&H81))
        Write(CShort(t.Names.Length))
        For i = 0 To t.Names.Length - 1
            Write(New Byte() {0, 0, 0, 0, 1, 0})
            TypeInfo(t.Types(i))
            Name(t.Names(i))
        Next
        For Each row In t.Rows
            Write(CByte(&HD1))
            For Each v In row
                Data(v)
            Next
        Next
        Done(&HFF, &H11, t.Rows.Count)
    End Sub

    Public Sub TypeInfo(ByVal v As Object)
        Select Case Type.GetTypeCode(v.GetType())
            Case TypeCode.Int16 : Write(New Byte() {&H26, 2})
            Case TypeCode.Int32 : Write(New Byte() {&H26, 4})
            Case TypeCode.Int64 : Write(New Byte() {&H26, 8})
            Case TypeCode.Boolean : Write(New Byte() {&H68, 1})
            Case TypeCode.Double : Write(New Byte() {&H6D, 8})
            Case TypeCode.DateTime : Write(New Byte() {&H6F, 8})
            Case TypeCode.String : Write(New Byte() {&HE7, &H40, &H1F}) : Write(Collation)
            Case Else : Write(New Byte() {&HA5, &HFF, &HFF}) ' varbinary(max)
        End Select
    End Sub

    Public Sub Data(ByVal v As Object)
        Select Case Type.GetTypeCode(v.GetType())
            Case TypeCode.Int16 : Write(CByte(2)) : Write(CShort(v))
            Case TypeCode.Int32 : Write(CByte(4)) : Write(CInt(v))
            Case TypeCode.Int64 : Write(CByte(8)) : Write(CLng(v))
            Case TypeCode.Boolean : Write(CByte(1)) : Write(CBool(v))
            Case TypeCode.Double : Write(CByte(8)) : Write(CDbl(v))
            Case TypeCode.DateTime ' days since 1900 and 1/300 seconds
                Dim d As Date = v
                Write(CByte(8))
                Write((d.Date - #1/1/1900#).Days)
                Write(CInt(d.TimeOfDay.Ticks * 3 \ 100000))
            Case TypeCode.String
                Dim b() As Byte = Encoding.Unicode.GetBytes(CStr(v))
                Write(CShort(b.Length))
                Write(b)
            Case Else ' varbinary(max): total length, one chunk, terminator
                Dim b() As Byte = v
                Write(CLng(b.Length))
                If b.Length > 0 Then Write(b.Length) : Write(b)
                Write(0)
        End Select
    End Sub
End Class
