' Stand-in for SQL Server written for this project (SAV72Pedidos): not SQL Server itself.
' This file speaks TDS 7.4 with one client: packets, login, SQL batches, sp_executesql and the answer tokens.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

' Little-endian writer for token streams.
Friend Class TdsWriter
    Public ReadOnly Buf As New MemoryStream

    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub I32(v As Long)
        For k = 0 To 3 : B(CInt((v >> (8 * k)) And &HFF)) : Next
    End Sub
    Public Sub I64(v As Long)
        For k = 0 To 7 : B(CInt((v >> (8 * k)) And &HFF)) : Next
    End Sub
    Public Sub Bytes(data As Byte())
        Buf.Write(data, 0, data.Length)
    End Sub
    Public Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub USVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ' A token whose body starts with a USHORT length.
    Public Sub Token(tokenType As Integer, body As TdsWriter)
        B(tokenType) : U16(CInt(body.Buf.Length)) : Bytes(body.Buf.ToArray())
    End Sub
    Public Sub Done(tokenType As Integer, status As Integer, curCmd As Integer, count As Long)
        B(tokenType) : U16(status) : U16(curCmd) : I64(count)
    End Sub
End Class

Friend Class TdsSession
    ''' <summary>
    ''' The packet size is fixed at 4096: the size the client asks for in its login record is never
    ''' read, and the login answer reports 4096 as both the old and the new value, where SQL Server
    ''' would take the size the client asks for within its limits.
    ''' </summary>
    Private Const PacketSize As Integer = 4096
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Ansi As Encoding = GetAnsi()

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _db As Database
    Private ReadOnly _spid As Integer
    Private _database As String = "DBSAV71"
    Private _fmtOnly As Boolean
    Private _noBrowse As Boolean
    Private _noCount As Boolean

    Public Sub New(client As TcpClient, db As Database, spid As Integer)
        _client = client : _stream = client.GetStream() : _db = db : _spid = spid
    End Sub

    Private Shared Function GetAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.GetEncoding(28591)
        End Try
    End Function

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim data = ReadMessage(type, status)
                If data Is Nothing Then Exit Do
                If (status And &H8) <> 0 Then _fmtOnly = False : _noBrowse = False : _noCount = False
                Select Case type
                    Case &H12 : SendPrelogin()
                    Case &H10 : Login(data)
                    Case &H1 : Batch(data)
                    Case &H3 : Rpc(data)
                    Case &H6
                        Dim w As New TdsWriter
                        w.Done(&HFD, &H20, 0, 0)
                        Send(w)
                    Case Else
                        Dim w As New TdsWriter
                        WriteError(w, "The stand-in does not take TDS message type " & type & ".")
                        w.Done(&HFD, &H2, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As Exception
            If Database.Logging Then Console.Error.WriteLine("session " & _spid & ": " & ex.Message)
        Finally
            _client.Close()
        End Try
    End Sub

    ' One client message (it may span packets). Nothing when the client has gone.
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim header = ReadExact(8)
            If header Is Nothing Then Return Nothing
            Dim length = (CInt(header(2)) << 8) Or header(3)
            If first Then type = header(0) : status = header(1) : first = False
            If length > 8 Then
                Dim body = ReadExact(length - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (header(1) And &H1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim k = _stream.Read(buf, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return buf
    End Function

    ' Sends a whole answer as type 0x04 packets.
    Private Sub Send(w As TdsWriter)
        Dim data = w.Buf.ToArray()
        Dim pos = 0
        Dim id = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim p(n + 7) As Byte
            p(0) = &H4 : p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            p(4) = CByte((_spid >> 8) And &HFF) : p(5) = CByte(_spid And &HFF)
            p(6) = CByte(id And &HFF) : p(7) = 0
            Array.Copy(data, pos, p, 8, n)
            _stream.Write(p, 0, p.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub

    Private Sub SendPrelogin()
        Dim w As New TdsWriter
        ' VERSION, ENCRYPTION (not supported), INSTOPT, MARS; the data start after 4 * 5 + 1 bytes.
        Dim opts = {New Integer() {0, 21, 6}, New Integer() {1, 27, 1}, New Integer() {2, 28, 1}, New Integer() {4, 29, 1}}
        For Each o In opts
            w.B(o(0)) : w.B(o(1) >> 8) : w.B(o(1)) : w.B(o(2) >> 8) : w.B(o(2))
        Next
        w.B(&HFF)
        w.Bytes(New Byte() {15, 0, &H7, &HD0, 0, 0})
        w.B(2) : w.B(0) : w.B(0)
        Send(w)
    End Sub

    ''' <summary>
    ''' No user name or password is read or checked, so every login succeeds, where SQL Server would
    ''' check the credentials and refuse a bad login with an error; only OptionFlags3 and the
    ''' database name are taken from the login record.
    ''' </summary>
    Private Sub Login(d As Byte())
        Dim optionFlags3 = d(27)
        Dim dbOffset = BitConverter.ToUInt16(d, 68)
        Dim dbLength = BitConverter.ToUInt16(d, 70)
        If dbLength > 0 Then _database = Encoding.Unicode.GetString(d, dbOffset, dbLength * 2)
        Dim w As New TdsWriter
        Dim env As New TdsWriter
        env.B(1) : env.BVarChar(_database) : env.BVarChar("master")
        w.Token(&HE3, env)
        env = New TdsWriter
        env.B(7) : env.B(5) : env.Bytes(Collation) : env.B(0)
        w.Token(&HE3, env)
        env = New TdsWriter
        env.B(4) : env.BVarChar(PacketSize.ToString(CultureInfo.InvariantCulture)) : env.BVarChar(PacketSize.ToString(CultureInfo.InvariantCulture))
        w.Token(&HE3, env)
        Dim ack As New TdsWriter
        ack.B(1) : ack.Bytes(New Byte() {&H74, 0, 0, 4}) : ack.BVarChar("SqlServer stand-in") : ack.Bytes(New Byte() {15, 0, &H7, &HD0})
        w.Token(&HAD, ack)
        If (optionFlags3 And &H10) <> 0 Then w.B(&HAE) : w.B(&HFF)
        w.Done(&HFD, 0, 0, 0)
        Send(w)
    End Sub

    Private Shared Function SkipAllHeaders(d As Byte()) As Integer
        If d.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(d, 0)
        If total >= 4 AndAlso total <= d.Length Then Return total
        Return 0
    End Function

    Private Sub Batch(d As Byte())
        Dim start = SkipAllHeaders(d)
        Dim sql = Encoding.Unicode.GetString(d, start, d.Length - start)
        Dim w As New TdsWriter
        RunSql(sql, Nothing, w, False)
        Send(w)
    End Sub

    Private Sub Rpc(d As Byte())
        Dim w As New TdsWriter
        Dim pos = SkipAllHeaders(d)
        Try
            While pos < d.Length
                Dim nameLen = BitConverter.ToUInt16(d, pos) : pos += 2
                Dim procName As String
                If nameLen = &HFFFF Then
                    Dim id = BitConverter.ToUInt16(d, pos) : pos += 2
                    procName = If(id = 10, "sp_executesql", "proc " & id)
                Else
                    procName = Encoding.Unicode.GetString(d, pos, nameLen * 2) : pos += nameLen * 2
                End If
                pos += 2    ' option flags
                Dim values As New List(Of KeyValuePair(Of String, Object))
                While pos < d.Length AndAlso d(pos) <> &H80 AndAlso d(pos) <> &HFF
                    values.Add(ReadParam(d, pos))
                End While
                Dim more = pos < d.Length
                If more Then pos += 1
                ' Only sp_executesql runs here, called by name or by procedure id 10; any other
                ' procedure fails with this error, including the other numbered system procedures
                ' such as sp_prepare, where SQL Server would run it.
                If Not procName.ToLowerInvariant().EndsWith("sp_executesql") Then
                    Throw New Exception("Could not find stored procedure '" & procName & "'.")
                End If
                If values.Count = 0 Then Throw New Exception("Procedure expects parameter '@statement'.")
                Dim params As New Dictionary(Of String, Object)
                ' The second value, the parameter declaration list, is skipped, so values are
                ' neither checked nor converted against the declared types, where SQL Server does
                ' both; names are matched without case and without the leading @.
                For k = 2 To values.Count - 1
                    params(values(k).Key.TrimStart("@"c).ToLowerInvariant()) = values(k).Value
                Next
                ' As in a stored procedure, SET options changed inside sp_executesql end with it.
                Dim fmtOnly = _fmtOnly, noBrowse = _noBrowse, noCount = _noCount
                Dim ok = RunSql(Convert.ToString(values(0).Value), params, w, True)
                _fmtOnly = fmtOnly : _noBrowse = noBrowse : _noCount = noCount
                If ok Then
                    ' The return status is always 0 and no RETURNVALUE tokens are written, so
                    ' OUTPUT parameters never get a value back, unlike SQL Server.
                    w.B(&H79) : w.I32(0)
                    w.Done(&HFE, If(more, 1, 0), &HE0, 0)
                Else
                    Exit While
                End If
            End While
        Catch ex As Exception
            WriteError(w, ex.Message)
            w.Done(&HFE, &H2, &HE0, 0)
        End Try
        Send(w)
    End Sub

    ' Runs the statements of one batch or sp_executesql; False after an error (already written).
    Private Function RunSql(sql As String, params As Dictionary(Of String, Object), w As TdsWriter, inProc As Boolean) As Boolean
        If Database.Logging Then Console.Error.WriteLine("[" & _spid & "] " & If(inProc, "rpc: ", "batch: ") & sql)
        Dim doneType = If(inProc, &HFF, &HFD)
        Try
            SyncLock _db.Lock
                Dim stmts = TSql.SplitStatements(TSql.Tokenize(sql))
                For idx = 0 To stmts.Count - 1
                    Dim st = TSql.Translate(stmts(idx), _db.DateColumns, _database)
                    Dim res As StatementResult = Nothing
                    If st.Kind = "SET" Then
                        If st.SetOption = "FMTONLY" Then _fmtOnly = (st.SetValue = "ON")
                        If st.SetOption = "NO_BROWSETABLE" Then _noBrowse = (st.SetValue = "ON")
                        If st.SetOption = "NOCOUNT" Then _noCount = (st.SetValue = "ON")
                    ElseIf st.Sql <> "" AndAlso Not (_fmtOnly AndAlso st.Kind <> "SELECT") Then
                        res = _db.Execute(st, params, _fmtOnly)
                    End If
                    Dim status = If(idx < stmts.Count - 1 OrElse inProc, 1, 0)
                    If res Is Nothing Then
                        w.Done(doneType, status, 0, 0)
                        Continue For
                    End If
                    If res.Columns IsNot Nothing Then WriteResult(w, res)
                    If res.Counted AndAlso Not _fmtOnly AndAlso Not _noCount Then status = status Or &H10
                    w.Done(doneType, status, res.CurCmd, If(_fmtOnly, 0, res.Count))
                Next
                If stmts.Count = 0 Then w.Done(doneType, If(inProc, 1, 0), 0, 0)
            End SyncLock
            Return True
        Catch ex As Exception
            If Database.Logging Then Console.Error.WriteLine("[" & _spid & "] error: " & ex.Message)
            WriteError(w, ex.Message)
            w.Done(If(inProc, &HFE, &HFD), &H2, 0, 0)
            Return False
        End Try
    End Function

    Private Sub WriteError(w As TdsWriter, message As String)
        message = message.Replace(vbCr, "").Replace(vbLf, " ").Trim()
        If message.Length > 2000 Then message = message.Substring(0, 2000)
        Dim number = 50000
        If message.Contains("UNIQUE constraint") Then number = 2627      ' duplicate key
        If message.Contains("NOT NULL constraint") Then number = 515     ' NULL into a NOT NULL column
        Dim e As New TdsWriter
        e.I32(number) : e.B(1) : e.B(16)
        e.USVarChar(message) : e.BVarChar("127.0.0.1") : e.BVarChar("") : e.I32(1)
        w.Token(&HAA, e)
    End Sub

    ' COLMETADATA, with NO_BROWSETABLE also TABNAME and COLINFO, then the rows (none under FMTONLY).
    Private Sub WriteResult(w As TdsWriter, res As StatementResult)
        Dim cols = res.Columns
        w.B(&H81) : w.U16(cols.Count)
        For Each c In cols
            w.I32(0)
            w.U16(If(c.Nullable, 1, 0) Or If(c.BaseTable <> "", 8, 0))
            If c.Type = TdsType.NVarChar Then
                w.B(c.Type) : w.U16(c.Size) : w.Bytes(Collation)
            ElseIf c.Nullable Then
                w.B(c.Type) : w.B(c.Size)
            Else
                w.B(FixedType(c))   ' a NOT NULL column goes as the fixed-length type: no length byte in the values
            End If
            w.BVarChar(c.Name)
        Next
        If _noBrowse Then
            Dim tables As New List(Of String)
            For Each c In cols
                If c.BaseTable <> "" AndAlso Not tables.Contains(c.BaseTable) Then tables.Add(c.BaseTable)
            Next
            Dim tn As New TdsWriter
            For Each t In tables
                tn.B(1) : tn.USVarChar(t)
            Next
            w.Token(&HA4, tn)
            Dim ci As New TdsWriter
            For k = 0 To cols.Count - 1
                Dim c = cols(k)
                ci.B(k + 1)
                If c.BaseTable = "" Then
                    ci.B(0) : ci.B(&H4)
                Else
                    ci.B(tables.IndexOf(c.BaseTable) + 1)
                    Dim renamed = c.BaseColumn <> c.Name
                    ci.B(If(c.IsKey, &H8, 0) Or If(renamed, &H20, 0))
                    If renamed Then ci.BVarChar(c.BaseColumn)
                End If
            Next
            w.Token(&HA5, ci)
        End If
        If _fmtOnly Then Return
        For Each row In res.Rows
            w.B(&HD1)
            For k = 0 To cols.Count - 1
                WriteValue(w, cols(k), row(k))
            Next
        Next
    End Sub

    Private Shared Function FixedType(c As ResultColumn) As Integer
        Select Case c.Type
            Case TdsType.IntN
                Select Case c.Size
                    Case 1 : Return &H30
                    Case 2 : Return &H34
                    Case 4 : Return &H38
                    Case Else : Return &H7F
                End Select
            Case TdsType.BitN : Return &H32
            Case TdsType.FltN : Return &H3E
            Case Else : Return &H3D
        End Select
    End Function

    Private Shared Sub WriteValue(w As TdsWriter, c As ResultColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Type
            Case TdsType.NVarChar
                If c.Size = TdsType.MaxSize Then
                    If isNull Then w.I64(-1) : Return
                    Dim data = Encoding.Unicode.GetBytes(CStr(v))
                    w.I64(data.Length)
                    If data.Length > 0 Then w.I32(data.Length) : w.Bytes(data)
                    w.I32(0)
                Else
                    If isNull Then w.U16(&HFFFF) : Return
                    Dim data = Encoding.Unicode.GetBytes(CStr(v))
                    w.U16(data.Length) : w.Bytes(data)
                End If
            Case Else
                If isNull Then w.B(0) : Return
                If c.Nullable Then w.B(c.Size)
                Select Case c.Type
                    Case TdsType.IntN
                        Dim l = CLng(v)
                        Select Case c.Size
                            Case 1 : w.B(CInt(l And &HFF))
                            Case 2 : w.U16(CInt(l And &HFFFF))
                            Case 4 : w.I32(l)
                            Case Else : w.I64(l)
                        End Select
                    Case TdsType.BitN
                        w.B(If(CBool(v), 1, 0))
                    Case TdsType.FltN
                        w.Bytes(BitConverter.GetBytes(CDbl(v)))
                    Case TdsType.DateTimeN
                        Dim d = CDate(v)
                        w.I32(CLng((d.Date - SqlDates.BaseDate).TotalDays))
                        w.I32(CLng(Math.Floor(d.TimeOfDay.TotalMilliseconds * 0.3 + 0.5)))
                End Select
        End Select
    End Sub

    ' One RPC parameter: B_VARCHAR name, status, TYPE_INFO, value. Values come back ready for SQLite.
    Private Shared Function ReadParam(d As Byte(), ByRef pos As Integer) As KeyValuePair(Of String, Object)
        Dim nameLen = d(pos) : pos += 1
        Dim name = Encoding.Unicode.GetString(d, pos, nameLen * 2) : pos += nameLen * 2
        pos += 1    ' status
        Dim type = d(pos) : pos += 1
        Dim v As Object = DBNull.Value
        Select Case type
            Case &H1F    ' NULL
            Case &H30 : v = CLng(d(pos)) : pos += 1
            Case &H32 : v = CLng(d(pos)) : pos += 1
            Case &H34 : v = CLng(BitConverter.ToInt16(d, pos)) : pos += 2
            Case &H38 : v = CLng(BitConverter.ToInt32(d, pos)) : pos += 4
            Case &H7F : v = BitConverter.ToInt64(d, pos) : pos += 8
            Case &H3B : v = CDbl(BitConverter.ToSingle(d, pos)) : pos += 4
            Case &H3E : v = BitConverter.ToDouble(d, pos) : pos += 8
            Case &H3C, &H7A, &H3D, &H3A
                Dim n = If(type = &H3C OrElse type = &H3D, 8, 4)
                v = FixedValue(type, d, pos, n) : pos += n
            Case TdsType.IntN, TdsType.BitN, TdsType.FltN, &H6E, TdsType.DateTimeN, &H24
                pos += 1    ' max length
                Dim n = d(pos) : pos += 1
                If n > 0 Then
                    Select Case type
                        Case TdsType.IntN
                            Select Case n
                                Case 1 : v = CLng(d(pos))
                                Case 2 : v = CLng(BitConverter.ToInt16(d, pos))
                                Case 4 : v = CLng(BitConverter.ToInt32(d, pos))
                                Case Else : v = BitConverter.ToInt64(d, pos)
                            End Select
                        Case TdsType.BitN : v = If(d(pos) <> 0, 1L, 0L)
                        Case TdsType.FltN : v = If(n = 4, CDbl(BitConverter.ToSingle(d, pos)), BitConverter.ToDouble(d, pos))
                        Case &H6E : v = FixedValue(&H3C, d, pos, n)
                        Case TdsType.DateTimeN : v = FixedValue(&H3D, d, pos, n)
                        Case &H24
                            Dim g(15) As Byte
                            Array.Copy(d, pos, g, 0, 16)
                            v = New Guid(g).ToString()
                    End Select
                    pos += n
                End If
            Case &H6A, &H6C
                pos += 1
                pos += 1    ' precision
                Dim scale = d(pos) : pos += 1
                Dim n = d(pos) : pos += 1
                If n > 0 Then
                    Dim positive = d(pos) = 1
                    Dim mag As Decimal = 0
                    For k = n - 1 To 1 Step -1
                        mag = mag * 256D + d(pos + k)
                    Next
                    For k = 1 To scale : mag /= 10D : Next
                    ' Decimal and numeric parameters arrive as Double, and money likewise in
                    ' FixedValue, so digits past Double precision are lost, while SQL Server keeps
                    ' these values exact.
                    v = CDbl(If(positive, mag, -mag))
                    pos += n
                End If
            Case &HA7, &HAF, TdsType.NVarChar, &HEF, &HA5, &HAD
                Dim maxLen = BitConverter.ToUInt16(d, pos) : pos += 2
                Dim isChar = type <> &HA5 AndAlso type <> &HAD
                If isChar Then pos += 5
                Dim data As Byte()
                If maxLen = TdsType.MaxSize Then
                    data = ReadPlp(d, pos)
                Else
                    Dim n = BitConverter.ToUInt16(d, pos) : pos += 2
                    If n = &HFFFF Then
                        data = Nothing
                    Else
                        data = New Byte(n - 1) {}
                        Array.Copy(d, pos, data, 0, n) : pos += n
                    End If
                End If
                If data IsNot Nothing Then v = Decode(type, data)
            Case &H23, &H63, &H22
                pos += 4    ' max length
                If type <> &H22 Then pos += 5
                Dim n = BitConverter.ToInt32(d, pos) : pos += 4
                If n >= 0 Then
                    Dim data(n - 1) As Byte
                    Array.Copy(d, pos, data, 0, n) : pos += n
                    v = Decode(If(type = &H23, CByte(&HA7), If(type = &H63, TdsType.NVarChar, CByte(&HA5))), data)
                End If
            Case Else
                Throw New Exception("The stand-in does not take parameters of TDS type 0x" & type.ToString("X2") & ".")
        End Select
        Return New KeyValuePair(Of String, Object)(name, v)
    End Function

    Private Shared Function FixedValue(type As Integer, d As Byte(), pos As Integer, n As Integer) As Object
        If type = &H3C OrElse type = &H7A Then   ' money: high DWORD first
            Dim units As Long = If(n = 8, (CLng(BitConverter.ToInt32(d, pos)) << 32) Or BitConverter.ToUInt32(d, pos + 4), BitConverter.ToInt32(d, pos))
            Return CDbl(units / 10000D)
        ElseIf n = 8 Then                        ' datetime: days, 1/300 s
            Dim days = BitConverter.ToInt32(d, pos)
            Dim t300 = BitConverter.ToUInt32(d, pos + 4)
            Return SqlDates.ToStored(SqlDates.BaseDate.AddDays(days).AddMilliseconds(Math.Floor(t300 / 0.3 + 0.5)))
        Else                                     ' smalldatetime: days, minutes
            Return SqlDates.ToStored(SqlDates.BaseDate.AddDays(BitConverter.ToUInt16(d, pos)).AddMinutes(BitConverter.ToUInt16(d, pos + 2)))
        End If
    End Function

    Private Shared Function ReadPlp(d As Byte(), ByRef pos As Integer) As Byte()
        Dim total = BitConverter.ToUInt64(d, pos) : pos += 8
        If total = UInt64.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(d, pos) : pos += 4
            If n = 0 Then Exit Do
            ms.Write(d, pos, n) : pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Decode(type As Byte, data As Byte()) As Object
        Select Case type
            Case TdsType.NVarChar, &HEF : Return Encoding.Unicode.GetString(data)
            Case &HA7, &HAF : Return Ansi.GetString(data)
            Case Else : Return data
        End Select
    End Function
End Class
