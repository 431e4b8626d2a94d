' Stand-in for Microsoft SQL Server: the TDS 7.4 side. One TdsSession per TCP client speaks the protocol that
' System.Data.SqlClient uses (PRELOGIN without encryption, LOGIN7, SQL batch, RPC sp_executesql, transaction
' manager requests, attention, reset-connection) and hands the statements to an Engine session on SQLite.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>
''' Speaks the server side of TDS for one TCP client. Run reads a whole message, joining packets
''' until the end-of-message bit is set. It routes each message by packet type to the prelogin,
''' login, batch, RPC, transaction-manager or attention handler. Each handler writes its tokens into
''' the shared _out buffer, and Flush then splits that buffer into packets of the negotiated size.
''' Statements go to the EngineSession, whose StatementResult list becomes COLMETADATA, ROW and DONE
''' tokens, while TdsReader decodes RPC parameter values. Transaction descriptors come from a
''' counter shared by all sessions and are reported through ENVCHANGE tokens.
''' </summary>
Friend Enum ColType
    Int4
    Int8
    Bit
    Float
    Dec
    DateTime
    NVarChar
    VarBinary
End Enum

Friend Class ResultColumn
    Public Name As String
    Public Type As ColType
    Public Scale As Integer
End Class

Friend Class StatementResult
    Public Columns As List(Of ResultColumn)      ' Nothing when the statement returns no rows
    Public Rows As List(Of Object())
    Public Count As Long = -1                     ' rows affected or selected; -1 = no count
    Public CurCmd As Integer                      ' 0xC1 select, 0xC3 insert, 0xC4 delete, 0xC5 update
    Public ErrorNumber As Integer
    Public ErrorMessage As String
    Public EnvChange As Integer                   ' 8/9/10 when the statement began/committed/rolled back a transaction
End Class

