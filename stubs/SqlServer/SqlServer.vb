' The SQL Server stand-in. Microsoft SQL Server can't run here: this small TDS 7.4 listener is what
' Mono's System.Data.SqlClient connects to instead. It is not SQL Server: it hands every batch,
' sp_executesql and stored-procedure RPC on to PostgreSQL (one PostgreSQL database per SQL Server
' database) through Npgsql, rewriting only the T-SQL forms the project sends: [brackets], TOP n,
' ISNULL, GETDATE(), CONVERT styles 111/114, CAST types, COUNT (int), LEN, CHAR, LIKE (case-insensitive),
' WITH (NOLOCK), INSERT without INTO, N'..', dbo., DECLARE / SELECT @v = batches and EXEC name args.
' String "+" works through an operator text + text, and "SET bitcolumn = 0" through an int-to-boolean
' assignment cast, that the listener adds to each database's pg_catalog (so pg_dump leaves them out).
' A procedure SP_X is the PostgreSQL function sp_x, called with named arguments p_<name>; what it returns
' tells the listener what to send: OUT return_value / rows_affected / p_<output parameter> columns give
' RETURNSTATUS, rows affected and RETURNVALUE; one column named like the function gives rows affected;
' anything else is a result set.
' CREATE / DROP DATABASE, RESTORE FILELISTONLY (the logical files the file's head names), RESTORE DATABASE
' .. FROM DISK (psql -f of a plain SQL file), BACKUP DATABASE .. TO DISK (pg_dump, plain, under a head
' naming the database's logical files) and sysdatabases (name, dbid, filename under the data
' folder) are done here. Session list: EXEC sp_who (batch or RPC) returns one row per connection of this
' listener: spid, ecid, status (runnable for the asking session, else sleeping), loginame, hostname, blk,
' dbname, cmd (the running statement's first word, or AWAITING COMMAND), request_id.
' Settings (environment): SQLSTANDIN_PG = Npgsql connection string without Database (default
' Host=/var/run/postgresql;Username=postgres), SQLSTANDIN_PORT = TCP port on 127.0.0.1 (default 1433;
' UDP 127.0.0.1:1434 answers the instance lookup for any instance name), SQLSTANDIN_LOGINS = logins file,
' one "name<TAB>password" a line, read at every login (default $HOME/.sqlstandin/logins),
' SQLSTANDIN_DATA = the data folder that sysdatabases names (default /var/opt/mssql/data).
' start.sh beside this file starts PostgreSQL and this listener.
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Npgsql
Imports NpgsqlTypes

Module Program
    Public PgConn As String = If(Environment.GetEnvironmentVariable("SQLSTANDIN_PG"), "Host=/var/run/postgresql;Username=postgres")
    Public Port As Integer = CInt(If(Environment.GetEnvironmentVariable("SQLSTANDIN_PORT"), "1433"))
    Public DataDir As String = If(Environment.GetEnvironmentVariable("SQLSTANDIN_DATA"), "/var/opt/mssql/data")
    Public Sessions As New List(Of Session)
    Public HelpersDone As New HashSet(Of String)
    Public Cp932 As Encoding

    Sub Main()
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Cp932 = Encoding.GetEncoding(932)
        Try : Directory.CreateDirectory(DataDir) : Catch : End Try
        Dim udp As New Thread(AddressOf Browser) With {.IsBackground = True}
        udp.Start()
        Dim tcp As New TcpListener(IPAddress.Loopback, Port)
        tcp.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & Port & " -> PostgreSQL " & PgConn)
        Dim spid = 50
        Do
            Dim c = tcp.AcceptTcpClient()
            spid += 1
            ' Spids count up from 51 for as long as the listener runs and are never handed out
            ' again, whereas SQL Server reuses the ids of sessions that have ended.
            Dim th As New Thread(AddressOf New Session(c, spid).Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub

    ' SQL Server Browser (SSRP on UDP 1434): every instance name points at this TCP port.
    Sub Browser()
        Using u As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
            Do
                Try
                    Dim from As New IPEndPoint(IPAddress.Any, 0)
                    Dim req = u.Receive(from)
                    If req.Length = 0 OrElse req(0) < 2 OrElse req(0) > 4 Then Continue Do
                    ' Any instance name asked for is answered as if it existed, and a request for
                    ' all instances (types 2 and 3) gets one instance named MEISTER, while SQL
                    ' Server Browser answers only for instances that are installed.
                    Dim inst = If(req(0) = 4, Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).ToUpperInvariant(), "MEISTER")
                    Dim body = Encoding.ASCII.GetBytes("ServerName;" & Environment.MachineName & ";InstanceName;" & inst &
                                                       ";IsClustered;No;Version;15.0.2000.5;tcp;" & Port & ";;")
                    Dim resp As New List(Of Byte) From {5, CByte(body.Length And 255), CByte(body.Length >> 8)}
                    resp.AddRange(body)
                    u.Send(resp.ToArray(), resp.Count, from)
                Catch ex As SocketException
                End Try
            Loop
        End Using
    End Sub

    Function AsciiLower(s As String) As String
        Return Regex.Replace(s, "[A-Z]", Function(m) m.Value.ToLowerInvariant())
    End Function

    Function Pg(Optional db As String = "postgres") As NpgsqlConnection
        Dim b As New NpgsqlConnectionStringBuilder(PgConn) With {.Database = db, .Pooling = False, .IncludeErrorDetail = True}
        Dim c As New NpgsqlConnection(b.ConnectionString)
        c.Open()
        Return c
    End Function

    Sub AdminSql(sql As String)
        Using c = Pg(), cmd As New NpgsqlCommand(sql, c)
            cmd.ExecuteNonQuery()
        End Using
        SyncLock HelpersDone : HelpersDone.Clear() : End SyncLock
    End Sub

    ' Runs psql or pg_dump against the same server; the error text is what it printed.
    Sub Tool(exe As String, ParamArray args() As String)
        Dim b As New NpgsqlConnectionStringBuilder(PgConn)
        Dim si As New ProcessStartInfo(exe) With {.RedirectStandardError = True, .RedirectStandardOutput = True}
        For Each a In args : si.ArgumentList.Add(a) : Next
        If b.Host IsNot Nothing Then si.Environment("PGHOST") = b.Host
        si.Environment("PGPORT") = b.Port.ToString()
        If b.Username IsNot Nothing Then si.Environment("PGUSER") = b.Username
        If b.Password IsNot Nothing Then si.Environment("PGPASSWORD") = b.Password
        Using p = Process.Start(si)
            Dim out = p.StandardOutput.ReadToEndAsync(), err = p.StandardError.ReadToEndAsync()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New TdsError(3013, exe & ": " & err.Result.Trim())
        End Using
    End Sub
End Module

Class TdsError
    Inherits Exception
    Public Number As Integer, Cls As Byte
    Sub New(n As Integer, msg As String, Optional cls As Byte = 16)
        MyBase.New(msg) : Number = n : Me.Cls = cls
    End Sub
End Class

' A column, or an RPC parameter, as TDS describes it (T = TDS type byte).
Class Col
    Public Name As String, T As Byte, Len As Integer, Prec As Byte = 38, Scale As Byte
End Class

' A value from the client (RPC parameter or DECLAREd variable). Typed values go to PostgreSQL with
' their type; the others as untyped text, so PostgreSQL converts them as SQL Server would.
Class PVal
    Public Value As Object = DBNull.Value, Type As NpgsqlDbType, Typed As Boolean, Tds As Col, IsOut As Boolean, Ordinal As Integer
End Class

Class Result
    Public Cols As New List(Of Col), Rows As New List(Of Object()), Affected As Integer = -1
End Class

