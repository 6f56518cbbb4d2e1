' Stands in for Microsoft SQL Server: listens on 127.0.0.1 and speaks TDS 7.4 to System.Data.SqlClient
' (prelogin, login, SQL batches, RPC, attention), running every statement on MariaDB through
' MySqlConnector after TSql.Rewrite has turned its T-SQL forms into MariaDB's.
' Usage: SqlServer [port] [mariadbHost] [mariadbPort]; or SQLSERVER_PORT, MARIADB_HOST, MARIADB_PORT.
Imports System.Data.Common
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports MySqlConnector

''' <summary>
''' Answers SQL Server clients on the loopback address only, with one background thread per
''' connection, and hands every statement to MariaDB instead of running T-SQL itself. Each session
''' reads whole TDS messages, dispatches them by type, and buffers its reply tokens in a memory
''' stream that Spill cuts into packets. Only the forms TSql.Rewrite converts behave as they would
''' on SQL Server; anything else reaches MariaDB unchanged and succeeds or fails by MariaDB's rules.
''' </summary>
Module Program
    Public MariaHost As String, MariaPort As Integer

    Function Arg(args As String(), i As Integer, env As String, def As String) As String
        If args.Length > i Then Return args(i)
        Return If(Environment.GetEnvironmentVariable(env), def)
    End Function

    Sub Main(args As String())
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim port = CInt(Arg(args, 0, "SQLSERVER_PORT", "14330"))
        MariaHost = Arg(args, 1, "MARIADB_HOST", "127.0.0.1")
        MariaPort = CInt(Arg(args, 2, "MARIADB_PORT", "3306"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}, MariaDB at {MariaHost}:{MariaPort}")
        Do
            Dim s As New Session(listener.AcceptTcpClient())
            Call New Thread(AddressOf s.Run) With {.IsBackground = True}.Start()
        Loop
    End Sub
End Module

Class RpcParam
    Public Name As String, Value As Object = DBNull.Value, Output As Boolean
End Class

' One client connection and its MariaDB connection.
Class Session
    Const KBit = 0, KInt1 = 1, KInt2 = 2, KInt4 = 3, KInt8 = 4, KDec = 5, KFloat = 6, KDate = 7, KStr = 8, KText = 9, KBin = 10
    Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34} ' Latin1 general, case-insensitive: code page 1252
    ReadOnly Client As TcpClient, Net As NetworkStream, Out As New MemoryStream, W As BinaryWriter
    Dim Db As MySqlConnection, PacketSize As Integer = 4096, PacketId As Byte

    Sub New(c As TcpClient)
        Client = c : c.NoDelay = True : Net = c.GetStream() : W = New BinaryWriter(Out)
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Byte, m = ReadMessage(type)
                If m Is Nothing Then Exit Do
                Try
                    Select Case type
                        Case &H12 : PreLogin()
                        Case &H10 : If Not Login(m) Then Exit Do
                        Case &H1 : Batch(m)
                        Case &H3 : Rpc(m)
                        ' Messages are handled one at a time on this thread, so an attention
                        ' arrives only after the batch it targets has finished. Unlike SQL Server,
                        ' nothing is cancelled; the attention is only acknowledged.
                        Case &H6 : Done(&HFD, &H20, 0, 0) : Spill(True) ' attention acknowledged
                        Case Else : Throw New NotSupportedException($"TDS message type {type} is not supported.")
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    ' Any failure other than a broken connection is reported as error 50000, class
                    ' 16, with the exception's text, where SQL Server would send its own error
                    ' number. The partly built reply is dropped first.
                    Out.SetLength(0) : ErrorToken(50000, 16, ex.Message) : Done(&HFD, 2, 0, 0) : Spill(True)
                End Try
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine(ex)
        Finally
            Db?.Dispose() : Client.Dispose()
        End Try
    End Sub

    Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream, head(7) As Byte
        Do
            If Not ReadFull(head) Then Return Nothing
            type = head(0)
            Dim data((CInt(head(2)) << 8 Or head(3)) - 9) As Byte
            If Not ReadFull(data) Then Return Nothing
            body.Write(data, 0, data.Length)
            If (head(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Function ReadFull(b As Byte()) As Boolean
        Dim got = 0
        While got < b.Length
            Dim k = Net.Read(b, got, b.Length - got)
            If k = 0 Then Return False
            got += k
        End While
        Return True
    End Function

    ' Sends what is buffered as packets of the agreed size; the last one ends the message.
    Sub Spill(last As Boolean)
        Dim buf = Out.ToArray(), max = PacketSize - 8, pos = 0
        Out.SetLength(0)
        While buf.Length - pos > max OrElse last
            Dim n = Math.Min(max, buf.Length - pos), eom = last AndAlso pos + n = buf.Length
            Dim pk(n + 7) As Byte
            pk(0) = 4 : pk(1) = If(eom, 1, 0) : pk(2) = CByte((n + 8) >> 8) : pk(3) = CByte((n + 8) And 255) : pk(6) = PacketId
            PacketId = CByte((PacketId + 1) And 255)
            Array.Copy(buf, pos, pk, 8, n) : Net.Write(pk, 0, pk.Length) : pos += n
            If eom Then Exit While
        End While
        Out.Write(buf, pos, buf.Length - pos)
    End Sub

    Sub BVar(s As String)
        W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub Done(token As Byte, status As Integer, cmd As Integer, count As Long)
        W.Write(token) : W.Write(CUShort(status)) : W.Write(CUShort(cmd)) : W.Write(count)
    End Sub

    Sub EnvChange(type As Byte, nv As String, ov As String)
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + 2 * (nv.Length + ov.Length))) : W.Write(type) : BVar(nv) : BVar(ov)
    End Sub

    Sub ErrorToken(number As Integer, cls As Byte, msg As String)
        Const srv = "MINDS"
        If msg.Length > 4000 Then msg = msg.Substring(0, 4000)
        W.Write(CByte(&HAA)) : W.Write(CUShort(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 2 * srv.Length + 1 + 4))
        W.Write(number) : W.Write(CByte(1)) : W.Write(cls)
        W.Write(CUShort(msg.Length)) : W.Write(Encoding.Unicode.GetBytes(msg)) : BVar(srv) : BVar("") : W.Write(1)
    End Sub

    Sub PreLogin() ' version 11.0, encryption not supported, no instance, no MARS
        W.Write(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                            11, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0, 0, 0})
        Spill(True)
    End Sub

    Function Login(m As Byte()) As Boolean
        Dim Str = Function(at As Integer) Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, at), 2 * BitConverter.ToUInt16(m, at + 2))
        Dim pw = m.Skip(BitConverter.ToUInt16(m, 44)).Take(2 * BitConverter.ToUInt16(m, 46)).
                   Select(Function(b) CByte((((b Xor &HA5) << 4) Or ((b Xor &HA5) >> 4)) And 255)).ToArray()
        Dim user = Str(40)
        Try
            ' The login is checked by MariaDB, not here. The client's user, unscrambled password
            ' and database go straight into the MariaDB connection, and a refusal is turned into
            ' SQL Server's error 18456 carrying MariaDB's message.
            Db = New MySqlConnection(New MySqlConnectionStringBuilder With {.Server = MariaHost, .Port = CUInt(MariaPort),
                .UserID = user, .Password = Encoding.Unicode.GetString(pw), .Database = Str(68), .SslMode = MySqlSslMode.None,
                .ConvertZeroDateTime = True, .GuidFormat = MySqlGuidFormat.None, .AllowUserVariables = True,
                .Pooling = False, .DefaultCommandTimeout = 0}.ConnectionString)
            Db.Open()
        Catch ex As Exception
            ErrorToken(18456, 14, $"Login failed for user '{user}'. {ex.Message}") : Done(&HFD, 2, 0, 0) : Spill(True)
            Return False
        End Try
        Dim size = BitConverter.ToInt32(m, 8)
        If size < 512 OrElse size > 32767 Then size = 4096
        EnvChange(1, Db.Database, "master")
        W.Write(New Byte() {&HE3, 8, 0, 7, 5}) : W.Write(Collation) : W.Write(CByte(0))
        Const prog = "Microsoft SQL Server"
        W.Write(CByte(&HAD)) : W.Write(CUShort(10 + 2 * prog.Length)) : W.Write(New Byte() {1, &H74, 0, 0, 4}) ' TDS 7.4
        BVar(prog) : W.Write(New Byte() {11, 0, 0, 0})
        EnvChange(4, size.ToString(), PacketSize.ToString())
        Done(&HFD, 0, 0, 0) : Spill(True)
        PacketSize = size
        Return True
    End Function

    Sub Batch(m As Byte())
        Dim h = BitConverter.ToInt32(m, 0) ' ALL_HEADERS
        Dim n = Execute(TSql.Rewrite(Encoding.Unicode.GetString(m, h, m.Length - h), AddressOf ParamCount, AddressOf InsertColumns), {}, &HFD)
        Done(&HFD, If(n = -2, 2, If(n >= 0, &H10, 0)), &HC3, Math.Max(n, 0))
        Spill(True)
    End Sub

    Sub Rpc(m As Byte())
        Dim p = BitConverter.ToInt32(m, 0), name As String, nl = BitConverter.ToUInt16(m, p)
        p += 2
        If nl = &HFFFF Then
            ' Of the procedure ids SQL Server accepts in place of a name, only 10 is understood.
            ' Any other id becomes a name such as #13, which CallProc then looks up as a procedure
            ' name.
            name = If(BitConverter.ToUInt16(m, p) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(m, p)) : p += 2
        Else
            name = Encoding.Unicode.GetString(m, p, 2 * nl) : p += 2 * nl
        End If
        p += 2 ' option flags
        Dim ps As New List(Of RpcParam), outs As New List(Of (Param As RpcParam, Var As String)), n As Long
        While p < m.Length AndAlso m(p) <> &HFF AndAlso m(p) <> &H80
            ps.Add(ReadParam(m, p))
        End While
        If name = "sp_executesql" Then
            n = Execute(TSql.Rewrite(CStr(ps(0).Value), AddressOf ParamCount, AddressOf InsertColumns),
                        ps.Skip(2).Select(Function(x) New MySqlParameter(x.Name, x.Value)), &HFF)
        Else
            n = CallProc(name, ps, outs)
        End If
        If n >= 0 Then Done(&HFF, &H10, &HC3, n)
        W.Write(CByte(&H79)) : W.Write(0) ' RETURNSTATUS
        If n <> -2 AndAlso outs.Count > 0 Then ReturnValues(ps, outs)
        Done(&HFE, If(n = -2, 2, 0), 0, 0)
        Spill(True)
    End Sub

    ' A procedure called by name: its RPC parameters go by name (else by position), the rest are NULL.
    Function CallProc(name As String, ps As List(Of RpcParam), outs As List(Of (Param As RpcParam, Var As String))) As Long
        name = name.Replace("[", "").Replace("]", "")
        If name.StartsWith("dbo.", StringComparison.OrdinalIgnoreCase) Then name = name.Substring(4)
        Dim defs = ProcParams(name)
        If defs Is Nothing Then ErrorToken(2812, 16, $"Could not find stored procedure '{name}'.") : Return -2
        Dim byName = ps.Any(Function(x) defs.Any(Function(d) Same(d.Name, x.Name)))
        Dim args As New List(Of String), mps As New List(Of MySqlParameter), pre = ""
        For i = 0 To defs.Count - 1
            Dim d = defs(i)
            Dim rp = If(byName, ps.Find(Function(x) Same(d.Name, x.Name)), If(i < ps.Count, ps(i), Nothing))
            If rp Is Nothing Then args.Add("NULL") : Continue For
            mps.Add(New MySqlParameter("@p" & i, rp.Value))
            If rp.Output AndAlso d.Mode <> "IN" Then
                pre &= $"SET @o{i} = @p{i}; " : args.Add("@o" & i) : outs.Add((rp, "@o" & i))
            Else
                args.Add("@p" & i)
            End If
        Next
        Return Execute(pre & "CALL `" & name & "`(" & String.Join(", ", args) & ")", mps, &HFF)
    End Function

    Shared Function Same(a As String, b As String) As Boolean
        Return String.Equals(a.TrimStart("@"c), b.TrimStart("@"c), StringComparison.OrdinalIgnoreCase)
    End Function

    Sub ReturnValues(ps As List(Of RpcParam), outs As List(Of (Param As RpcParam, Var As String)))
        Using cmd As New MySqlCommand("SELECT " & String.Join(", ", outs.Select(Function(o) o.Var)), Db), r = cmd.ExecuteReader()
            r.Read()
            Dim cols = r.GetColumnSchema()
            For i = 0 To outs.Count - 1
                Dim k = KindOf(r.GetFieldType(i), cols(i)), sc = Scale(cols(i))
                W.Write(CByte(&HAC)) : W.Write(CUShort(ps.IndexOf(outs(i).Param))) : BVar(outs(i).Param.Name) : W.Write(CByte(1))
                W.Write(0UI) : W.Write(CUShort(1)) : TypeInfo(k, sc) : Value(k, sc, r.GetValue(i))
            Next
        End Using
    End Sub

    Function ProcParams(name As String) As List(Of (Name As String, Mode As String))
        Using cmd As New MySqlCommand("SELECT p.PARAMETER_NAME, p.PARAMETER_MODE FROM information_schema.ROUTINES r " &
                "LEFT JOIN information_schema.PARAMETERS p ON p.SPECIFIC_SCHEMA = r.ROUTINE_SCHEMA AND p.SPECIFIC_NAME = r.ROUTINE_NAME " &
                "AND p.ORDINAL_POSITION > 0 WHERE r.ROUTINE_SCHEMA = DATABASE() AND r.ROUTINE_TYPE = 'PROCEDURE' AND r.ROUTINE_NAME = @n " &
                "ORDER BY p.ORDINAL_POSITION", Db)
            cmd.Parameters.AddWithValue("@n", name)
            Using r = cmd.ExecuteReader()
                If Not r.HasRows Then Return Nothing
                Dim l As New List(Of (Name As String, Mode As String))
                While r.Read()
                    If Not r.IsDBNull(0) Then l.Add((r.GetString(0), r.GetString(1)))
                End While
                Return l
            End Using
        End Using
    End Function

    Function InsertColumns(table As String) As String
        Using cmd As New MySqlCommand("SELECT GROUP_CONCAT(IF(EXTRA LIKE '%auto_increment%', NULL, CONCAT('`', COLUMN_NAME, '`')) " &
                "ORDER BY ORDINAL_POSITION), SUM(EXTRA LIKE '%auto_increment%') FROM information_schema.COLUMNS " &
                "WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @t", Db)
            cmd.Parameters.AddWithValue("@t", table)
            Using r = cmd.ExecuteReader()
                r.Read()
                Return If(Not r.IsDBNull(1) AndAlso r.GetInt64(1) > 0, r.GetString(0), Nothing)
            End Using
        End Using
    End Function

    Function ParamCount(name As String) As Integer
        Dim l = ProcParams(name)
        Return If(l Is Nothing, -1, l.Count)
    End Function

    ' Runs MariaDB SQL, sending each result set; returns rows affected (-1 none), or -2 after sending its error.
    Function Execute(sql As String, ps As IEnumerable(Of MySqlParameter), tok As Byte) As Long
        Try
            Using cmd As New MySqlCommand(sql, Db)
                cmd.Parameters.AddRange(ps.ToArray())
                Using r = cmd.ExecuteReader()
                    Do
                        If r.FieldCount > 0 Then SendRows(r, tok)
                    Loop While r.NextResult()
                    Return r.RecordsAffected
                End Using
            End Using
        Catch ex As Exception When Not TypeOf ex Is IOException
            ErrorToken(If(TypeOf ex Is MySqlException, CType(ex, MySqlException).Number, 50000), 16, ex.Message)
            Return -2
        End Try
    End Function

    Sub SendRows(r As MySqlDataReader, tok As Byte)
        Dim cols = r.GetColumnSchema(), k(cols.Count - 1) As Integer, sc(cols.Count - 1) As Integer
        W.Write(CByte(&H81)) : W.Write(CUShort(cols.Count))
        For i = 0 To cols.Count - 1
            k(i) = KindOf(r.GetFieldType(i), cols(i)) : sc(i) = Scale(cols(i))
            W.Write(0UI) : W.Write(CUShort(1)) : TypeInfo(k(i), sc(i))
            BVar(If(cols(i).ColumnName.Length > 128, cols(i).ColumnName.Substring(0, 128), cols(i).ColumnName))
        Next
        Dim n As Long, v(cols.Count - 1) As Object
        While r.Read()
            r.GetValues(v)
            W.Write(CByte(&HD1))
            For i = 0 To v.Length - 1 : Value(k(i), sc(i), v(i)) : Next
            n += 1
            If Out.Length > PacketSize Then Spill(False)
        End While
        Done(tok, &H11, &HC1, n) ' more, count, SELECT
    End Sub

    ' MariaDB column to SQL type: TINYINT(1)/BOOLEAN/BIT(1) bit, ints, decimal, float, datetime, nvarchar, varbinary(max).
    Shared Function KindOf(t As Type, c As DbColumn) As Integer
        Select Case Type.GetTypeCode(t)
            Case TypeCode.Boolean : Return KBit
            Case TypeCode.Byte : Return KInt1
            Case TypeCode.SByte, TypeCode.Int16 : Return KInt2
            Case TypeCode.UInt16, TypeCode.Int32 : Return KInt4
            Case TypeCode.UInt32, TypeCode.Int64 : Return KInt8
            Case TypeCode.UInt64 : Return If(c.DataTypeName = "BIT" AndAlso c.ColumnSize.GetValueOrDefault() = 1, KBit, KInt8)
            Case TypeCode.Decimal : Return KDec
            Case TypeCode.Single, TypeCode.Double : Return KFloat
            Case TypeCode.DateTime : Return KDate
        End Select
        If t Is GetType(Byte()) Then Return KBin
        Return If(t Is GetType(String) AndAlso c.ColumnSize.GetValueOrDefault(Integer.MaxValue) > 4000, KText, KStr)
    End Function

    Shared Function Scale(c As DbColumn) As Integer
        Return Math.Min(Math.Max(c.NumericScale.GetValueOrDefault(), 0), 38)
    End Function

    Sub TypeInfo(k As Integer, scale As Integer)
        Select Case k
            Case KBit : W.Write(New Byte() {&H68, 1})
            Case KInt1, KInt2, KInt4, KInt8 : W.Write(New Byte() {&H26, {1, 2, 4, 8}(k - KInt1)})
            Case KDec : W.Write(New Byte() {&H6A, 17, 38, CByte(scale)})
            Case KFloat : W.Write(New Byte() {&H6D, 8})
            Case KDate : W.Write(New Byte() {&H6F, 8})
            Case KStr : W.Write(CByte(&HE7)) : W.Write(CUShort(8000)) : W.Write(Collation)
            Case KText : W.Write(New Byte() {&HE7, &HFF, &HFF}) : W.Write(Collation)
            Case KBin : W.Write(New Byte() {&HA5, &HFF, &HFF})
        End Select
    End Sub

    Sub Value(k As Integer, scale As Integer, v As Object)
        If v Is DBNull.Value OrElse v Is Nothing Then
            If k = KStr Then
                W.Write(UShort.MaxValue)
            ElseIf k = KText OrElse k = KBin Then
                W.Write(ULong.MaxValue)
            Else
                W.Write(CByte(0))
            End If
            Return
        End If
        Select Case k
            Case KBit : W.Write(CByte(1)) : W.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
            Case KInt1 : W.Write(CByte(1)) : W.Write(Convert.ToByte(v))
            Case KInt2 : W.Write(CByte(2)) : W.Write(Convert.ToInt16(v))
            Case KInt4 : W.Write(CByte(4)) : W.Write(Convert.ToInt32(v))
            Case KInt8 : W.Write(CByte(8)) : W.Write(Convert.ToInt64(v))
            Case KDec
                ' Every decimal goes out with precision 38 whatever the column's own precision, so
                ' a client sees decimal(38, scale).
                Dim d = SqlDecimal.ConvertToPrecScale(New SqlDecimal(Convert.ToDecimal(v)), 38, scale)
                W.Write(CByte(17)) : W.Write(CByte(If(d.IsPositive, 1, 0)))
                For Each x In d.Data : W.Write(x) : Next
            Case KFloat : W.Write(CByte(8)) : W.Write(Convert.ToDouble(v))
            Case KDate
                Dim t = Convert.ToDateTime(v)
                W.Write(CByte(8)) : W.Write(CInt((t.Date - New DateTime(1900, 1, 1)).TotalDays))
                ' Time of day is rounded to 1/300 s ticks and capped at 25919999, the last tick
                ' before midnight, so a value within half a tick of midnight stays on its own
                ' date.
                W.Write(CInt(Math.Min(Math.Round(t.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond), 25919999)))
            Case KStr
                Dim s = Convert.ToString(v, CultureInfo.InvariantCulture)
                Dim b = Encoding.Unicode.GetBytes(If(s.Length > 4000, s.Substring(0, 4000), s))
                W.Write(CUShort(b.Length)) : W.Write(b)
            Case Else ' PLP: total length, one chunk, terminator
                Dim b = If(k = KBin, CType(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture)))
                W.Write(CULng(b.Length))
                If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
                W.Write(0)
        End Select
    End Sub

    ' One RPC parameter: name, status, TYPE_INFO, value.
    Shared Function ReadParam(m As Byte(), ByRef p As Integer) As RpcParam
        Dim rp As New RpcParam With {.Name = Encoding.Unicode.GetString(m, p + 1, 2 * m(p))}
        p += 1 + 2 * m(p)
        rp.Output = (m(p) And 1) <> 0
        Dim t = m(p + 1), b As Byte() = Nothing
        p += 2
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H6A, &H6C, &H28, &H29, &H2A, &H2B
                Dim sc = 0
                If t = &H6A OrElse t = &H6C Then
                    sc = m(p + 2) : p += 3
                ElseIf t >= &H29 AndAlso t <= &H2B Then
                    sc = m(p) : p += 1
                ElseIf t <> &H28 Then
                    p += 1
                End If
                Dim len = m(p)
                If len > 0 Then rp.Value = Fixed(t, m, p + 1, len, sc)
                p += 1 + len
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim max = BitConverter.ToUInt16(m, p)
                p += If(t = &HA5 OrElse t = &HAD, 2, 7)
                If max = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(m, p), ms As New MemoryStream
                    p += 8
                    If total <> ULong.MaxValue Then
                        Do
                            Dim cl = BitConverter.ToInt32(m, p)
                            p += 4
                            If cl = 0 Then Exit Do
                            ms.Write(m, p, cl) : p += cl
                        Loop
                        b = ms.ToArray()
                    End If
                Else
                    Dim l = BitConverter.ToUInt16(m, p)
                    p += 2
                    If l <> &HFFFF Then b = m.Skip(p).Take(l).ToArray() : p += l
                End If
            Case &H22, &H23, &H63
                p += If(t = &H22, 4, 9)
                Dim l = BitConverter.ToInt32(m, p)
                p += 4
                If l <> -1 Then b = m.Skip(p).Take(l).ToArray() : p += l
            Case Else
                ' Parameter types outside these lists, such as xml or sql_variant, are rejected
                ' here, though SQL Server accepts them.
                Throw New NotSupportedException($"Parameter type 0x{t:X2} is not supported.")
        End Select
        If b IsNot Nothing Then
            Select Case t
                Case &HE7, &HEF, &H63 : rp.Value = Encoding.Unicode.GetString(b)
                Case &HA7, &HAF, &H23 : rp.Value = Encoding.GetEncoding(1252).GetString(b)
                Case Else : rp.Value = b
            End Select
        End If
        Return rp
    End Function

    Shared Function LE(m As Byte(), p As Integer, n As Integer) As Long
        Dim v As Long
        For i = n - 1 To 0 Step -1 : v = (v << 8) Or m(p + i) : Next
        Return v
    End Function

    Shared Function Fixed(t As Byte, m As Byte(), p As Integer, len As Integer, scale As Integer) As Object
        Select Case t
            Case &H26 : Return If(len = 1, CObj(m(p)), If(len = 2, CObj(BitConverter.ToInt16(m, p)), If(len = 4, CObj(BitConverter.ToInt32(m, p)), BitConverter.ToInt64(m, p))))
            Case &H68 : Return m(p) <> 0
            Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(m, p)), BitConverter.ToDouble(m, p))
            Case &H6E : Return If(len = 4, CDec(BitConverter.ToInt32(m, p)), CDec((CLng(BitConverter.ToInt32(m, p)) << 32) Or BitConverter.ToUInt32(m, p + 4))) / 10000D
            Case &H6F
                If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, p)).AddMinutes(BitConverter.ToUInt16(m, p + 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p)).AddTicks(CLng(BitConverter.ToUInt32(m, p + 4) * 100000L / 3))
            Case &H24 : Return New Guid(m.Skip(p).Take(16).ToArray())
            Case &H6A, &H6C
                Dim bits(3) As Integer
                For i = 0 To (len - 1) \ 4 - 1 : bits(i) = BitConverter.ToInt32(m, p + 1 + 4 * i) : Next
                Return New SqlDecimal(38, CByte(scale), m(p) = 1, bits).Value
            Case &H28 : Return New DateTime(1, 1, 1).AddDays(LE(m, p, 3))
            Case Else ' time, datetime2, datetimeoffset: time in 10^-scale s, then days since year 1, then offset minutes
                Dim tl = If(t = &H29, len, If(t = &H2A, len - 3, len - 5))
                Dim time = TimeSpan.FromTicks(LE(m, p, tl) * CLng(10 ^ (7 - scale)))
                If t = &H29 Then Return time
                Dim d = New DateTime(1, 1, 1).AddDays(LE(m, p + tl, 3)) + time
                Return If(t = &H2B, d.AddMinutes(BitConverter.ToInt16(m, p + tl + 3)), d)
        End Select
    End Function
End Class
