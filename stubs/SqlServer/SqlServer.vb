' Stand-in for SQL Server, which this machine lacks. It speaks TDS 7.4, the protocol of
' System.Data.SqlClient, on a loopback port and runs the SQL on SQLite: one file a database in the
' data folder, with master.db holding the logins, their passwords and each database's users.
' A SQL login must give its password; a trusted connection brings a Kerberos service ticket for
' MSSQLSvc and is taken as a Windows login with the right to create and drop logins, users and
' databases.
' Usage: SqlServer <data folder> <port> [<database> <login> <password> <schema.sql>]
' The optional part creates the database from the T-SQL schema, and the login and its user in
' that database, when they are absent.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Module Program
    Sub Main(ByVal args As String())
        Catalog.Folder = Path.GetFullPath(args(0))
        Directory.CreateDirectory(Catalog.Folder)
        Using master As SqliteConnection = Catalog.Open("master")
            Catalog.Run(master, "CREATE TABLE IF NOT EXISTS logins (name TEXT COLLATE NOCASE PRIMARY KEY, password TEXT);" &
                                "CREATE TABLE IF NOT EXISTS users (dbname TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, PRIMARY KEY (dbname, name))")
        End Using
        If args.Length >= 6 Then Catalog.Setup(args(2), args(3), args(4), File.ReadAllText(args(5)))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(1)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(1))
        Do
            Dim session As New Session(listener.AcceptTcpClient())
            Dim worker As New Threading.Thread(AddressOf session.Serve) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub
End Module