Friend Class TdsSession
    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _engine As EngineSession
    Private _packetSize As Integer = 4096
    Private _packetId As Byte
    Private _database As String = "master"
    Private _tranId As Long
    Private ReadOnly _out As New MemoryStream()
    Private Shared _nextTran As Long = 0

    Public Sub New(client As TcpClient, engine As EngineSession)
        _client = client
        _client.NoDelay = True
        _stream = client.GetStream()
        _engine = engine
    End Sub

    Public Sub Run()
        Try
            Do
                Dim status As Byte
                Dim type As Integer = -1
                Dim payload = ReadMessage(type, status)
                If payload Is Nothing Then Exit Do
                ' On a connection reset, only an open transaction is rolled back here. SQL
                ' Server's reset also clears other session state, such as temporary tables and SET
                ' options.
                If (status And &H18) <> 0 Then
                    ' Pooled connection taken again: roll back what the last user left open (0x10 keeps it).
                    If (status And &H8) <> 0 AndAlso _engine.InTransaction Then _engine.Rollback() : _tranId = 0
                    WriteEnvChangeBytes(18, Nothing, Nothing)
                End If
                Select Case type
                    Case &H12 : HandlePreLogin()
                    Case &H10 : HandleLogin(payload)
                    Case &H1 : HandleBatch(payload)
                    Case &H3 : HandleRpc(payload)
                    Case &HE : HandleTransaction(payload)
                    Case &H6
                        _out.SetLength(0)
                        WriteDone(&HFD, &H20, 0, 0)
                        Flush()
                    Case Else
                        WriteError(50000, "Unsupported TDS request 0x" & type.ToString("X2"))
                        WriteDone(&HFD, 2, 0, 0)
                        Flush()
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("[sqlserver] session ended: " & ex.ToString())
        Finally
            _engine.Dispose()
            _client.Close()
        End Try
    End Sub

    ' ---------- packets ----------

    Private Function ReadExact(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream()
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            Dim length = (CInt(header(2)) << 8) Or header(3)
            Dim body(length - 9) As Byte
            If length > 8 AndAlso Not ReadExact(body, length - 8) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            ms.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Flush()
        Dim data = _out.ToArray()
        _out.SetLength(0)
        Dim max = _packetSize - 8
        Dim pos = 0
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = 4
            pkt(1) = If(last, CByte(1), CByte(0))
            pkt(2) = CByte((n + 8) >> 8)
            pkt(3) = CByte((n + 8) And &HFF)
            pkt(4) = 0 : pkt(5) = 51
            _packetId = CByte((_packetId + 1) And &HFF)
            pkt(6) = _packetId
            Buffer.BlockCopy(data, pos, pkt, 8, n)
            _stream.Write(pkt, 0, pkt.Length)
            pos += n
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub

    ' ---------- writing helpers ----------

    Private Sub B(v As Integer)
        _out.WriteByte(CByte(v And &HFF))
    End Sub
    Private Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Private Sub U32(v As Long)
        B(CInt(v And &HFF)) : B(CInt((v >> 8) And &HFF)) : B(CInt((v >> 16) And &HFF)) : B(CInt((v >> 24) And &HFF))
    End Sub
    Private Sub U64(v As Long)
        _out.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Private Sub Bytes(a As Byte())
        _out.Write(a, 0, a.Length)
    End Sub
    Private Sub BVarChar(s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Private Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS

    Private Sub WriteEnvChange(kind As Integer, newValue As String, oldValue As String)
        Dim body = 1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2
        B(&HE3) : U16(body) : B(kind) : BVarChar(newValue) : BVarChar(oldValue)
    End Sub

    Private Sub WriteEnvChangeBytes(kind As Integer, newValue As Byte(), oldValue As Byte())
        If newValue Is Nothing Then newValue = {}
        If oldValue Is Nothing Then oldValue = {}
        B(&HE3) : U16(3 + newValue.Length + oldValue.Length) : B(kind)
        B(newValue.Length) : Bytes(newValue) : B(oldValue.Length) : Bytes(oldValue)
    End Sub

    Private Sub WriteDone(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : U64(count)
    End Sub

    Private Sub WriteInfoOrError(token As Integer, number As Integer, cls As Integer, msg As String)
        Dim server = "SYRILIX"
        Dim len = 4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4
        B(token) : U16(len) : U32(number) : B(1) : B(cls) : UsVarChar(msg) : BVarChar(server) : B(0) : U32(1)
    End Sub

    Private Sub WriteError(number As Integer, msg As String)
        WriteInfoOrError(&HAA, number, 16, msg)
    End Sub

    ' ---------- PRELOGIN / LOGIN7 ----------

    Private Sub HandlePreLogin()
        ' Options: VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS off.
        Dim opts As Integer() = {0, 1, 2, 3, 4}
        Dim lens As Integer() = {6, 1, 1, 0, 1}
        ' The ENCRYPTION answer is fixed at not supported and MARS is fixed at off, and the
        ' client's own PRELOGIN payload is never read. SQL Server can negotiate TLS and MARS.
        Dim data As Byte()() = {New Byte() {16, 0, 3, &HE8, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim offset = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            B(opts(i)) : B(offset >> 8) : B(offset) : B(lens(i) >> 8) : B(lens(i))
            offset += lens(i)
        Next
        B(&HFF)
        For Each d In data : Bytes(d) : Next
        Flush()
    End Sub

    Private Shared Function LoginString(p As Byte(), at As Integer) As String
        Dim off = BitConverter.ToUInt16(p, at)
        Dim len = BitConverter.ToUInt16(p, at + 2)
        If len = 0 OrElse off + len * 2 > p.Length Then Return ""
        Return Encoding.Unicode.GetString(p, off, len * 2)
    End Function

    Private Sub HandleLogin(p As Byte())
        ' No user name or password is checked, so every LOGIN7 succeeds. SQL Server rejects a
        ' login with bad credentials.
        Dim requested = BitConverter.ToInt32(p, 8)
        If requested >= 512 AndAlso requested <= 32767 Then _packetSize = requested
        Dim db = LoginString(p, 68)
        If db <> "" Then _database = db
        WriteEnvChange(1, _database, "master")
        WriteInfoOrError(&HAB, 5701, 0, "Changed database context to '" & _database & "'.")
        WriteEnvChangeBytes(7, Collation, Nothing)
        WriteEnvChange(2, "us_english", "")
        WriteInfoOrError(&HAB, 5703, 0, "Changed language setting to us_english.")
        Dim prog = "Microsoft SQL Server"
        B(&HAD) : U16(1 + 4 + 1 + prog.Length * 2 + 4) : B(1)
        B(&H74) : B(0) : B(0) : B(4)
        BVarChar(prog)
        B(16) : B(0) : B(3) : B(&HE8)
        WriteEnvChange(4, _packetSize.ToString(), "4096")
        WriteDone(&HFD, 0, 0, 0)
        Flush()
    End Sub

    ' ---------- requests ----------

    Private Shared Function SkipAllHeaders(p As Byte()) As Integer
        If p.Length >= 4 Then
            Dim total = BitConverter.ToInt32(p, 0)
            If total >= 4 AndAlso total <= p.Length Then Return total
        End If
        Return 0
    End Function

    Private Sub HandleBatch(p As Byte())
        Dim start = SkipAllHeaders(p)
        Dim sql = Encoding.Unicode.GetString(p, start, p.Length - start)
        Dim results = _engine.ExecuteBatch(sql, Nothing)
        WriteResults(results, False)
        Flush()
    End Sub

    Private Sub HandleRpc(p As Byte())
        Dim r As New TdsReader(p, SkipAllHeaders(p))
        Dim nameLen = r.U16()
        Dim procName As String
        If nameLen = &HFFFF Then
            Dim id = r.U16()
            procName = If(id = 10, "sp_executesql", "proc#" & id)
        Else
            procName = r.UString(nameLen)
        End If
        r.U16() ' option flags
        Dim values As New List(Of Object)
        Dim names As New List(Of String)
        While r.Remaining > 0
            Dim pn = r.UString(r.U8())
            r.U8() ' status flags
            names.Add(pn)
            values.Add(r.TypedValue())
        End While
        ' Only sp_executesql is run. Any other procedure name, including system procedures that
        ' SQL Server would execute, gets error 2812 here.
        If Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            WriteError(2812, "Could not find stored procedure '" & procName & "'.")
            WriteDone(&HFD, 2, 0, 0)
            Flush()
            Return
        End If
        Dim params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = 2 To values.Count - 1
            Dim n = names(i)
            If Not n.StartsWith("@") Then n = "@" & n
            params(n) = values(i)
        Next
        Dim results = _engine.ExecuteBatch(CStr(If(TypeOf values(0) Is String, values(0), "")), params)
        WriteResults(results, True)
        B(&H79) : U32(0)   ' RETURNSTATUS
        WriteDone(&HFE, 0, &HE0, 0)
        Flush()
    End Sub

    Private Sub HandleTransaction(p As Byte())
        Dim r As New TdsReader(p, SkipAllHeaders(p))
        Dim request = r.U16()
        Try
            Select Case request
                Case 5
                    _engine.Begin()
                    BeginEnv()
                Case 7
                    _engine.Commit()
                    EndEnv(9)
                Case 8
                    _engine.Rollback()
                    EndEnv(10)
                ' Only begin, commit and rollback are served. Save-point and the other transaction
                ' manager requests that SQL Server accepts get error 50000 here.
                Case Else
                    WriteError(50000, "Unsupported transaction request " & request)
            End Select
            WriteDone(&HFD, 0, 0, 0)
        Catch ex As Exception
            WriteError(3902, ex.Message)
            WriteDone(&HFD, 2, 0, 0)
        End Try
        Flush()
    End Sub

    Private Sub BeginEnv()
        _tranId = Threading.Interlocked.Increment(_nextTran)
        WriteEnvChangeBytes(8, BitConverter.GetBytes(_tranId), Nothing)
    End Sub

    Private Sub EndEnv(kind As Integer)
        WriteEnvChangeBytes(kind, Nothing, BitConverter.GetBytes(_tranId))
        _tranId = 0
    End Sub

    ' ---------- results ----------

    Private Sub WriteResults(results As List(Of StatementResult), inProc As Boolean)
        Dim token = If(inProc, &HFF, &HFD)
        If results.Count = 0 Then
            If Not inProc Then WriteDone(&HFD, 0, 0, 0)
            Return
        End If
        For i = 0 To results.Count - 1
            Dim res = results(i)
            Dim more = If(i < results.Count - 1 OrElse inProc, 1, 0)
            If res.EnvChange = 8 Then BeginEnv()
            If res.EnvChange = 9 OrElse res.EnvChange = 10 Then EndEnv(res.EnvChange)
            If res.ErrorMessage IsNot Nothing Then
                WriteError(res.ErrorNumber, res.ErrorMessage)
                WriteDone(token, more Or 2, res.CurCmd, 0)
                Continue For
            End If
            If res.Columns IsNot Nothing Then
                WriteColMetadata(res.Columns)
                For Each row In res.Rows
                    WriteRow(res.Columns, row)
                Next
            End If
            Dim status = more Or If(res.Count >= 0, &H10, 0)
            WriteDone(token, status, res.CurCmd, Math.Max(res.Count, 0))
        Next
    End Sub

    Private Sub WriteColMetadata(cols As List(Of ResultColumn))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            U32(0) : U16(1)
            Select Case c.Type
                Case ColType.Int4 : B(&H26) : B(4)
                Case ColType.Int8 : B(&H26) : B(8)
                Case ColType.Bit : B(&H68) : B(1)
                Case ColType.Float : B(&H6D) : B(8)
                ' Precision is always declared as 38, whatever the column's real precision,
                ' whereas SQL Server reports the column's declared precision.
                Case ColType.Dec : B(&H6C) : B(17) : B(38) : B(c.Scale)
                Case ColType.DateTime : B(&H6F) : B(8)
                Case ColType.NVarChar : B(&HE7) : U16(&HFFFF) : Bytes(Collation)
                Case ColType.VarBinary : B(&HA5) : U16(&HFFFF)
            End Select
            BVarChar(If(c.Name, ""))
        Next
    End Sub

    Private Sub WriteRow(cols As List(Of ResultColumn), row As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim v = row(i)
            Dim c = cols(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case c.Type
                Case ColType.Int4
                    If isNull Then B(0) Else B(4) : U32(CInt(v))
                Case ColType.Int8
                    If isNull Then B(0) Else B(8) : U64(CLng(v))
                Case ColType.Bit
                    If isNull Then B(0) Else B(1) : B(If(CBool(v), 1, 0))
                Case ColType.Float
                    If isNull Then B(0) Else B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
                Case ColType.Dec
                    If isNull Then
                        B(0)
                    Else
                        Dim d = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
                        Dim big = New BigInteger(Math.Abs(d) * CDec(Math.Pow(10, c.Scale)))
                        Dim mag = big.ToByteArray()
                        Dim buf(15) As Byte
                        Buffer.BlockCopy(mag, 0, buf, 0, Math.Min(16, mag.Length))
                        B(17) : B(If(d < 0, 0, 1)) : Bytes(buf)
                    End If
                Case ColType.DateTime
                    If isNull Then
                        B(0)
                    Else
                        Dim dt = CDate(v)
                        Dim days = (dt.Date - New Date(1900, 1, 1)).Days
                        Dim ticks = CLng(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                        B(8) : U32(days) : U32(ticks)
                    End If
                Case ColType.NVarChar
                    If isNull Then
                        U64(-1)
                    Else
                        WritePlp(Encoding.Unicode.GetBytes(CStr(v)))
                    End If
                Case ColType.VarBinary
                    If isNull Then U64(-1) Else WritePlp(DirectCast(v, Byte()))
            End Select
        Next
    End Sub

    Private Sub WritePlp(data As Byte())
        U64(data.Length)
        If data.Length > 0 Then U32(data.Length) : Bytes(data)
        U32(0)
    End Sub
End Class

' Reads RPC parameter values (TYPE_INFO + value) from a request payload.
Friend Class TdsReader
    Private ReadOnly _p As Byte()
    Private _pos As Integer
    Shared Sub New()
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
    End Sub

    Public Sub New(p As Byte(), start As Integer)
        _p = p : _pos = start
    End Sub
    Public ReadOnly Property Remaining As Integer
        Get
            Return _p.Length - _pos
        End Get
    End Property
    Public Function U8() As Integer
        _pos += 1 : Return _p(_pos - 1)
    End Function
    Public Function U16() As Integer
        _pos += 2 : Return BitConverter.ToUInt16(_p, _pos - 2)
    End Function
    Public Function I32() As Integer
        _pos += 4 : Return BitConverter.ToInt32(_p, _pos - 4)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim a(n - 1) As Byte
        Buffer.BlockCopy(_p, _pos, a, 0, n)
        _pos += n
        Return a
    End Function
    Public Function UString(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(_p, _pos, chars * 2)
        _pos += chars * 2
        Return s
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(_p, _pos) : _pos += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(_p, _pos, n) : _pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function LeInt(a As Byte()) As Long
        Dim v As Long = 0
        For i = a.Length - 1 To 0 Step -1
            v = (v << 8) Or a(i)
        Next
        If a.Length < 8 AndAlso a.Length > 0 AndAlso (a(a.Length - 1) And &H80) <> 0 Then v -= 1L << (a.Length * 8)
        Return v
    End Function

    Private Shared Function DateFromDays(days As Integer) As Date
        Return New Date(1, 1, 1).AddDays(days)
    End Function

    Private Shared Function TimeTicks(a As Byte(), scale As Integer) As Long
        Dim v As Long = 0
        For i = a.Length - 1 To 0 Step -1
            v = (v << 8) Or a(i)
        Next
        Return v * CLng(Math.Pow(10, 7 - scale))
    End Function

    ' Returns String, Byte(), Long, Double, Decimal, Boolean, Date or DBNull.
    Public Function TypedValue() As Object
        Dim t = U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24        ' INTN BITN FLTN DATETIMN MONEYN GUID
                Dim maxLen = U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim a = Take(len)
                Select Case t
                    Case &H26 : Return LeInt(a)
                    Case &H68 : Return a(0) <> 0
                    Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(a, 0)), BitConverter.ToDouble(a, 0))
                    Case &H6E
                        Dim m = If(len = 4, CLng(BitConverter.ToInt32(a, 0)), (CLng(BitConverter.ToInt32(a, 0)) << 32) Or BitConverter.ToUInt32(a, 4))
                        Return CDec(m) / 10000D
                    Case &H24 : Return New Guid(a).ToString()
                    Case Else
                        If len = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(a, 0)).AddMinutes(BitConverter.ToUInt16(a, 2))
                        Dim days = BitConverter.ToInt32(a, 0)
                        Dim ticks = BitConverter.ToUInt32(a, 4)
                        Return New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
                End Select
            Case &H6A, &H6C                                  ' DECIMALN NUMERICN
                U8() : U8()
                Dim scale = U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim sign = U8()
                Dim mag = Take(len - 1)
                Dim big = New BigInteger(mag.Concat(New Byte() {0}).ToArray())
                Dim d = CDec(big) / CDec(Math.Pow(10, scale))
                Return If(sign = 1, d, -d)
            Case &H28                                        ' DATEN
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim a = Take(3)
                Return DateFromDays(a(0) Or (a(1) << 8) Or (a(2) << 16))
            Case &H2A, &H2B, &H29                            ' DATETIME2N DATETIMEOFFSETN TIMEN
                Dim scale = U8()
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim a = Take(len)
                Dim tl = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tod = TimeTicks(a.Take(tl).ToArray(), scale)
                If t = &H29 Then Return New TimeSpan(tod).ToString()
                Dim dd = DateFromDays(a(tl) Or (a(tl + 1) << 8) Or (a(tl + 2) << 16)).AddTicks(tod)
                If t = &H2B Then dd = dd.AddMinutes(BitConverter.ToInt16(a, tl + 3))
                Return dd
            Case &HE7, &HA7, &HEF, &HAF                      ' NVARCHAR VARCHAR NCHAR CHAR
                Dim maxLen = U16()
                Dim coll = Take(5)
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = Plp()
                Else
                    Dim len = U16()
                    data = If(len = &HFFFF, Nothing, Take(len))
                End If
                If data Is Nothing Then Return DBNull.Value
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(data)
                Return Encoding.GetEncoding(1252).GetString(data)
            Case &HA5, &HAD                                  ' VARBINARY BINARY
                Dim maxLen = U16()
                If maxLen = &HFFFF Then
                    Dim data = Plp()
                    Return If(data Is Nothing, CObj(DBNull.Value), data)
                End If
                Dim len = U16()
                If len = &HFFFF Then Return DBNull.Value
                Return Take(len)
            Case &H22, &H23, &H63                            ' IMAGE TEXT NTEXT
                I32()
                If t <> &H22 Then Take(5)
                Dim len = I32()
                If len = -1 Then Return DBNull.Value
                Dim a = Take(len)
                If t = &H22 Then Return a
                If t = &H63 Then Return Encoding.Unicode.GetString(a)
                Return Encoding.GetEncoding(1252).GetString(a)
            Case &H30 : Return CLng(U8())
            Case &H34 : Return LeInt(Take(2))
            Case &H38 : Return LeInt(Take(4))
            Case &H7F : Return LeInt(Take(8))
            Case &H32 : Return U8() <> 0
            Case &H3E : Return BitConverter.ToDouble(Take(8), 0)
            Case Else
                Throw New InvalidDataException("Unsupported parameter type 0x" & t.ToString("X2"))
        End Select
    End Function
End Class