Class Tok
    Public K As Char, S As String
    Sub New(k As Char, s As String)
        Me.K = k : Me.S = s
    End Sub
    Function U() As String
        Return S.ToUpperInvariant()
    End Function
End Class

' Numbers the @names a statement uses as $1, $2 ... in the order they appear.
Class Binder
    Public Pars As New List(Of PVal), Idx As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase), Vars As Dictionary(Of String, PVal)
    Function Ref(name As String) As String
        Dim i As Integer
        If Not Idx.TryGetValue(name, i) Then
            Dim pv As PVal = Nothing
            If Not Vars.TryGetValue(name, pv) Then Throw New TdsError(137, "Must declare the scalar variable """ & name & """.", 15)
            Pars.Add(pv) : i = Pars.Count : Idx(name) = i
        End If
        Return "$" & i
    End Function
End Class

Class Session
    ReadOnly tcp As TcpClient, ns As NetworkStream
    Public Spid As Integer, Login As String = "", Host As String = "", Db As String = "master", Cmd As String = "AWAITING COMMAND"
    Dim loginDb As String, pg As NpgsqlConnection, tx As NpgsqlTransaction, txId As Long
    Dim o As New MemoryStream, packetSize As Integer = 4096, rpc As Boolean
    Dim vars As New Dictionary(Of String, PVal)(StringComparer.OrdinalIgnoreCase)
    Shared ReadOnly Collation As Byte() = {&H11, &H4, &HD0, 0, 0}   ' LCID 0x0411 case/kana/width-insensitive: Japanese_CI_AS, code page 932
    Shared ReadOnly Reserved As String = " all analyse analyze and any array as asc both case cast check collate column constraint create current_date current_time current_user default desc distinct do else end except false fetch for foreign from grant group having in initially intersect into lateral leading limit not null offset on only or order placing primary references returning select session_user some symmetric table then to trailing true union unique user using variadic when where window with "

    Sub New(c As TcpClient, id As Integer)
        tcp = c : ns = c.GetStream() : Spid = id
    End Sub

    Sub Run()
        SyncLock Sessions : Sessions.Add(Me) : End SyncLock
        Try
            Do
                Dim typ, status As Integer
                Dim msg = ReadMessage(typ, status)
                If msg Is Nothing Then Exit Do
                Select Case typ
                    Case &H12 : B(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2, 0, 0)
                    Case &H10 : If Not DoLogin(msg) Then Flush() : Exit Do
                    Case 1, 3, 14 : Request(typ, status, msg)
                    ' Attention is only acknowledged. Requests are read one after another, so by
                    ' the time it is read the request before it has already run to its end and
                    ' nothing is cancelled. SQL Server stops the running batch.
                    Case 6 : Done(&HFD, &H20, 0, 0)
                End Select
                Flush()
            Loop
        Catch ex As Exception
            Console.WriteLine("spid " & Spid & ": " & ex.Message)
        Finally
            SyncLock Sessions : Sessions.Remove(Me) : End SyncLock
            If pg IsNot Nothing Then pg.Dispose()
            tcp.Close()
        End Try
    End Sub

    ' ---- TDS packets and tokens ----
    Function ReadMessage(ByRef typ As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not ReadFull(h) Then Return Nothing
            If first Then typ = h(0) : status = h(1) : first = False
            Dim buf((CInt(h(2)) << 8 Or h(3)) - 9) As Byte
            If Not ReadFull(buf) Then Return Nothing
            ms.Write(buf, 0, buf.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function ReadFull(buf As Byte()) As Boolean
        Dim got = 0
        While got < buf.Length
            Dim r = ns.Read(buf, got, buf.Length - got)
            If r <= 0 Then Return False
            got += r
        End While
        Return True
    End Function

    Sub Flush()
        Dim data = o.ToArray(), pos = 0, id = 1
        o.SetLength(0)
        While pos < data.Length
            Dim n = Math.Min(packetSize - 8, data.Length - pos)
            ns.Write(New Byte() {4, If(pos + n >= data.Length, 1, 0), (n + 8) >> 8, (n + 8) And 255, Spid >> 8, Spid And 255, id And 255, 0}, 0, 8)
            ns.Write(data, pos, n)
            pos += n : id += 1
        End While
    End Sub

    Sub B(ParamArray bs() As Byte)
        o.Write(bs, 0, bs.Length)
    End Sub
    Sub W16(v As Integer)
        B(v And 255, (v >> 8) And 255)
    End Sub
    Sub W32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub W64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub BVar(s As String)
        B(Math.Min(s.Length, 255)) : B(Encoding.Unicode.GetBytes(Left(s, 255)))
    End Sub
    Sub UsVar(s As String)
        W16(s.Length) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    ' Writes a token with a 2-byte length: the token byte, then what body writes.
    Sub Token(t As Byte, body As Action)
        B(t) : W16(0)
        Dim m = CInt(o.Position)
        body()
        Dim len = CInt(o.Position) - m, buf = o.GetBuffer()
        buf(m - 2) = len And 255 : buf(m - 1) = len >> 8
    End Sub

    Sub Done(tok As Byte, status As Integer, cmd As Integer, count As Long)
        B(tok) : W16(status) : W16(cmd) : W64(count)
    End Sub
    Sub EnvStr(type As Byte, nw As String, old As String)
        Token(&HE3, Sub()
                        B(type) : BVar(nw) : BVar(old)
                    End Sub)
    End Sub
    Sub EnvBin(type As Byte, nw As Byte(), old As Byte())
        Token(&HE3, Sub()
                        B(type, nw.Length) : B(nw) : B(old.Length) : B(old)
                    End Sub)
    End Sub
    Sub ErrorToken(n As Integer, cls As Byte, msg As String)
        Token(&HAA, Sub()
                        W32(n) : B(1, cls) : UsVar(msg) : BVar("MEISTER") : BVar("") : W32(1)
                    End Sub)
    End Sub

    Sub TypeInfo(c As Col)
        B(c.T)
        Select Case c.T
            Case &H6A : B(17, c.Prec, c.Scale)
            Case &HE7 : W16(c.Len) : B(Collation)
            Case &HA5 : W16(c.Len)
            Case Else : B(c.Len)
        End Select
    End Sub

    Sub Value(c As Col, v As Object)
        Dim isNull = v Is Nothing OrElse IsDBNull(v)
        Select Case c.T
            Case &HE7, &HA5
                Dim x As Byte() = If(isNull, Nothing, If(c.T = &HA5, DirectCast(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))))
                If c.Len <> &HFFFF Then
                    If isNull Then W16(&HFFFF) : Return
                    If x.Length > c.Len Then Array.Resize(x, c.Len)
                    W16(x.Length) : B(x)
                ElseIf isNull Then
                    W64(-1)
                Else
                    W64(x.Length)
                    If x.Length > 0 Then W32(x.Length) : B(x)
                    W32(0)
                End If
                Return
        End Select
        If isNull Then B(0) : Return
        Select Case c.T
            Case &H26 : B(c.Len) : B(BitConverter.GetBytes(CLng(v)).Take(c.Len).ToArray())
            Case &H68 : B(1, If(CBool(v), 1, 0))
            Case &H6D : B(8) : B(BitConverter.GetBytes(CDbl(v)))
            Case &H6E
                Dim x = BitConverter.GetBytes(CLng(Math.Round(CDec(v) * 10000D)))
                B(8) : B(x(4), x(5), x(6), x(7), x(0), x(1), x(2), x(3))
            Case &H6F
                Dim d = CDate(v), days = (d.Date - New Date(1900, 1, 1)).Days
                Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                B(8) : W32(days) : W32(CInt(ticks))
            Case &H6A
                Dim n = New BigInteger(Math.Round(CDec(v), c.Scale) * CDec(BigInteger.Pow(10, c.Scale)))
                Dim mag = BigInteger.Abs(n).ToByteArray()
                Array.Resize(mag, 16)
                B(17, If(n.Sign < 0, 0, 1)) : B(mag)
        End Select
    End Sub

    Sub ResultSet(r As Result)
        B(&H81) : W16(r.Cols.Count)
        For Each c In r.Cols
            W32(0) : W16(1) : TypeInfo(c) : BVar(c.Name)
        Next
        For Each row In r.Rows
            B(&HD1)
            For i = 0 To r.Cols.Count - 1 : Value(r.Cols(i), row(i)) : Next
        Next
    End Sub

    ' Sends a statement's result: rows with a SELECT count, or the rows affected.
    Sub Send(r As Result)
        Dim tok As Byte = If(rpc, &HFF, &HFD)
        If r.Cols.Count > 0 Then
            ResultSet(r) : Done(tok, &H11, &HC1, r.Rows.Count)
        Else
            Done(tok, If(r.Affected >= 0, &H11, 1), &HC5, Math.Max(r.Affected, 0))
        End If
    End Sub

    ' ---- login ----
    Function DoLogin(m As Byte()) As Boolean
        Dim s As Func(Of Integer, String) = Function(at) Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, at), BitConverter.ToUInt16(m, at + 2) * 2)
        Dim pw = m.Skip(BitConverter.ToUInt16(m, 44)).Take(BitConverter.ToUInt16(m, 46) * 2).Select(Function(x) CByte(((x Xor &HA5) >> 4) Or (((x Xor &HA5) And 15) << 4))).ToArray()
        Host = s(36) : Login = s(40)
        Dim db = s(68), req = BitConverter.ToInt32(m, 8)
        ' A login that names no database starts in master, not in the login's default database as
        ' on SQL Server. A PostgreSQL database named master must exist, or the login fails with
        ' 4060.
        If db = "" Then db = "master"
        Dim logins = If(Environment.GetEnvironmentVariable("SQLSTANDIN_LOGINS"), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".sqlstandin", "logins"))
        Dim line = Login & vbTab & Encoding.Unicode.GetString(pw)
        If Not File.Exists(logins) OrElse Not File.ReadAllLines(logins).Contains(line) Then
            ErrorToken(18456, 14, "Login failed for user '" & Login & "'.") : Done(&HFD, 2, 0, 0)
            Return False
        End If
        Try
            Connect(db)
        Catch ex As PostgresException When ex.SqlState = "3D000"
            ErrorToken(4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed.") : Done(&HFD, 2, 0, 0)
            Return False
        End Try
        loginDb = db
        If req >= 512 AndAlso req <= 32767 Then packetSize = req
        EnvStr(1, db, "master")
        EnvBin(7, Collation, {})
        Token(&HAD, Sub()
                        B(1, &H74, 0, 0, 4) : BVar("Microsoft SQL Server") : B(15, 0, 7, &HD0)
                    End Sub)
        EnvStr(4, packetSize.ToString(), "4096")
        Done(&HFD, 0, 0, 0)
        Return True
    End Function

    Sub Connect(dbName As String)
        Dim name = AsciiLower(dbName)
        Dim c = Program.Pg(name)
        SyncLock HelpersDone
            If HelpersDone.Add(name) Then
                Using cmd As New NpgsqlCommand("DO $$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN " &
                    "CREATE OPERATOR pg_catalog.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = pg_catalog.textcat); " &
                    "UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype; END IF; END$$", c)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End SyncLock
        If pg IsNot Nothing Then pg.Dispose()
        pg = c : tx = Nothing : Db = dbName
    End Sub

    ' ---- requests ----
    Sub Request(typ As Integer, status As Integer, m As Byte())
        rpc = (typ = 3)
        vars.Clear()
        Cmd = If(rpc, "EXECUTE", "SELECT")
        Try
            If (status And &H18) <> 0 Then
                If tx IsNot Nothing AndAlso (status And 8) <> 0 Then
                    Try : tx.Rollback() : Catch ex As Exception : End Try
                    tx = Nothing
                End If
                ' A reset only rolls back an open transaction (status bit 8; bit 16 keeps it) and
                ' goes back to the login's database. SQL Server's reset also clears SET options,
                ' temporary tables and the rest of the session state.
                If Db <> loginDb Then EnvStr(1, loginDb, Db) : Connect(loginDb)
                EnvBin(18, {}, {})
            End If
            If pg.State <> ConnectionState.Open Then Connect(Db)
            Dim p = BitConverter.ToInt32(m, 0)
            Select Case typ
                Case 1 : Batch(Encoding.Unicode.GetString(m, p, m.Length - p)) : Done(&HFD, 0, 0, 0)
                Case 3 : RpcCall(m, p) : Done(&HFE, 0, 0, 0)
                Case 14 : TransMgr(m, p) : Done(&HFD, 0, 0, 0)
            End Select
        Catch ex As Exception
            ' Messages stay PostgreSQL's own text; only the number and class are mapped. Any
            ' SQLSTATE not listed below becomes 50000 with class 16, so clients see none of SQL
            ' Server's own wording.
            Dim n = 50000, cls As Byte = 16, msg = ex.Message
            If TypeOf ex Is TdsError Then
                n = DirectCast(ex, TdsError).Number : cls = DirectCast(ex, TdsError).Cls
            ElseIf TypeOf ex Is PostgresException Then
                Dim pe = DirectCast(ex, PostgresException)
                msg = pe.MessageText & If(pe.Detail Is Nothing, "", " " & pe.Detail)
                Select Case pe.SqlState
                    Case "23505" : n = 2627 : cls = 14
                    Case "23503" : n = 547
                    Case "23502" : n = 515
                    Case "42P01" : n = 208
                    Case "42601" : n = 102 : cls = 15
                    Case "42703" : n = 207
                    Case "42883" : n = If(msg.StartsWith("function"), 2812, 402)
                    Case "22001" : n = 8152
                    Case "22P02", "22007", "22008" : n = 245
                    Case "3D000" : n = 911
                    Case "42P04" : n = 1801
                    Case "40P01" : n = 1205 : cls = 13
                End Select
            End If
            Console.WriteLine("spid " & Spid & " error " & n & ": " & msg)
            ErrorToken(n, cls, msg)
            Done(If(rpc, &HFE, &HFD), 2, 0, 0)
        End Try
        Cmd = "AWAITING COMMAND"
    End Sub

    Sub TransMgr(m As Byte(), p As Integer)
        Select Case BitConverter.ToUInt16(m, p)
            Case 5
                ' A begin while a transaction is open reuses it, and the first commit then ends
                ' it. SQL Server counts nested begins and commits only when the outermost one
                ' commits.
                If tx Is Nothing Then tx = pg.BeginTransaction()
                txId += 1 : EnvBin(8, BitConverter.GetBytes(txId), {})
            Case 7, 8
                If tx IsNot Nothing Then
                    If BitConverter.ToUInt16(m, p) = 7 Then tx.Commit() Else tx.Rollback()
                    tx = Nothing
                End If
                EnvBin(If(BitConverter.ToUInt16(m, p) = 7, 9, 10), {}, BitConverter.GetBytes(txId))
        End Select
    End Sub

    Sub RpcCall(m As Byte(), p As Integer)
        Dim nameLen = BitConverter.ToUInt16(m, p), name As String
        If nameLen = &HFFFF Then
            name = If(BitConverter.ToUInt16(m, p + 2) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(m, p + 2)) : p += 6
        Else
            name = Encoding.Unicode.GetString(m, p + 2, nameLen * 2) : p += 4 + nameLen * 2
        End If
        Dim ps As New List(Of KeyValuePair(Of String, PVal))
        While p < m.Length AndAlso m(p) <> &HFF AndAlso m(p) <> &H80
            Dim pn = Encoding.Unicode.GetString(m, p + 1, m(p) * 2)
            p += 1 + m(p) * 2
            Dim isOut = (m(p) And 1) <> 0
            p += 1
            Dim pv = ReadParam(m, p)
            pv.IsOut = isOut : pv.Ordinal = ps.Count
            ps.Add(New KeyValuePair(Of String, PVal)(pn, pv))
        End While
        If name = "sp_executesql" Then
            For Each kv In ps.Skip(2) : vars(kv.Key) = kv.Value : Next
            Batch(CStr(ps(0).Value.Value))
        Else
            Dim al As New List(Of String())
            For Each kv In ps
                Dim key = If(kv.Key = "", "@" & kv.Value.Ordinal, kv.Key)
                vars(key) = kv.Value
                al.Add({If(kv.Key = "", Nothing, "p_" & AsciiLower(kv.Key.TrimStart("@"c))), "@" & key.TrimStart("@"c)})
            Next
            CallProc(Lex(name), al, ps)
        End If
    End Sub

    Function ReadParam(m As Byte(), ByRef p As Integer) As PVal
        Dim t = m(p), pv As New PVal With {.Tds = New Col With {.T = t}}
        p += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F
                pv.Tds.Len = m(p)
                Dim n = m(p + 1)
                p += 2
                pv.Type = If(t = &H68, NpgsqlDbType.Boolean, If(t = &H6D, NpgsqlDbType.Double, If(t = &H6E, NpgsqlDbType.Numeric, If(t = &H6F, NpgsqlDbType.Timestamp,
                    If(pv.Tds.Len <= 2, NpgsqlDbType.Smallint, If(pv.Tds.Len = 4, NpgsqlDbType.Integer, NpgsqlDbType.Bigint))))))
                If n > 0 Then
                    Select Case t
                        Case &H26
                            pv.Value = If(n = 1, CShort(m(p)), If(n = 2, BitConverter.ToInt16(m, p), If(n = 4, CObj(BitConverter.ToInt32(m, p)), BitConverter.ToInt64(m, p))))
                        Case &H68 : pv.Value = m(p) <> 0
                        Case &H6D : pv.Value = If(n = 4, CDbl(BitConverter.ToSingle(m, p)), BitConverter.ToDouble(m, p))
                        Case &H6E
                            pv.Value = If(n = 4, BitConverter.ToInt32(m, p), (CLng(BitConverter.ToInt32(m, p)) << 32) Or BitConverter.ToUInt32(m, p + 4)) / 10000D
                        Case &H6F
                            pv.Value = If(n = 4, New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, p)).AddMinutes(BitConverter.ToUInt16(m, p + 2)),
                                New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(m, p + 4) * TimeSpan.TicksPerSecond / 300.0))))
                    End Select
                    p += n
                End If
            Case &H6A, &H6C
                pv.Tds.T = &H6A : pv.Tds.Len = m(p) : pv.Tds.Prec = m(p + 1) : pv.Tds.Scale = m(p + 2)
                Dim n = m(p + 3)
                p += 4
                If n > 0 Then
                    Dim mag = New BigInteger(m.Skip(p + 1).Take(n - 1).Concat({CByte(0)}).ToArray())
                    pv.Value = CDec(mag) / CDec(BigInteger.Pow(10, pv.Tds.Scale)) * If(m(p) = 0, -1, 1)
                    p += n
                End If
                pv.Type = NpgsqlDbType.Numeric
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                pv.Tds.Len = BitConverter.ToUInt16(m, p)
                Dim bin = (t = &HA5 OrElse t = &HAD), data As Byte() = Nothing
                p += If(bin, 2, 7)
                If pv.Tds.Len = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(m, p)
                    p += 8
                    If total <> ULong.MaxValue Then
                        Dim ms As New MemoryStream
                        Do
                            Dim cl = BitConverter.ToInt32(m, p)
                            p += 4
                            If cl = 0 Then Exit Do
                            ms.Write(m, p, cl) : p += cl
                        Loop
                        data = ms.ToArray()
                    End If
                Else
                    Dim n = BitConverter.ToUInt16(m, p)
                    p += 2
                    If n <> &HFFFF Then data = m.Skip(p).Take(n).ToArray() : p += n
                End If
                ' The five collation bytes sent with a non-Unicode parameter are skipped and the
                ' text is always decoded as code page 932, where SQL Server follows the collation
                ' the client gives.
                If data IsNot Nothing Then pv.Value = If(bin, CObj(data), If(t = &HE7 OrElse t = &HEF, Encoding.Unicode, Cp932).GetString(data))
                pv.Type = If(bin, NpgsqlDbType.Bytea, NpgsqlDbType.Text)
            Case &H63, &H23, &H22
                ' NTEXT / TEXT / IMAGE: SqlClient sends a statement text over 4000 characters as NTEXT.
                p += If(t = &H22, 4, 9)
                Dim n = BitConverter.ToInt32(m, p)
                p += 4
                If n >= 0 Then pv.Value = If(t = &H22, CObj(m.Skip(p).Take(n).ToArray()), If(t = &H63, Encoding.Unicode, Cp932).GetString(m, p, n)) : p += n
                pv.Tds.T = If(t = &H22, &HA5, &HE7) : pv.Tds.Len = &HFFFF
                pv.Type = If(t = &H22, NpgsqlDbType.Bytea, NpgsqlDbType.Text)
            Case Else
                ' Any parameter type not handled above, such as date, time, datetime2 or
                ' uniqueidentifier, is refused here, though SQL Server takes them.
                Throw New TdsError(8016, "The SQL Server stand-in takes no parameters of TDS type 0x" & Hex(t) & ".")
        End Select
        Return pv
    End Function

    ' ---- statements ----
    Sub Batch(sql As String)
        For Each st In Split(Lex(sql))
            Statement(st)
        Next
    End Sub

    ' Splits a batch into statements: at ";" and before each statement keyword at the top level.
    Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0, first As String = Nothing, prev = ""
        For Each k In toks
            If k.K = "w"c Then cur.Add(k) : Continue For
            Dim u = k.U()
            If k.S = "(" Then depth += 1
            If k.S = ")" Then depth -= 1
            Dim starts = depth = 0 AndAlso k.K = "i"c AndAlso first IsNot Nothing AndAlso first <> "CREATE" AndAlso first <> "ALTER" AndAlso
                " SELECT INSERT UPDATE DELETE DECLARE EXEC EXECUTE RESTORE BACKUP USE CREATE DROP ALTER TRUNCATE ".Contains(" " & u & " ") AndAlso
                Not (u = "SELECT" AndAlso (first = "INSERT" OrElse " UNION ALL EXCEPT INTERSECT ".Contains(" " & prev & " ")))
            If (k.S = ";" AndAlso depth = 0) OrElse starts Then
                If first IsNot Nothing Then res.Add(cur)
                cur = New List(Of Tok) : first = Nothing
                If k.S = ";" Then Continue For
            End If
            If first Is Nothing Then first = u
            cur.Add(k) : prev = u
        Next
        If first IsNot Nothing Then res.Add(cur)
        Return res
    End Function

    Sub Statement(t As List(Of Tok))
        Dim ws = t.Where(Function(k) k.K <> "w"c).ToList()
        Dim w = ws(0).U(), w2 = If(ws.Count > 1, ws(1).U(), "")
        Cmd = w
        Select Case True
            Case w = "DECLARE" : DeclareVars(t)
            Case w = "EXEC" OrElse w = "EXECUTE" : ExecText(t)
            Case w = "USE"
                Dim old = Db
                Connect(ws(1).S) : EnvStr(1, Db, old) : Done(If(rpc, &HFF, &HFD), 1, 0, 0)
            Case w = "RESTORE" OrElse w = "BACKUP" OrElse ((w = "CREATE" OrElse w = "DROP") AndAlso w2 = "DATABASE") : Admin(ws)
            Case w = "SELECT" AndAlso IsAssign(ws)
                Assign(t)
            Case Else
                Dim bind As New Binder With {.Vars = vars}
                Dim r = Run(Rw(t, 0, t.Count, bind), bind)
                Dim names As New Dictionary(Of String, String)
                ' PostgreSQL hands back column names as it stores them. Only a name spelled out in
                ' the statement gets that spelling back, so columns reached through SELECT * keep
                ' PostgreSQL's spelling instead of the declared one.
                For Each k In ws.Where(Function(x) x.K = "i"c OrElse x.K = "q"c) : names(AsciiLower(k.S)) = k.S : Next
                For Each c In r.Cols
                    If names.ContainsKey(c.Name) Then c.Name = names(c.Name)
                Next
                Send(r)
        End Select
    End Sub

    ' Runs one PostgreSQL statement. Inside a transaction a savepoint keeps a failed statement from
    ' aborting the whole transaction, as SQL Server does. Untyped parameters are sent again with their
    ' types when PostgreSQL can't tell a type from the statement. A connection that PostgreSQL ended
    ' (DROP or RESTORE of its database by another session) is opened again once.
    Function Run(sql As String, bind As Binder) As Result
        Dim typed = False, reopened = False
        Do
            If tx IsNot Nothing Then tx.Save("tsql")
            Try
                Using cmd As New NpgsqlCommand(sql, pg)
                    cmd.CommandTimeout = 0
                    For Each bp In bind.Pars
                        If typed OrElse bp.Typed Then
                            cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = bp.Type, .Value = bp.Value})
                        Else
                            cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = PgText(bp.Value)})
                        End If
                    Next
                    Dim r As New Result
                    Using rd = cmd.ExecuteReader()
                        For i = 0 To rd.FieldCount - 1 : r.Cols.Add(ColFor(rd.GetName(i), rd.GetFieldType(i), rd.GetDataTypeName(i))) : Next
                        While rd.Read()
                            Dim row(rd.FieldCount - 1) As Object
                            rd.GetValues(row)
                            r.Rows.Add(row)
                        End While
                        rd.Close()
                        r.Affected = rd.RecordsAffected
                    End Using
                    If tx IsNot Nothing Then tx.Release("tsql")
                    Return r
                End Using
            Catch ex As Exception When tx Is Nothing AndAlso Not reopened AndAlso pg.State <> ConnectionState.Open
                reopened = True : Connect(Db)
            Catch ex As PostgresException
                If tx IsNot Nothing Then tx.Rollback("tsql")
                If typed OrElse bind.Pars.Count = 0 OrElse Not " 42P18 42P08 42725 42883 ".Contains(" " & ex.SqlState & " ") Then
                    Console.WriteLine("spid " & Spid & " SQL: " & sql)
                    Throw
                End If
                typed = True
            End Try
        Loop
    End Function

    Shared Function PgText(v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fffffff", CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return "\x" & Convert.ToHexString(DirectCast(v, Byte()))
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Shared Function ColFor(name As String, t As Type, pgType As String) As Col
        Dim c As New Col With {.Name = name, .T = &HE7, .Len = &HFFFF}
        Dim m = Regex.Match(pgType, "\((\d+)(?:,(\d+))?\)")
        Select Case Type.GetTypeCode(t)
            Case TypeCode.Int16 : c.T = &H26 : c.Len = 2
            Case TypeCode.Int32 : c.T = &H26 : c.Len = 4
            Case TypeCode.Int64 : c.T = &H26 : c.Len = 8
            Case TypeCode.Boolean : c.T = &H68 : c.Len = 1
            ' A PostgreSQL real column is widened and sent as an 8-byte float, where SQL Server
            ' sends a real column in 4 bytes.
            Case TypeCode.Double, TypeCode.Single : c.T = &H6D : c.Len = 8
            Case TypeCode.DateTime : c.T = &H6F : c.Len = 8
            ' Every numeric column is described with precision 38, and one without a declared
            ' scale gets scale 4, so Value rounds it to four places: 1.23456 goes out as 1.2346.
            ' SQL Server reports each column's own precision and scale.
            Case TypeCode.Decimal : c.T = &H6A : c.Len = 17 : c.Scale = If(m.Groups(2).Success, CByte(m.Groups(2).Value), 4)
            Case TypeCode.String : If m.Success AndAlso CInt(m.Groups(1).Value) <= 4000 Then c.Len = CInt(m.Groups(1).Value) * 2
            Case Else : If t Is GetType(Byte()) Then c.T = &HA5
        End Select
        Return c
    End Function

    ' DECLARE @a type [= expr], ...: the values live in this listener for the rest of the batch.
    Sub DeclareVars(t As List(Of Tok))
        For Each item In Args(t, t.FindIndex(Function(k) k.U() = "DECLARE") + 1, t.Count)
            Dim name = t(NextTok(t, item(0), item(1))).S, eq = t.FindIndex(item(0), item(1) - item(0), Function(k) k.S = "=")
            Dim typ = PgType(String.Concat(t.Skip(item(0)).Take(If(eq < 0, item(1), eq) - item(0)).Select(Function(k) k.S)).Trim().Substring(name.Length).Trim())
            If typ.ToUpperInvariant().StartsWith("AS ") Then typ = typ.Substring(3).Trim()
            Dim pv As New PVal With {.Typed = True, .Type = NpType(typ)}
            If eq >= 0 Then
                Dim bind As New Binder With {.Vars = vars}
                pv.Value = Conv(Run("SELECT CAST((" & Rw(t, eq + 1, item(1), bind) & ") AS " & typ & ")", bind).Rows(0)(0), pv.Type)
            End If
            vars(name) = pv
        Next
    End Sub

    Function IsAssign(ws As List(Of Tok)) As Boolean
        Dim i = 1
        If ws.Count > 2 AndAlso ws(1).U() = "TOP" Then i = 3
        Return ws.Count > i + 1 AndAlso ws(i).S.StartsWith("@") AndAlso ws(i + 1).S = "="
    End Function

    ' SELECT [TOP n] @a = expr, @b = expr [FROM ...]: the last row sets the variables.
    Sub Assign(t As List(Of Tok))
        Dim names As New List(Of String), keep As New List(Of Tok), depth = 0, itemStart = True, inList = True, prev = ""
        Dim i = 0
        While i < t.Count
            Dim k = t(i), u = k.U()
            If k.S = "(" Then depth += 1
            If k.S = ")" Then depth -= 1
            If depth = 0 AndAlso " FROM WHERE GROUP ORDER ".Contains(" " & u & " ") Then inList = False
            If inList AndAlso itemStart AndAlso k.S.StartsWith("@") Then
                Dim j = NextTok(t, i + 1, t.Count)
                If j < t.Count AndAlso t(j).S = "=" Then names.Add(k.S) : itemStart = False : i = j + 1 : Continue While
            End If
            If k.K <> "w"c Then
                If depth = 0 AndAlso k.S = "," Then
                    itemStart = True
                ElseIf Not (u = "SELECT" OrElse u = "TOP" OrElse prev = "TOP") Then
                    itemStart = False
                End If
                prev = u
            End If
            keep.Add(k) : i += 1
        End While
        Dim bind As New Binder With {.Vars = vars}
        Dim r = Run(Rw(keep, 0, keep.Count, bind), bind)
        If r.Rows.Count = 0 Then Return
        For n = 0 To names.Count - 1
            Dim pv = vars(names(n))
            vars(names(n)) = New PVal With {.Typed = True, .Type = pv.Type, .Value = Conv(r.Rows.Last()(n), pv.Type)}
        Next
    End Sub

    ' EXEC name [@p =] value, ...
    Sub ExecText(t As List(Of Tok))
        Dim i = NextTok(t, t.FindIndex(Function(k) k.U().StartsWith("EXEC")) + 1, t.Count), e = i + 1
        While e + 1 < t.Count AndAlso t(e).S = "." : e += 2 : End While
        Dim al As New List(Of String()), bind As New Binder With {.Vars = vars}
        For Each a In Args(t, e, t.Count)
            Dim last = a(1)
            Dim j = PrevTok(t, a(0), last)
            If j >= a(0) AndAlso (t(j).U() = "OUTPUT" OrElse t(j).U() = "OUT") Then last = j
            Dim f = NextTok(t, a(0), last), g = NextTok(t, f + 1, last)
            If f < last AndAlso t(f).S.StartsWith("@") AndAlso g < last AndAlso t(g).S = "=" Then
                al.Add({"p_" & AsciiLower(t(f).S.Substring(1)), Rw(t, g + 1, last, bind)})
            ElseIf f < last Then
                ' A number literal goes as untyped text, so that it fits a smallint or numeric parameter too.
                Dim lit = String.Concat(t.Skip(a(0)).Take(last - a(0)).Select(Function(k) k.S)).Trim()
                al.Add({Nothing, If(Regex.IsMatch(lit, "^-?[\d.]+$"), "'" & lit & "'", Rw(t, a(0), last, bind))})
            End If
        Next
        CallProc(t.GetRange(i, e - i), al, Nothing, bind)
    End Sub

    ' Calls the PostgreSQL function that stands for a stored procedure and sends back what it returns.
    Sub CallProc(name As List(Of Tok), al As List(Of String()), ps As List(Of KeyValuePair(Of String, PVal)), Optional bind As Binder = Nothing)
        Dim fn = name.Last(Function(k) k.K = "i"c OrElse k.K = "q"c)
        Dim fname = If(fn.K = "q"c, Ident(fn.S), fn.S), lower = AsciiLower(fn.S)
        If lower = "sp_who" Then Send(SpWho()) : B(&H79) : W32(0) : Return
        If bind Is Nothing Then
            bind = New Binder With {.Vars = vars}
            For Each a In al : a(1) = bind.Ref(a(1)) : Next
        End If
        Dim r = Run("SELECT * FROM " & fname & "(" & String.Join(", ", al.Select(Function(a) If(a(0) Is Nothing, a(1), a(0) & " => " & a(1)))) & ")", bind)
        Dim outs = If(ps, New List(Of KeyValuePair(Of String, PVal))).Where(Function(kv) kv.Value.IsOut).ToList()
        Dim outName As Func(Of KeyValuePair(Of String, PVal), String) = Function(kv) "p_" & AsciiLower(kv.Key.TrimStart("@"c))
        Dim status = 0
        If r.Cols.Count > 0 AndAlso r.Cols.All(Function(c) c.Name = "return_value" OrElse c.Name = "rows_affected" OrElse outs.Any(Function(kv) outName(kv) = c.Name)) Then
            Dim row = If(r.Rows.Count > 0, r.Rows(0), New Object(r.Cols.Count - 1) {})
            Dim v = Function(n As String) row(r.Cols.FindIndex(Function(c) c.Name = n))
            If r.Cols.Any(Function(c) c.Name = "rows_affected") AndAlso Not IsDBNull(v("rows_affected")) Then Done(If(rpc, &HFF, &HFD), &H11, &HC5, CLng(v("rows_affected")))
            If r.Cols.Any(Function(c) c.Name = "return_value") AndAlso Not IsDBNull(v("return_value")) Then status = CInt(v("return_value"))
            B(&H79) : W32(status)
            ' Only output parameters the function returns a column for are sent back, whereas SQL
            ' Server returns a value for every output parameter.
            For Each kv In outs.Where(Function(x) r.Cols.Any(Function(c) c.Name = outName(x)))
                Dim c = kv.Value.Tds, rc As New Col With {.T = c.T, .Len = c.Len, .Prec = c.Prec, .Scale = c.Scale}
                ' String output parameters always come back as nvarchar of 8000 bytes, whatever
                ' size the client declared, where SQL Server returns the declared type.
                If c.T = &HA7 OrElse c.T = &HAF OrElse c.T = &HEF OrElse c.T = &HE7 Then rc.T = &HE7 : rc.Len = 8000
                If c.T = &HAD Then rc.T = &HA5 : rc.Len = &HFFFF
                B(&HAC) : W16(kv.Value.Ordinal) : BVar(kv.Key) : B(1) : W32(0) : W16(1) : TypeInfo(rc) : Value(rc, v(outName(kv)))
            Next
            Return
        ElseIf r.Cols.Count = 1 AndAlso r.Cols(0).Name = lower Then
            Dim n = If(r.Rows.Count > 0, r.Rows(0)(0), Nothing)
            If n IsNot Nothing AndAlso Not IsDBNull(n) AndAlso r.Cols(0).T = &H26 Then Done(If(rpc, &HFF, &HFD), &H11, &HC5, CLng(n))
        Else
            Send(r)
        End If
        B(&H79) : W32(status)
    End Sub

    Function SpWho() As Result
        Dim r As New Result
        For Each n In "spid ecid status loginame hostname blk dbname cmd request_id".Split(" "c)
            r.Cols.Add(New Col With {.Name = n, .T = If(n = "spid" OrElse n = "ecid" OrElse n = "request_id", &H26, &HE7), .Len = If(n = "request_id", 4, If(n.EndsWith("id"), 2, 256))})
        Next
        SyncLock Sessions
            For Each s In Sessions
                ' Only this listener's own connections are listed, with no system sessions. ecid
                ' and request_id are always 0, blk is always "0", and status is either runnable or
                ' sleeping.
                r.Rows.Add({s.Spid, 0, If(s Is Me, "runnable", "sleeping"), s.Login, s.Host, "0", s.Db, s.Cmd, 0})
            Next
        End SyncLock
        Return r
    End Function

    ' CREATE / DROP DATABASE, RESTORE FILELISTONLY / DATABASE, BACKUP DATABASE, handed to PostgreSQL's own tools.
    Sub Admin(ws As List(Of Tok))
        Dim w = ws(0).U() & " " & ws(1).U()
        Dim name = If(ws(1).U() = "DATABASE", AsciiLower(ws(2).S), "")
        Dim d = ws.FindIndex(Function(k) k.U() = "DISK")
        Dim bak As String = Nothing
        If d > 0 Then
            Dim a = ws(d + 2)
            bak = If(a.S.StartsWith("@"), CStr(vars(a.S).Value), a.S.Trim("'"c).Replace("''", "'"))
            If Not File.Exists(bak) AndAlso Not Directory.Exists(Path.GetDirectoryName(bak)) Then bak = bak.Replace("\"c, "/"c)
        End If
        Dim q = """" & name.Replace("""", """""") & """"
        Select Case w
            Case "CREATE DATABASE"
                ' Any ON, LOG ON or COLLATE clause after the name is ignored. Every database is
                ' made as UTF8 with the C.UTF-8 locale.
                AdminSql("CREATE DATABASE " & q & " TEMPLATE template0 ENCODING 'UTF8' LOCALE 'C.UTF-8'")
            Case "DROP DATABASE"
                ' Only this session's own database is checked. WITH (FORCE) then ends every other
                ' connection to it, whereas SQL Server refuses to drop a database that other
                ' sessions are using.
                If AsciiLower(Db) = name Then Throw New TdsError(3702, "Cannot drop database """ & name & """ because it is currently in use.")
                Try
                    AdminSql("DROP DATABASE " & q & " WITH (FORCE)")
                Catch ex As PostgresException When ex.SqlState = "3D000"
                    Throw New TdsError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.", 11)
                End Try
            Case "BACKUP DATABASE"
                If Not Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(bak))) Then Throw New TdsError(3201, "Cannot open backup device '" & bak & "'. Operating system error 3(The system cannot find the path specified.).")
                Tool("pg_dump", "--no-owner", "--no-privileges", "-f", bak, "-d", name)
                ' the head names the database's logical files: those of the file it was restored from, else SQL Server's defaults
                Dim files As String
                Using c = Program.Pg(), cmd As New NpgsqlCommand("SELECT shobj_description(oid, 'pg_database') FROM pg_database WHERE datname = @n", c)
                    cmd.Parameters.AddWithValue("n", name)
                    files = TryCast(cmd.ExecuteScalar(), String)
                End Using
                File.WriteAllText(bak, "-- files: " & If(files, name & " D, " & name & "_log L") & vbLf & File.ReadAllText(bak))
            Case Else
                If Not File.Exists(bak) Then Throw New TdsError(3201, "Cannot open backup device '" & bak & "'. Operating system error 2(The system cannot find the file specified.).")
                Dim files As String = LogicalFiles(bak)
                If w = "RESTORE FILELISTONLY" Then
                    Dim r As New Result
                    ' Only three of the many columns SQL Server returns for FILELISTONLY are
                    ' given, and Type is just D or L as written in the file's head.
                    For Each n In {"LogicalName", "PhysicalName", "Type"} : r.Cols.Add(New Col With {.Name = n, .T = &HE7, .Len = 520}) : Next
                    For Each f In If(files, "").Split(","c, StringSplitOptions.RemoveEmptyEntries)
                        Dim nt = f.Trim().Split(" "c)
                        r.Rows.Add({nt(0), Path.Combine(DataDir, nt(0) & If(nt(1) = "L", ".ldf", ".mdf")), nt(1)})
                    Next
                    Send(r) : Return
                End If
                ' As with DROP, only this session is checked, and the forced drop below ends other
                ' connections, where SQL Server needs exclusive access before restoring.
                If AsciiLower(Db) = name Then Throw New TdsError(3101, "Exclusive access could not be obtained because the database is in use.")
                AdminSql("DROP DATABASE IF EXISTS " & q & " WITH (FORCE)")
                AdminSql("CREATE DATABASE " & q & " TEMPLATE template0 ENCODING 'UTF8' LOCALE 'C.UTF-8'")
                Tool("psql", "-X", "-q", "-v", "ON_ERROR_STOP=1", "-1", "-d", name, "-f", bak)
                If files IsNot Nothing Then AdminSql("COMMENT ON DATABASE " & q & " IS '" & files.Replace("'", "''") & "'")
        End Select
        Done(If(rpc, &HFF, &HFD), 1, 0, 0)
    End Sub

    ' The logical files a backup or database file names in its head ("-- files: name D, name_log L"), or Nothing.
    Shared Function LogicalFiles(bak As String) As String
        Return File.ReadLines(bak).Take(3).FirstOrDefault(Function(l) l.StartsWith("-- files: "))?.Substring(10)
    End Function

    ' ---- T-SQL to PostgreSQL ----
    ' Tokens: w = blank or comment, s = string literal, q = [bracketed] name, r = "quoted" name,
    ' n = number, i = word (also @variable), p = anything else.
    Shared Function Lex(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i), j = i + 1, k = "p"c
            If Char.IsWhiteSpace(c) Then
                While j < n AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                k = "w"c
            ElseIf c = "-"c AndAlso j < n AndAlso s(j) = "-"c Then
                j = s.IndexOf(ControlChars.Lf, i) : If j < 0 Then j = n
                r.Add(New Tok("w"c, " ")) : i = j : Continue While
            ElseIf c = "/"c AndAlso j < n AndAlso s(j) = "*"c Then
                j = s.IndexOf("*/", i + 2) : j = If(j < 0, n, j + 2)
                r.Add(New Tok("w"c, " ")) : i = j : Continue While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso s(j) = "'"c) Then
                If c <> "'"c Then i += 1 : j += 1
                Do
                    Dim e = s.IndexOf("'"c, j)
                    If e < 0 Then j = n : Exit Do
                    j = e + 1
                    If j < n AndAlso s(j) = "'"c Then j += 1 Else Exit Do
                Loop
                k = "s"c
            ElseIf c = "$"c AndAlso Regex.IsMatch(s.Substring(i), "^\$\w*\$") Then
                Dim tag = Regex.Match(s.Substring(i), "^\$\w*\$").Value, e = s.IndexOf(tag, i + tag.Length)
                j = If(e < 0, n, e + tag.Length) : k = "s"c
            ElseIf c = "["c OrElse c = """"c Then
                j = s.IndexOf(If(c = "["c, "]"c, """"c), j) : j = If(j < 0, n, j + 1)
                If c = "["c Then r.Add(New Tok("q"c, s.Substring(i + 1, j - i - 2))) : i = j : Continue While
                k = "r"c
            ElseIf Char.IsDigit(c) Then
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                k = "n"c
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_@#$".Contains(s(j))) : j += 1 : End While
                k = "i"c
            ElseIf j < n AndAlso {"<>", "<=", ">=", "!=", "::", "||"}.Contains(s.Substring(i, 2)) Then
                j += 1
            End If
            r.Add(New Tok(k, s.Substring(i, j - i))) : i = j
        End While
        Return r
    End Function

    Shared Function NextTok(t As List(Of Tok), i As Integer, e As Integer) As Integer
        While i < e AndAlso t(i).K = "w"c : i += 1 : End While
        Return i
    End Function
    Shared Function PrevTok(t As List(Of Tok), a As Integer, e As Integer) As Integer
        e -= 1
        While e >= a AndAlso t(e).K = "w"c : e -= 1 : End While
        Return e
    End Function
    Shared Function Close(t As List(Of Tok), i As Integer, e As Integer) As Integer
        Dim depth = 0
        For j = i To e - 1
            If t(j).S = "(" Then depth += 1
            If t(j).S = ")" Then depth -= 1 : If depth = 0 Then Return j
        Next
        Return e
    End Function
    ' The ranges between top-level commas of t(a) .. t(e - 1).
    Shared Function Args(t As List(Of Tok), a As Integer, e As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), depth = 0, st = a
        For j = a To e - 1
            If t(j).S = "(" Then depth += 1
            If t(j).S = ")" Then depth -= 1
            If depth = 0 AndAlso t(j).S = "," Then r.Add({st, j}) : st = j + 1
        Next
        If NextTok(t, st, e) < e Then r.Add({st, e})
        Return r
    End Function

    Shared Function Ident(n As String) As String
        If Regex.IsMatch(n, "^[\p{L}_][\p{L}\p{N}_]*$") AndAlso Not Reserved.Contains(" " & n.ToLowerInvariant() & " ") Then Return n
        Return """" & AsciiLower(n).Replace("""", """""") & """"
    End Function

    Shared Function PgType(t As String) As String
        Dim m = Regex.Match(t.Trim(), "^(\w+)\s*(\(.*\))?$")
        Dim a = m.Groups(2).Value
        Select Case m.Groups(1).Value.ToLowerInvariant()
            Case "datetime", "smalldatetime", "datetime2" : Return "timestamp"
            Case "nvarchar", "varchar" : Return If(a.ToLowerInvariant().Contains("max"), "text", "varchar" & a)
            Case "nchar" : Return "char" & a
            Case "int" : Return "integer"
            Case "bit" : Return "boolean"
            Case "tinyint" : Return "smallint"
            Case "money", "smallmoney" : Return "numeric(19,4)"
            Case "float" : Return "double precision"
            Case "ntext" : Return "text"
        End Select
        Return t.Trim()
    End Function

    Shared Function NpType(pgType As String) As NpgsqlDbType
        Dim b = Regex.Match(pgType.ToLowerInvariant(), "^[a-z ]+").Value.Trim()
        Select Case b
            Case "smallint" : Return NpgsqlDbType.Smallint
            Case "integer" : Return NpgsqlDbType.Integer
            Case "bigint" : Return NpgsqlDbType.Bigint
            Case "boolean" : Return NpgsqlDbType.Boolean
            Case "numeric", "decimal" : Return NpgsqlDbType.Numeric
            Case "double precision", "real" : Return NpgsqlDbType.Double
            Case "timestamp" : Return NpgsqlDbType.Timestamp
            Case "date" : Return NpgsqlDbType.Date
        End Select
        Return NpgsqlDbType.Text
    End Function

    Shared Function Conv(v As Object, ty As NpgsqlDbType) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Select Case ty
            Case NpgsqlDbType.Smallint : Return CShort(v)
            Case NpgsqlDbType.Integer : Return CInt(v)
            Case NpgsqlDbType.Bigint : Return CLng(v)
            Case NpgsqlDbType.Numeric : Return CDec(v)
            Case NpgsqlDbType.Double : Return CDbl(v)
            Case NpgsqlDbType.Boolean : Return CBool(v)
            Case NpgsqlDbType.Timestamp, NpgsqlDbType.Date : Return CDate(v)
        End Select
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Shared Sub Emit(sb As StringBuilder, s As String)
        If sb.Length > 0 AndAlso s.Length > 0 AndAlso (Char.IsLetterOrDigit(sb(sb.Length - 1)) OrElse sb(sb.Length - 1) = "_"c) AndAlso (Char.IsLetterOrDigit(s(0)) OrElse s(0) = "_"c) Then sb.Append(" "c)
        sb.Append(s)
    End Sub

    ' Rewrites the T-SQL of t(a) .. t(e - 1) for PostgreSQL; each (...) is rewritten on its own, so
    ' TOP n becomes LIMIT n at the end of its own SELECT.
    Function Rw(t As List(Of Tok), a As Integer, e As Integer, bind As Binder) As String
        Dim sb As New StringBuilder, limit As String = Nothing, i = a
        While i < e
            Dim k = t(i), u = k.U(), nx = NextTok(t, i + 1, e)
            If k.K = "i"c AndAlso nx < e AndAlso t(nx).S = "(" Then
                Dim c = Close(t, nx, e), ar = Args(t, nx + 1, c), r As String = Nothing
                Select Case u
                    Case "ISNULL" : r = "COALESCE(" & Rw(t, nx + 1, c, bind) & ")"
                    ' LOCALTIMESTAMP gives the start time of the current PostgreSQL transaction,
                    ' so statements run inside one transaction all see the same value. SQL
                    ' Server's GETDATE is read again for each statement.
                    Case "GETDATE" : r = "LOCALTIMESTAMP(3)"
                    ' SQL Server's LEN leaves out trailing spaces, while length on text or varchar
                    ' counts them: LEN('ab  ') is 2 there, and length('ab  ') is 4 here.
                    Case "LEN" : r = "length(" & Rw(t, nx + 1, c, bind) & ")"
                    Case "CHAR" : r = "chr(" & Rw(t, nx + 1, c, bind) & ")"
                    Case "COUNT" : r = "COUNT(" & Rw(t, nx + 1, c, bind) & ")::int"
                    Case "CAST"
                        Dim asAt = t.FindLastIndex(c - 1, c - nx, Function(x) x.U() = "AS")
                        r = "CAST(" & Rw(t, nx + 1, asAt, bind) & " AS " & PgType(String.Concat(t.Skip(asAt + 1).Take(c - asAt - 1).Select(Function(x) x.S))) & ")"
                    Case "CONVERT"
                        Dim style = If(ar.Count > 2, String.Concat(t.Skip(ar(2)(0)).Take(ar(2)(1) - ar(2)(0)).Select(Function(x) x.S)).Trim(), "")
                        Dim expr = Rw(t, ar(1)(0), ar(1)(1), bind)
                        ' Only styles 111 and 114 are honoured. Any other style number is dropped
                        ' and the value is simply cast, so its text form follows PostgreSQL.
                        r = If(style = "111", "to_char(" & expr & ", 'YYYY/MM/DD')", If(style = "114", "to_char(" & expr & ", 'HH24:MI:SS:MS')",
                            "CAST(" & expr & " AS " & PgType(String.Concat(t.Skip(ar(0)(0)).Take(ar(0)(1) - ar(0)(0)).Select(Function(x) x.S))) & ")"))
                End Select
                If r IsNot Nothing Then Emit(sb, r) : i = c + 1 : Continue While
            End If
            If k.S = "(" Then
                Dim c = Close(t, i, e), inner = Rw(t, i + 1, c, bind)
                If inner.Trim().ToUpperInvariant() = "NOLOCK" Then
                    Dim s = sb.ToString(), m = Regex.Match(s, "\bWITH\s*$", RegexOptions.IgnoreCase)
                    If m.Success Then sb.Length = m.Index
                Else
                    Emit(sb, "(" & inner & ")")
                End If
                i = c + 1 : Continue While
            End If
            If u = "SELECT" AndAlso nx < e AndAlso t(nx).U() = "TOP" Then
                Dim j = NextTok(t, nx + 1, e)
                If t(j).S = "(" Then
                    Dim c = Close(t, j, e)
                    limit = Rw(t, j + 1, c, bind) : i = c + 1
                Else
                    limit = t(j).S : i = j + 1
                End If
                Emit(sb, k.S) : Continue While
            End If
            If u = "DBO" AndAlso nx < e AndAlso t(nx).S = "." Then i = nx + 1 : Continue While
            Select Case True
                Case k.K = "w"c : sb.Append(k.S)
                Case k.K = "q"c : Emit(sb, Ident(k.S))
                Case u = "INSERT" AndAlso nx < e AndAlso t(nx).U() <> "INTO" : Emit(sb, k.S & " INTO")
                ' ILIKE ignores case but not kana or width. Plain =, <> and ORDER BY keep the
                ' case-sensitive, code-point order of the C.UTF-8 databases, unlike the
                ' case-insensitive Japanese_CI_AS collation the listener announces.
                Case u = "LIKE" : Emit(sb, "ILIKE")
                Case u = "SYSDATABASES"
                    Dim m = Regex.Match(sb.ToString(), "\bmaster\s*\.\s*(dbo\s*)?\.?\s*$", RegexOptions.IgnoreCase)
                    If m.Success Then sb.Length = m.Index
                    ' System databases, templates and postgres are left out, and dbid is
                    ' PostgreSQL's oid, not SQL Server's small numbers beginning with 1 for
                    ' master. filename is a path built under DataDir, not a file that exists.
                    Emit(sb, "(SELECT datname::varchar AS name, oid::int AS dbid, '" & DataDir.Replace("'", "''") & "/' || datname || '.mdf' AS filename FROM pg_database WHERE NOT datistemplate AND datname <> 'postgres') sysdatabases")
                Case k.K = "i"c AndAlso k.S.StartsWith("@") AndAlso Not k.S.StartsWith("@@") : Emit(sb, bind.Ref(k.S))
                Case Else : Emit(sb, k.S)
            End Select
            i += 1
        End While
        If limit IsNot Nothing Then sb.Append(" LIMIT " & limit)
        Return sb.ToString()
    End Function
End Class