' A T-SQL error as SQL Server numbers it.
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(ByVal number As Integer, ByVal message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

' The databases, logins and users, and the translation of T-SQL to SQLite.
Public Module Catalog
    Public Folder As String
    Private ReadOnly lock As New Object

    Public Function FileOf(ByVal database As String) As String
        Return Path.Combine(Folder, database.ToLowerInvariant() & ".db")
    End Function

    Public Function Exists(ByVal database As String) As Boolean
        Return File.Exists(FileOf(database))
    End Function

    Public Function Open(ByVal database As String) As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & FileOf(database) & ";Pooling=False")
        connection.Open()
        Return connection
    End Function

    ' A command whose values bind to @p0, @p1 and so on.
    Private Function Prepare(ByVal connection As SqliteConnection, ByVal sql As String, ByVal values As Object()) As SqliteCommand
        Dim command As SqliteCommand = connection.CreateCommand()
        command.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return command
    End Function

    Public Function Run(ByVal connection As SqliteConnection, ByVal sql As String, ParamArray values As Object()) As Integer
        Using command As SqliteCommand = Prepare(connection, sql, values)
            Return command.ExecuteNonQuery()
        End Using
    End Function

    Public Function InMaster(ByVal sql As String, ParamArray values As Object()) As Integer
        SyncLock lock
            Using master As SqliteConnection = Open("master")
                Return Run(master, sql, values)
            End Using
        End SyncLock
    End Function

    Public Function Found(ByVal sql As String, ParamArray values As Object()) As Boolean
        SyncLock lock
            Using master As SqliteConnection = Open("master"), command As SqliteCommand = Prepare(master, sql, values)
                Return command.ExecuteScalar() IsNot Nothing
            End Using
        End SyncLock
    End Function

    Public Sub Setup(ByVal database As String, ByVal login As String, ByVal password As String, ByVal schema As String)
        If Not Exists(database) Then
            Using connection As SqliteConnection = Open(database)
                For Each batch As String In Regex.Split(schema, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    For Each statement As String In Statements(batch)
                        If Not Regex.IsMatch(statement, "^\s*SET\s", RegexOptions.IgnoreCase) Then Run(connection, ToSqlite(statement))
                    Next
                Next
            End Using
        End If
        InMaster("INSERT OR IGNORE INTO logins VALUES (@p0, @p1)", login, password)
        InMaster("INSERT OR IGNORE INTO users VALUES (@p0, @p1)", database, login)
    End Sub

    Public Sub DropDatabase(ByVal database As String, ByVal current As String)
        If Not Exists(database) OrElse database.ToLower = "master" Then
            Throw New SqlError(3701, "Cannot drop the database '" & database & "', because it does not exist or you do not have permission.")
        End If
        ' Only this session's own database counts as in use here. SQL Server also refuses with
        ' 3702 while any other connection uses the database.
        If database.ToLower = current.ToLower Then
            Throw New SqlError(3702, "Cannot drop database """ & database & """ because it is currently in use.")
        End If
        File.Delete(FileOf(database))
        InMaster("DELETE FROM users WHERE dbname = @p0", database)
    End Sub

    ' Splits a batch at the semicolons that stand outside strings and bracketed names.
    Public Function Statements(ByVal batch As String) As List(Of String)
        Dim found As New List(Of String)
        Dim start As Integer = 0
        Dim closing As Char = Nothing
        For i As Integer = 0 To batch.Length - 1
            Dim c As Char = batch(i)
            If closing <> Nothing Then
                If c = closing Then closing = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                closing = c
            ElseIf c = "["c Then
                closing = "]"c
            ElseIf c = ";"c Then
                found.Add(batch.Substring(start, i - start))
                start = i + 1
            End If
        Next
        found.Add(batch.Substring(start))
        ' SqlClient appends the options it resets to the statement, without a semicolon
        found = found.SelectMany(Function(s) Regex.Split(s, "(?=\bSET\s+(?:FMTONLY|NO_BROWSETABLE)\s)", RegexOptions.IgnoreCase)).ToList()
        found.RemoveAll(Function(s) s.Trim() = "")
        Return found
    End Function

    ' T-SQL to SQLite: no schema prefix, no N before string literals, and text columns that
    ' compare without regard to case as SQL Server's default collation does.
    Public Function ToSqlite(ByVal sql As String) As String
        sql = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "(?<![\w'])N'", "'")
        If Regex.IsMatch(sql, "^\s*CREATE\s+TABLE", RegexOptions.IgnoreCase) Then
            ' SQLite's NOCASE folds only ASCII letters, so text with other letters compares
            ' case-sensitively, unlike SQL Server's default case-insensitive collation.
            sql = Regex.Replace(sql, "\b(n?(var)?char)\s*\(\s*(\d+|max)\s*\)", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
        End If
        Return sql
    End Function

    ' A name as written in T-SQL: [bracketed], 'quoted', N'quoted' or bare.
    Public Function Unquote(ByVal text As String) As String
        text = text.Trim()
        If text.StartsWith("[") AndAlso text.EndsWith("]") Then Return text.Substring(1, text.Length - 2).Replace("]]", "]")
        If text.StartsWith("N'", StringComparison.OrdinalIgnoreCase) Then text = text.Substring(1)
        If text.StartsWith("'") AndAlso text.EndsWith("'") Then Return text.Substring(1, text.Length - 2).Replace("''", "'")
        Return text
    End Function
End Module

' Writes TDS tokens, little-endian as the protocol wants.
Public Class TdsWriter
    Public ReadOnly Buffer As New MemoryStream
    Private ReadOnly w As New BinaryWriter(Buffer)

    Public Sub [Byte](ByVal value As Integer)
        w.Write(CByte(value))
    End Sub

    Public Sub [UShort](ByVal value As Integer)
        w.Write(CUShort(value))
    End Sub

    Public Sub Int(ByVal value As Integer)
        w.Write(value)
    End Sub

    Public Sub [Long](ByVal value As Long)
        w.Write(value)
    End Sub

    Public Sub Bytes(ByVal value As Byte())
        w.Write(value)
    End Sub

    ' B_VARCHAR: a byte of length in characters, then UCS-2.
    Public Sub BText(ByVal value As String)
        [Byte](value.Length)
        Bytes(Encoding.Unicode.GetBytes(value))
    End Sub

    ' US_VARCHAR: two bytes of length in characters, then UCS-2.
    Public Sub UsText(ByVal value As String)
        [UShort](value.Length)
        Bytes(Encoding.Unicode.GetBytes(value))
    End Sub

    ' A token whose body is preceded by its length in two bytes.
    Public Sub Token(ByVal type As Integer, ByVal body As TdsWriter)
        [Byte](type)
        [UShort](CInt(body.Buffer.Length))
        Bytes(body.Buffer.ToArray())
    End Sub

    Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal command As Integer, ByVal count As Long)
        [Byte](token)
        [UShort](status)
        [UShort](command)
        [Long](count)
    End Sub

    Public Sub [Error](ByVal number As Integer, ByVal message As String)
        Dim body As New TdsWriter
        body.Int(number)
        body.Byte(1)
        body.Byte(If(number = 18456 OrElse number = 4060, 14, 16))
        body.UsText(message)
        body.BText("localhost")
        body.BText("")
        body.Int(1)
        Token(&HAA, body)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        Dim body As New TdsWriter
        body.Byte(type)
        body.BText(newValue)
        body.BText(oldValue)
        Token(&HE3, body)
    End Sub
End Class

' One client connection.
Public Class Session
    Private Const PacketSize As Integer = 4096
    Private Const DoneMore As Integer = &H1, DoneError As Integer = &H2, DoneCount As Integer = &H10, DoneAttention As Integer = &H20
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private loginDatabase As String = "master"
    Private database As String = "master"
    Private connection As SqliteConnection
    Private windowsLogin As Boolean
    Private formatOnly As Boolean
    Private browse As Boolean

    Public Sub New(ByVal client As TcpClient)
        Me.client = client
        stream = client.GetStream()
    End Sub

    Public Sub Serve()
        Try
            Do
                Dim type As Integer, status As Integer
                Dim payload As Byte() = Receive(type, status)
                If payload Is Nothing Then Exit Do
                If (status And &H18) <> 0 Then
                    ' the client resets a pooled connection before it reuses it
                    UseDatabase(loginDatabase, Nothing)
                    formatOnly = False
                    browse = False
                End If
                Select Case type
                    Case &H12 : Prelogin()
                    Case &H10 : If Not Login(payload) Then Exit Do
                    Case &H1 : Batch(payload)
                    Case &H3 : Rpc(payload)
                    Case Else
                        Dim reply As New TdsWriter
                        reply.Done(&HFD, If(type = &H6, DoneAttention, 0), 0, 0)
                        Send(reply)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
        Finally
            If connection IsNot Nothing Then connection.Dispose()
            client.Close()
        End Try
    End Sub

    ' Reads one message, which may span several packets; Nothing when the client has gone.
    Private Function Receive(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Dim first As Boolean = True
        Do
            If Not Fill(header) Then Return Nothing
            If first Then status = header(1)
            first = False
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function Fill(ByVal buffer As Byte()) As Boolean
        Dim read As Integer = 0
        While read < buffer.Length
            Dim n As Integer = stream.Read(buffer, read, buffer.Length - read)
            If n = 0 Then Return False
            read += n
        End While
        Return True
    End Function

    ' Sends a reply as tabular-result packets of at most PacketSize bytes.
    Private Sub Send(ByVal reply As TdsWriter)
        Dim data As Byte() = reply.Buffer.ToArray()
        Dim offset As Integer = 0
        Dim number As Integer = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = &H4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = CByte(number And &HFF)
            Array.Copy(data, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            number += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Sub Prelogin()
        ' options: version, encryption (not supported), instance (ok), thread id, MARS (off)
        Dim reply As New TdsWriter
        Dim options As Integer()() = {New Integer() {0, 6}, New Integer() {1, 1}, New Integer() {2, 1}, New Integer() {3, 0}, New Integer() {4, 1}}
        Dim offset As Integer = options.Length * 5 + 1
        For Each opt As Integer() In options
            reply.Byte(opt(0))
            reply.Byte(offset >> 8) : reply.Byte(offset And &HFF)
            reply.Byte(0) : reply.Byte(opt(1))
            offset += opt(1)
        Next
        reply.Byte(&HFF)
        ' With encryption answered as unsupported, a client whose connection requires encryption
        ' refuses to go on, whereas SQL Server would negotiate TLS.
        reply.Bytes(New Byte() {15, 0, 0, 0, 0, 0})
        reply.Bytes(New Byte() {2, 0, 0})
        Send(reply)
    End Sub

    Private Function Login(ByVal data As Byte()) As Boolean
        Dim field As Func(Of Integer, String) = Function(at) Encoding.Unicode.GetString(data, BitConverter.ToUInt16(data, at), BitConverter.ToUInt16(data, at + 2) * 2)
        Dim user As String = field(40)
        Dim secret As Byte() = New Byte(BitConverter.ToUInt16(data, 46) * 2 - 1) {}
        For i As Integer = 0 To secret.Length - 1
            Dim b As Integer = data(BitConverter.ToUInt16(data, 44) + i) Xor &HA5
            secret(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim requested As String = field(68)
        ' SQL Server would open the login's default database here rather than always master.
        If requested = "" Then requested = "master"
        Dim reply As New TdsWriter
        Try
            ' A trusted login is accepted here on the form of its ticket alone. The ticket is
            ' never verified and no SSPI reply goes back, unlike SQL Server, which authenticates
            ' it.
            If (data(25) And &H80) <> 0 Then
                Dim token As String = Encoding.ASCII.GetString(data, BitConverter.ToUInt16(data, 78), BitConverter.ToUInt16(data, 80))
                If token = "" OrElse AscW(token(0)) <> &H60 OrElse Not token.Contains("MSSQLSvc") Then Throw New SqlError(18452, "Login failed. The login is from an untrusted domain and cannot be used with Integrated authentication.")
                windowsLogin = True
            ElseIf Not Found("SELECT 1 FROM logins WHERE name = @p0 AND password = @p1", user, Encoding.Unicode.GetString(secret)) Then
                Throw New SqlError(18456, "Login failed for user '" & user & "'.")
            End If
            ' A trusted login may open any database that exists without having a user in it.
            If Not Exists(requested) OrElse Not (windowsLogin OrElse requested.ToLower = "master" OrElse Found("SELECT 1 FROM users WHERE dbname = @p0 AND name = @p1", requested, user)) Then
                Throw New SqlError(4060, "Cannot open database """ & requested & """ requested by the login. The login failed.")
            End If
            loginDatabase = requested
            UseDatabase(requested, reply)
            Dim collationChange As New TdsWriter
            collationChange.Byte(7)
            collationChange.Byte(Collation.Length) : collationChange.Bytes(Collation)
            collationChange.Byte(0)
            reply.Token(&HE3, collationChange)
            reply.EnvChange(4, PacketSize.ToString(), PacketSize.ToString())
            Dim ack As New TdsWriter
            ack.Byte(1)
            ack.Bytes(New Byte() {&H74, 0, 0, 4})
            ack.BText("Microsoft SQL Server")
            ack.Bytes(New Byte() {15, 0, 0, 0})
            reply.Token(&HAD, ack)
            reply.Done(&HFD, 0, 0, 0)
            Send(reply)
            Return True
        Catch ex As SqlError
            reply.Error(ex.Number, ex.Message)
            reply.Done(&HFD, DoneError, 0, 0)
            Send(reply)
            Return False
        End Try
    End Function

    Private Sub UseDatabase(ByVal name As String, ByVal reply As TdsWriter)
        If Not Exists(name) Then Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        If connection IsNot Nothing Then connection.Dispose()
        connection = Open(name)
        If reply IsNot Nothing Then reply.EnvChange(1, name, database)
        database = name
    End Sub

    ' The SQL text that follows the ALL_HEADERS block.
    Private Sub Batch(ByVal data As Byte())
        Dim skip As Integer = BitConverter.ToInt32(data, 0)
        Dim reply As New TdsWriter
        Execute(Encoding.Unicode.GetString(data, skip, data.Length - skip), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), reply, &HFD)
        Send(reply)
    End Sub

    ' A remote procedure call; sp_executesql (procedure id 10) is the one that SqlCommand sends.
    Private Sub Rpc(ByVal data As Byte())
        Dim r As New BinaryReader(New MemoryStream(data))
        r.BaseStream.Position = BitConverter.ToInt32(data, 0)
        Dim nameLength As Integer = r.ReadUInt16()
        Dim procedure As String = If(nameLength = &HFFFF, If(r.ReadUInt16() = 10, "sp_executesql", "?"), Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()
        Dim values As New List(Of Object)
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        While r.BaseStream.Position < data.Length
            Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            Dim value As Object = ReadValue(r)
            values.Add(value)
            If name <> "" Then parameters(name) = value
        End While
        Dim reply As New TdsWriter
        ' Only sp_executesql is run, with its first value as the text and the parameters matched
        ' by name. Its parameter definition list is not used to type them, and any other procedure
        ' gets error 2812 where SQL Server would run it.
        If procedure.ToLower.EndsWith("sp_executesql") Then
            Execute(CStr(values(0)), parameters, reply, &HFF)
        Else
            reply.Error(2812, "Could not find stored procedure '" & procedure & "'.")
        End If
        reply.Byte(&H79) : reply.Int(0)
        reply.Done(&HFE, 0, &HE0, 0)
        Send(reply)
    End Sub

    ' Reads a TYPE_INFO and the value after it.
    Private Shared Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Integer = r.ReadByte()
        Select Case type
            Case &H30, &H32 : Return CLng(r.ReadByte())
            Case &H34 : Return CLng(r.ReadInt16())
            Case &H38 : Return CLng(r.ReadInt32())
            Case &H7F : Return r.ReadInt64()
            Case &H3E : Return r.ReadDouble()
            Case &H26, &H68, &H6D, &H6F, &H24, &H6A, &H6C
                r.ReadByte()
                Dim scale As Integer = 0
                If type = &H6A OrElse type = &H6C Then r.ReadByte() : scale = r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return DBNull.Value
                Dim raw As Byte() = r.ReadBytes(length)
                Select Case type
                    Case &H26, &H68
                        Dim padded(7) As Byte
                        Array.Copy(raw, padded, length)
                        Dim n As Long = BitConverter.ToInt64(padded, 0)
                        If length < 8 AndAlso (raw(length - 1) And &H80) <> 0 AndAlso type = &H26 Then n -= 1L << (length * 8)
                        Return n
                    Case &H6D : Return If(length = 4, CDbl(BitConverter.ToSingle(raw, 0)), BitConverter.ToDouble(raw, 0))
                    Case &H24 : Return New Guid(raw).ToString()
                    Case &H6F
                        Dim day As Date = New Date(1900, 1, 1)
                        If length = 4 Then Return day.AddDays(BitConverter.ToUInt16(raw, 0)).AddMinutes(BitConverter.ToUInt16(raw, 2)).ToString("yyyy-MM-dd HH:mm:ss.fff")
                        Return day.AddDays(BitConverter.ToInt32(raw, 0)).AddMilliseconds(BitConverter.ToUInt32(raw, 4) * 10.0 / 3).ToString("yyyy-MM-dd HH:mm:ss.fff")
                    Case Else
                        Dim magnitude(15) As Byte
                        Array.Copy(raw, 1, magnitude, 0, length - 1)
                        Dim number As Double = CDbl(New Numerics.BigInteger(magnitude)) / Math.Pow(10, scale)
                        Return If(raw(0) = 1, number, -number)
                End Select
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maximum As Integer = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)
                Dim raw As Byte()
                If maximum = &HFFFF Then
                    If r.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
                    Dim parts As New MemoryStream
                    Do
                        Dim chunk As Integer = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        parts.Write(r.ReadBytes(chunk), 0, chunk)
                    Loop
                    raw = parts.ToArray()
                Else
                    Dim length As Integer = r.ReadUInt16()
                    If length = &HFFFF Then Return DBNull.Value
                    raw = r.ReadBytes(length)
                End If
                Select Case type
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(raw)
                    Case &HA7, &HAF : Return Encoding.UTF8.GetString(raw)
                    Case Else : Return raw
                End Select
        End Select
        Throw New SqlError(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Parameter type 0x" & type.ToString("X2") & " is not supported.")
    End Function

    ' Runs each statement of a batch; the first error ends the batch.
    Private Sub Execute(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal reply As TdsWriter, ByVal doneToken As Integer)
        Dim statements As List(Of String) = Catalog.Statements(sql)
        If statements.Count = 0 Then reply.Done(doneToken, 0, 0, 0)
        For i As Integer = 0 To statements.Count - 1
            Dim more As Integer = If(i < statements.Count - 1 OrElse doneToken = &HFF, DoneMore, 0)
            Try
                Statement(statements(i).Trim(), parameters, reply, doneToken, more)
            Catch ex As Exception When TypeOf ex Is SqlError OrElse TypeOf ex Is SqliteException
                ' SQL Server goes on to the next statement after most statement-level errors, such
                ' as a key violation, but here any error ends the batch. SQLite's errors also
                ' carry number 50000 instead of SQL Server's own numbers.
                reply.Error(If(TypeOf ex Is SqlError, CType(ex, SqlError).Number, 50000), ex.Message)
                reply.Done(doneToken, DoneError Or If(doneToken = &HFF, DoneMore, 0), 0, 0)
                Exit For
            End Try
        Next
    End Sub

    Private Sub Statement(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal reply As TdsWriter, ByVal doneToken As Integer, ByVal more As Integer)
        Dim verb As String = Regex.Match(sql, "^\w+").Value.ToUpperInvariant()
        Dim m As Match
        Select Case verb
            Case "SET"
                ' Any other SET option is accepted here and has no effect, where SQL Server would
                ' apply it.
                m = Regex.Match(sql, "^SET\s+(FMTONLY|NO_BROWSETABLE)\s+(ON|OFF)", RegexOptions.IgnoreCase)
                If m.Success AndAlso m.Groups(1).Value.ToUpper = "FMTONLY" Then formatOnly = m.Groups(2).Value.ToUpper = "ON"
                If m.Success AndAlso m.Groups(1).Value.ToUpper = "NO_BROWSETABLE" Then browse = m.Groups(2).Value.ToUpper = "ON"
            Case "USE"
                UseDatabase(Unquote(sql.Substring(3)), reply)
            Case "EXEC", "EXECUTE"
                m = Regex.Match(sql, "^EXEC(UTE)?\s+([\w.\[\]]+)\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                ' Everything after the procedure name is taken as one argument, with any leading
                ' @name = dropped. SQL Server would pass each argument separately.
                Dim argument As String = Regex.Replace(m.Groups(3).Value, "^@\w+\s*=\s*", "").Trim()
                argument = If(parameters.ContainsKey(argument), CStr(parameters(argument)), Unquote(argument))
                Procedure(m.Groups(2).Value.Replace("[", "").Replace("]", "").ToLower(), argument, reply)
            Case "DROP"
                m = Regex.Match(sql, "^DROP\s+(LOGIN|DATABASE)\s+(.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success Then
                    Dim name As String = Unquote(m.Groups(2).Value)
                    If m.Groups(1).Value.ToUpper = "DATABASE" Then
                        If Not windowsLogin Then Throw New SqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
                        DropDatabase(name, database)
                    ElseIf Not windowsLogin OrElse InMaster("DELETE FROM logins WHERE name = @p0", name) = 0 Then
                        Throw New SqlError(15151, "Cannot drop the login '" & name & "', because it does not exist or you do not have permission.")
                    End If
                Else
                    Run(connection, ToSqlite(sql))
                End If
            Case "CREATE"
                m = Regex.Match(sql, "^CREATE\s+(DATABASE|LOGIN|USER)\s+(\[[^\]]+\]|\w+)\s*(?:(?:WITH\s+PASSWORD\s*=|FOR\s+LOGIN)\s*(.+))?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If Not m.Success Then
                    Command(sql, parameters).ExecuteNonQuery()
                ElseIf Not windowsLogin Then
                    Throw New SqlError(262, "CREATE " & m.Groups(1).Value.ToUpper & " permission denied in database '" & database & "'.")
                Else
                    Dim name As String = Unquote(m.Groups(2).Value)
                    Select Case m.Groups(1).Value.ToUpper
                        Case "DATABASE"
                            If Exists(name) Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
                            Open(name).Dispose()
                        Case "LOGIN"
                            If InMaster("INSERT OR IGNORE INTO logins VALUES (@p0, @p1)", name, Unquote(m.Groups(3).Value)) = 0 Then Throw New SqlError(15025, "The server principal '" & name & "' already exists.")
                        Case Else
                            ' The user is stored under its own name and the FOR LOGIN part is
                            ' ignored, so Login finds it only when user and login share a name.
                            ' SQL Server instead maps the user to the named login.
                            If InMaster("INSERT OR IGNORE INTO users VALUES (@p0, @p1)", database, name) = 0 Then Throw New SqlError(15023, "User, group, or role '" & name & "' already exists in the current database.")
                    End Select
                End If
            Case "SELECT", "WITH"
                Query(sql, parameters, reply, doneToken, more)
                Return
            Case "INSERT", "UPDATE", "DELETE"
                If Not formatOnly Then
                    Dim count As Integer = Command(sql, parameters).ExecuteNonQuery()
                    reply.Done(doneToken, more Or DoneCount, Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, verb) + &HC3, count)
                    Return
                End If
            Case Else
                If Not formatOnly Then Command(sql, parameters).ExecuteNonQuery()
        End Select
        reply.Done(doneToken, more, 0, 0)
    End Sub

    ' The system procedures that remove users, logins and databases.
    Private Sub Procedure(ByVal name As String, ByVal argument As String, ByVal reply As TdsWriter)
        Select Case name
            Case "sp_dropuser"
                If Not windowsLogin OrElse InMaster("DELETE FROM users WHERE dbname = @p0 AND name = @p1", database, argument) = 0 Then
                    Throw New SqlError(15008, "User '" & argument & "' does not exist in the current database.")
                End If
            Case "sp_droplogin"
                If Not windowsLogin OrElse InMaster("DELETE FROM logins WHERE name = @p0", argument) = 0 Then
                    Throw New SqlError(15007, "'" & argument & "' is not a valid login or you do not have permission.")
                End If
            Case "sp_dbremove"
                If Not windowsLogin OrElse Not Exists(argument) Then
                    Throw New SqlError(15010, "The database '" & argument & "' does not exist. Supply a valid database name. To see available databases, use sys.databases.")
                End If
                DropDatabase(argument, database)
            Case "msdb.dbo.sp_delete_database_backuphistory"
                ' no backups are kept, so there is no history to delete
            Case Else
                Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        End Select
    End Sub

    Private Function Command(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object)) As SqliteCommand
        Dim cmd As SqliteCommand = connection.CreateCommand()
        cmd.CommandText = ToSqlite(sql)
        For Each pair As KeyValuePair(Of String, Object) In parameters
            If Regex.IsMatch(cmd.CommandText, Regex.Escape(pair.Key) & "\b", RegexOptions.IgnoreCase) Then cmd.Parameters.AddWithValue(pair.Key, pair.Value)
        Next
        Return cmd
    End Function

    ' A result set: COLMETADATA, in browse mode TABNAME and COLINFO (base tables and key columns),
    ' then the rows unless FMTONLY is on.
    Private Sub Query(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal reply As TdsWriter, ByVal doneToken As Integer, ByVal more As Integer)
        Dim rows As New List(Of Object())
        Dim schema As System.Data.DataTable
        Dim kinds As New List(Of String)
        Using reader As SqliteDataReader = Command(sql, parameters).ExecuteReader()
            schema = reader.GetSchemaTable()
            While Not formatOnly AndAlso reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                rows.Add(values)
            End While
            For i As Integer = 0 To reader.FieldCount - 1
                Dim declared As String = ""
                ' Only a column read straight from a table has a declared type. Any other column,
                ' such as an expression, is typed by its first non-null value, and one with no
                ' such value goes as nvarchar, unlike SQL Server, which knows each expression's
                ' type.
                If schema.Rows(i)("BaseTableName").ToString() <> "" Then declared = reader.GetDataTypeName(i).ToLower()
                Dim sample As Object = rows.Select(Function(v) v(i)).FirstOrDefault(Function(v) Not IsDBNull(v))
                If declared.Contains("bigint") OrElse (declared = "" AndAlso TypeOf sample Is Long) Then
                    kinds.Add("bigint")
                ElseIf declared.Contains("int") Then
                    kinds.Add("int")
                ElseIf declared.Contains("bit") Then
                    kinds.Add("bit")
                ElseIf Regex.IsMatch(declared, "float|real|double|decimal|numeric|money") OrElse (declared = "" AndAlso TypeOf sample Is Double) Then
                    kinds.Add("float")
                Else
                    kinds.Add("nvarchar")
                End If
            Next
        End Using
        Dim fixedWidth As Boolean() = Enumerable.Range(0, kinds.Count).Select(Function(i) kinds(i) <> "nvarchar" AndAlso Equals(schema.Rows(i)("AllowDBNull"), False)).ToArray()
        Dim meta As New TdsWriter
        meta.Byte(&H81)
        meta.UShort(kinds.Count)
        For i As Integer = 0 To kinds.Count - 1
            Dim fromTable As Boolean = schema.Rows(i)("BaseTableName").ToString() <> ""
            meta.Int(0)
            meta.UShort(If(Equals(schema.Rows(i)("AllowDBNull"), False), 0, 1) Or If(fromTable, &H8, 0))
            ' a column that takes no NULL goes as the fixed-length type, as SQL Server sends it
            Select Case kinds(i)
                Case "bigint" : meta.Byte(If(fixedWidth(i), &H7F, &H26)) : meta.Byte(8)
                Case "int" : meta.Byte(If(fixedWidth(i), &H38, &H26)) : meta.Byte(4)
                Case "bit" : meta.Byte(If(fixedWidth(i), &H32, &H68)) : meta.Byte(1)
                Case "float" : meta.Byte(If(fixedWidth(i), &H3E, &H6D)) : meta.Byte(8)
                Case Else : meta.Byte(&HE7) : meta.UShort(8000) : meta.Bytes(Collation)
            End Select
            If fixedWidth(i) Then meta.Buffer.SetLength(meta.Buffer.Length - 1)
            meta.BText(CStr(schema.Rows(i)("ColumnName")))
        Next
        reply.Bytes(meta.Buffer.ToArray())
        If browse Then
            Dim tables As New List(Of String)
            Dim info As New TdsWriter
            For i As Integer = 0 To kinds.Count - 1
                Dim table As String = schema.Rows(i)("BaseTableName").ToString()
                If table <> "" AndAlso Not tables.Contains(table) Then tables.Add(table)
                Dim baseName As String = schema.Rows(i)("BaseColumnName").ToString()
                Dim differs As Boolean = table <> "" AndAlso baseName <> CStr(schema.Rows(i)("ColumnName"))
                info.Byte(i + 1)
                info.Byte(tables.IndexOf(table) + 1)
                info.Byte(If(table = "", &H4, 0) Or If(Equals(schema.Rows(i)("IsKey"), True), &H8, 0) Or If(differs, &H20, 0))
                If differs Then info.BText(baseName)
            Next
            Dim names As New TdsWriter
            For Each table As String In tables
                names.Byte(2)
                names.UsText("dbo")
                names.UsText(table)
            Next
            reply.Token(&HA4, names)
            reply.Token(&HA5, info)
        End If
        For Each values As Object() In rows
            reply.Byte(&HD1)
            For i As Integer = 0 To values.Length - 1
                Dim value As Object = values(i)
                If IsDBNull(value) Then
                    If kinds(i) = "nvarchar" Then reply.UShort(&HFFFF) Else reply.Byte(0)
                    Continue For
                End If
                If kinds(i) <> "nvarchar" AndAlso Not fixedWidth(i) Then reply.Byte(If(kinds(i) = "int", 4, If(kinds(i) = "bit", 1, 8)))
                Select Case kinds(i)
                    Case "bigint" : reply.Long(Convert.ToInt64(value))
                    Case "int" : reply.Int(Convert.ToInt32(value))
                    Case "bit" : reply.Byte(If(Convert.ToBoolean(value), 1, 0))
                    Case "float" : reply.Bytes(BitConverter.GetBytes(Convert.ToDouble(value)))
                    Case Else
                        Dim text As String = If(TypeOf value Is Byte(), Encoding.UTF8.GetString(CType(value, Byte())), Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                        ' Text is cut to 4000 characters to fit the 8000-byte maximum announced in
                        ' the column metadata. SQL Server would send a longer value whole.
                        If text.Length > 4000 Then text = text.Substring(0, 4000)
                        reply.UShort(text.Length * 2)
                        reply.Bytes(Encoding.Unicode.GetBytes(text))
                End Select
            Next
        Next
        reply.Done(doneToken, more Or If(formatOnly, 0, DoneCount), &HC1, rows.Count)
    End Sub
End Class
