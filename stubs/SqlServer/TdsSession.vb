' Stand-in for SQL Server (not the real server): one client connection. Handles PRELOGIN,
' LOGIN7, SQL batches, RPC sp_executesql and attention.

Public Class TdsSession
    Implements IDisposable

    Private ReadOnly _stream As Stream
    Private ReadOnly _catalog As DatabaseCatalog
    Private ReadOnly _spid As Integer
    Private ReadOnly _reader As TdsMessageReader
    Private ReadOnly _out As New TdsWriter()
    Private _engine As SqlEngine
    Private _database As String

    Public Sub New(stream As Stream, catalog As DatabaseCatalog, spid As Integer)
        _stream = stream
        _catalog = catalog
        _spid = spid
        _reader = New TdsMessageReader(stream)
    End Sub

    Public Sub Run()
        Do
            Dim type As Byte
            Dim body = _reader.ReadMessage(type)
            If body Is Nothing Then Exit Do
            Select Case type
                Case PktPrelogin
                    HandlePrelogin(body)
                Case PktLogin7
                    HandleLogin(body)
                Case PktSqlBatch
                    HandleBatch(body)
                Case PktRpc
                    HandleRpc(body)
                Case PktAttention
                    ' Requests are handled one at a time, so an attention arrives only after the
                    ' previous reply has gone out; it is acknowledged with no request left to
                    ' cancel, whereas SQL Server stops the running request.
                    _out.Done(TokDone, DoneAttn, 0, 0)
                    _out.Send(_stream)
                Case Else
                    ' Bulk load and transaction manager requests also end here, so transactions
                    ' begun through the client API rather than in T-SQL fail against this stub.
                    _out.ErrorToken(4002, 1, 16, "Unsupported TDS packet type " & type)
                    _out.Done(TokDone, DoneError, 0, 0)
                    _out.Send(_stream)
            End Select
        Loop
    End Sub

    ' ---------------------------------------------------------------- PRELOGIN
    Private Sub HandlePrelogin(body As Byte())
        Dim clientEncryption As Byte = 0
        Dim p = 0
        While p < body.Length AndAlso body(p) <> &HFF
            Dim tokenType = body(p)
            Dim offset = (CInt(body(p + 1)) << 8) Or body(p + 2)
            Dim length = (CInt(body(p + 3)) << 8) Or body(p + 4)
            If tokenType = 1 AndAlso length >= 1 AndAlso offset < body.Length Then clientEncryption = body(offset)
            p += 5
        End While
        ' Options: VERSION, ENCRYPTION (not supported: no TLS at all), INSTOPT, THREADID, MARS.
        Dim options As New List(Of KeyValuePair(Of Byte, Byte()))()
        options.Add(New KeyValuePair(Of Byte, Byte())(0, New Byte() {15, 0, &H7, &HD0, 0, 0}))
        ' Encryption is always answered as not supported and no TLS is ever set up, so a client
        ' that insists on encryption cannot connect, unlike SQL Server, which can negotiate TLS.
        options.Add(New KeyValuePair(Of Byte, Byte())(1, New Byte() {2}))
        options.Add(New KeyValuePair(Of Byte, Byte())(2, New Byte() {0}))
        options.Add(New KeyValuePair(Of Byte, Byte())(3, BitConverter.GetBytes(_spid)))
        ' MARS is always reported off.
        options.Add(New KeyValuePair(Of Byte, Byte())(4, New Byte() {0}))
        Dim headerLen = options.Count * 5 + 1
        Dim dataOffset = headerLen
        For Each o In options
            _out.WriteByte(o.Key)
            _out.WriteByte(CByte(dataOffset >> 8))
            _out.WriteByte(CByte(dataOffset And &HFF))
            _out.WriteByte(CByte(o.Value.Length >> 8))
            _out.WriteByte(CByte(o.Value.Length And &HFF))
            dataOffset += o.Value.Length
        Next
        _out.WriteByte(&HFF)
        For Each o In options
            _out.WriteBytes(o.Value)
        Next
        _out.Send(_stream)
    End Sub

    ' ---------------------------------------------------------------- LOGIN7
    Private Sub HandleLogin(body As Byte())
        Dim r As New TdsBodyReader(body)
        Dim packetSize = BitConverter.ToInt32(body, 8)
        Dim userName = ReadLoginString(body, 40)
        Dim database = ReadLoginString(body, 68)
        ' No password is checked and any user name is accepted; an empty database name fails here,
        ' while SQL Server would fall back to the login's default database.
        If String.IsNullOrEmpty(database) OrElse Not _catalog.Exists(database) Then
            _out.ErrorToken(4060, 1, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            _out.ErrorToken(18456, 1, 14, "Login failed for user '" & userName & "'.")
            _out.Done(TokDone, DoneError, 0, 0)
            _out.Send(_stream)
            Return
        End If
        Try
            _engine = New SqlEngine(_catalog.Open(database))
        Catch ex As Exception
            _out.ErrorToken(4060, 1, 11, "Cannot open database """ & database & """: " & ex.Message)
            _out.ErrorToken(18456, 1, 14, "Login failed for user '" & userName & "'.")
            _out.Done(TokDone, DoneError, 0, 0)
            _out.Send(_stream)
            Return
        End Try
        _database = _catalog.CanonicalName(database)
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        _out.EnvChangeString(1, _database, "master")
        _out.ErrorToken(5701, 2, 0, "Changed database context to '" & _database & "'.", isInfo:=True)
        ' The collation sent is always the fixed DefaultCollation, whatever the database.
        _out.EnvChangeBytes(7, DefaultCollation, New Byte() {})
        _out.EnvChangeString(2, "us_english", "")
        ' LOGINACK
        Dim ack As New TdsWriter()
        ack.WriteByte(1)                                  ' SQL_TSQL
        ack.WriteBytes(New Byte() {&H74, 0, 0, &H4})      ' TDS 7.4
        ack.WriteBVarChar("Microsoft SQL Server")
        ack.WriteBytes(New Byte() {15, 0, &H7, &HD0})
        Dim ackBytes = ack.ToArray()
        _out.WriteByte(TokLoginAck)
        _out.WriteUInt16(ackBytes.Length)
        _out.WriteBytes(ackBytes)
        _out.EnvChangeString(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096")
        _out.Done(TokDone, DoneFinal, 0, 0)
        _out.Send(_stream)
        _out.PacketSize = packetSize
    End Sub

    Private Shared Function ReadLoginString(body As Byte(), fieldOffset As Integer) As String
        If body.Length < fieldOffset + 4 Then Return ""
        Dim off = BitConverter.ToUInt16(body, fieldOffset)
        Dim len = BitConverter.ToUInt16(body, fieldOffset + 2)
        If len = 0 OrElse off + len * 2 > body.Length Then Return ""
        Return Encoding.Unicode.GetString(body, off, len * 2)
    End Function

    ' ---------------------------------------------------------------- requests
    Private Function RequireLogin() As Boolean
        If _engine IsNot Nothing Then Return True
        _out.ErrorToken(18456, 1, 14, "Not logged in.")
        _out.Done(TokDone, DoneError, 0, 0)
        _out.Send(_stream)
        Return False
    End Function

    Private Sub SkipAllHeaders(r As TdsBodyReader)
        If r.Remaining < 4 Then Return
        Dim start = r.Position
        Dim len = r.ReadInt32()
        ' ALL_HEADERS present when the total length is plausible (at least 4 and within the body).
        If len >= 4 AndAlso len <= r.Remaining + 4 Then
            r.Position = start + len
        Else
            r.Position = start
        End If
    End Sub

    Private Sub ResetAck()
        ' Connection reset requested by a pooled client: acknowledge it.
        If (_reader.LastStatus And &H18) <> 0 Then
            _out.EnvChangeBytes(18, New Byte() {}, New Byte() {})
        End If
    End Sub

    Private Sub HandleBatch(body As Byte())
        If Not RequireLogin() Then Return
        Dim r As New TdsBodyReader(body)
        SkipAllHeaders(r)
        Dim sql = Encoding.Unicode.GetString(body, r.Position, body.Length - r.Position)
        ResetAck()
        RunStatements(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), False)
        _out.Send(_stream)
    End Sub

    ''' <summary>Runs a batch and writes its tokens. Returns False when an error stopped it.</summary>
    Private Function RunStatements(sql As String, params As Dictionary(Of String, Object), inProc As Boolean) As Boolean
        Dim doneToken = If(inProc, TokDoneInProc, TokDone)
        Dim statements As List(Of TranslatedStatement)
        Try
            statements = TranslateBatch(sql)
        Catch ex As Exception
            _out.ErrorToken(102, 1, 16, "Incorrect syntax: " & ex.Message)
            _out.Done(doneToken, DoneError Or If(inProc, DoneMore, DoneFinal), 0, 0)
            Return False
        End Try
        If statements.Count = 0 Then
            If Not inProc Then _out.Done(TokDone, DoneFinal, 0, 0)
            Return True
        End If
        For i = 0 To statements.Count - 1
            Dim more As UShort = If(i < statements.Count - 1 OrElse inProc, DoneMore, DoneFinal)
            Dim res As StatementResult
            Try
                ' The first failing statement ends the batch, and error numbers are 50000 plus the
                ' SQLite code, so callers looking for SQL Server numbers such as 2627 for a
                ' duplicate key never see them; SQL Server often runs on past a severity 16 error.
                res = _engine.Execute(statements(i), params)
            Catch ex As SqliteException
                _out.ErrorToken(50000 + ex.SqliteErrorCode, 1, 16, "SQLite: " & ex.Message & " [" & statements(i).Sql & "]")
                _out.Done(doneToken, DoneError Or If(inProc, DoneMore, DoneFinal), 0, 0)
                Return False
            Catch ex As Exception
                _out.ErrorToken(50000, 1, 16, ex.GetType().Name & ": " & ex.Message & " [" & statements(i).Sql & "]")
                _out.Done(doneToken, DoneError Or If(inProc, DoneMore, DoneFinal), 0, 0)
                Return False
            End Try
            If res.Columns IsNot Nothing Then
                WriteResultSet(res)
                _out.Done(doneToken, more Or DoneCount, CmdSelect, res.Rows.Count)
            ElseIf res.RowsAffected >= 0 AndAlso res.CurCmd <> 0 Then
                _out.Done(doneToken, more Or DoneCount, res.CurCmd, res.RowsAffected)
            Else
                _out.Done(doneToken, more, 0, 0)
            End If
        Next
        Return True
    End Function

    ' ---------------------------------------------------------------- result sets
    Private Sub WriteResultSet(res As StatementResult)
        _out.WriteByte(TokColMetadata)
        _out.WriteUInt16(res.Columns.Count)
        For Each c In res.Columns
            _out.WriteUInt32(0)  ' user type
            Dim flags As Integer = 0
            If c.Nullable Then flags = flags Or &H1
            If c.Identity Then
                flags = flags Or &H10
            Else
                flags = flags Or &H8   ' updateable: read/write
            End If
            _out.WriteUInt16(flags)
            Dim fixedType = FixedTypeOf(c)
            If fixedType <> 0 Then
                ' NOT NULL fixed-size columns go out as fixed types (no length bytes), as the client expects
                _out.WriteByte(fixedType)
                _out.WriteBVarChar(c.Name)
                Continue For
            End If
            _out.WriteByte(c.TypeId)
            Select Case c.TypeId
                Case TypIntN, TypDateTimN
                    _out.WriteByte(CByte(c.MaxLen))
                Case Else
                    _out.WriteUInt16(c.MaxLen)
                    _out.WriteBytes(DefaultCollation)
            End Select
            _out.WriteBVarChar(c.Name)
        Next
        For Each row In res.Rows
            _out.WriteByte(TokRow)
            For k = 0 To res.Columns.Count - 1
                WriteValue(res.Columns(k), row(k))
            Next
        Next
    End Sub

    ''' <summary>Fixed-length TDS type used for a NOT NULL int/datetime column, else 0.</summary>
    Private Shared Function FixedTypeOf(c As ResultColumn) As Byte
        If c.Nullable Then Return 0
        If c.TypeId = TypIntN Then Return TypInt4
        If c.TypeId = TypDateTimN Then Return TypDateTime
        Return 0
    End Function

    ''' <summary>Writes one value; NOT NULL int/datetime columns go out fixed-size (a NULL as zero).</summary>
    Private Sub WriteValue(c As ResultColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Dim fixed = FixedTypeOf(c) <> 0
        Select Case c.TypeId
            Case TypIntN
                Dim n As Long = 0
                Dim known = Not isNull AndAlso TryToLong(v, n)
                If Not fixed Then
                    If Not known Then
                        _out.WriteByte(0)
                        Return
                    End If
                    _out.WriteByte(4)
                End If
                _out.WriteInt32(CInt(Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, n))))
            Case TypDateTimN
                Dim dt As DateTime = BaseDate
                Dim known = Not isNull AndAlso TryToDateTime(v, dt)
                If Not fixed Then
                    If Not known Then
                        _out.WriteByte(0)
                        Return
                    End If
                    _out.WriteByte(8)
                End If
                Dim days As Integer, ticks As UInteger
                DateTimeToTds(dt, days, ticks)
                _out.WriteInt32(days)
                _out.WriteUInt32(ticks)
            Case Else ' NVARCHAR, VARCHAR, CHAR
                Dim unicode = c.TypeId = TypNVarChar
                If c.MaxLen = &HFFFF Then
                    ' (n)varchar(max): PLP value in one chunk
                    If isNull Then
                        _out.WriteInt64(-1)
                        Return
                    End If
                    Dim plp = If(unicode, Encoding.Unicode.GetBytes(ValueToString(v)), Ansi.GetBytes(ValueToString(v)))
                    _out.WriteInt64(plp.Length)
                    If plp.Length > 0 Then
                        _out.WriteInt32(plp.Length)
                        _out.WriteBytes(plp)
                    End If
                    _out.WriteInt32(0)
                    Return
                End If
                If isNull Then
                    _out.WriteUInt16(&HFFFF)
                    Return
                End If
                Dim b = If(unicode, Encoding.Unicode.GetBytes(ValueToString(v)), Ansi.GetBytes(ValueToString(v)))
                If b.Length > c.MaxLen Then Array.Resize(b, c.MaxLen)
                _out.WriteUInt16(b.Length)
                _out.WriteBytes(b)
        End Select
    End Sub

    Private Shared Function ValueToString(v As Object) As String
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function TryToLong(v As Object, ByRef n As Long) As Boolean
        If TypeOf v Is Long Then
            n = CLng(v)
            Return True
        End If
        Return Long.TryParse(ValueToString(v), NumberStyles.Integer, CultureInfo.InvariantCulture, n)
    End Function

    Private Shared ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}

    Private Shared Function TryToDateTime(v As Object, ByRef dt As DateTime) As Boolean
        Dim s = ValueToString(v)
        Return DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) OrElse
               DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, dt)
    End Function

    Public Shared Function FormatDateTime(dt As DateTime) As String
        Return dt.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    ' ---------------------------------------------------------------- RPC
    Private Sub HandleRpc(body As Byte())
        If Not RequireLogin() Then Return
        Dim r As New TdsBodyReader(body)
        SkipAllHeaders(r)
        ResetAck()
        Dim procName As String = Nothing
        Dim procId As Integer = -1
        Dim params As New List(Of KeyValuePair(Of String, Object))()
        Try
            Dim nameLen = r.ReadUInt16()
            If nameLen = &HFFFF Then
                procId = r.ReadUInt16()
            Else
                procName = r.ReadUnicode(nameLen)
            End If
            r.ReadUInt16() ' option flags
            While r.Remaining > 0
                Dim peek = r.PeekByte()
                ' A request holding more than one RPC has only the first run and answered; SQL
                ' Server answers each.
                If peek = &H80 OrElse peek = &HFF OrElse peek = &HFE Then Exit While ' next RPC in a batch: not supported
                Dim pname = r.ReadBVarChar()
                ' Output parameters are never sent back; the status byte is read and dropped.
                r.ReadByte() ' status flags
                Dim value = ReadTypedValue(r)
                params.Add(New KeyValuePair(Of String, Object)(pname, value))
            End While
        Catch ex As Exception
            _out.ErrorToken(8000, 1, 16, "Could not read RPC request: " & ex.Message)
            _out.Done(TokDone, DoneError, 0, 0)
            _out.Send(_stream)
            Return
        End Try
        Dim isExecuteSql = procId = 10 OrElse (procName IsNot Nothing AndAlso
            (procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse procName.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase)))
        ' Only sp_executesql, by name or by proc id 10, is run; every other procedure gets error
        ' 2812.
        If Not isExecuteSql OrElse params.Count = 0 Then
            _out.ErrorToken(2812, 62, 16, "Could not find stored procedure '" & If(procName, "#" & procId.ToString(CultureInfo.InvariantCulture)) & "'.")
            _out.Done(TokDoneProc, DoneError, 0, 0)
            _out.Send(_stream)
            Return
        End If
        Dim sql = Convert.ToString(params(0).Value, CultureInfo.InvariantCulture)
        Dim bind As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' The second parameter, the declaration list, is skipped, so declared types are not
        ' applied and values bind with the types they arrived in.
        For k = 2 To params.Count - 1
            Dim name = params(k).Key
            If Not name.StartsWith("@", StringComparison.Ordinal) Then name = "@" & name
            bind(name) = params(k).Value
        Next
        Dim ok = RunStatements(sql, bind, True)
        If ok Then
            _out.WriteByte(TokReturnStatus)
            _out.WriteInt32(0)
            _out.Done(TokDoneProc, DoneFinal, 0, 0)
        Else
            _out.Done(TokDoneProc, DoneError, 0, 0)
        End If
        _out.Send(_stream)
    End Sub

    ''' <summary>Reads TYPE_INFO and a value; returns a value ready to bind in SQLite (Nothing for NULL).</summary>
    Private Shared Function ReadTypedValue(r As TdsBodyReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case TypIntN, TypDateTimN
                r.ReadByte() ' max len
                Dim len = r.ReadByte()
                If len = 0 Then Return Nothing
                Dim b = r.ReadBytes(len)
                If type = TypDateTimN Then Return FormatDateTime(DateTimeFromTds(BitConverter.ToInt32(b, 0), BitConverter.ToUInt32(b, 4)))
                Return CLng(BitConverter.ToInt32(b, 0))
            Case TypBigVarChar, TypBigChar, TypNVarChar
                Dim maxLen = r.ReadUInt16()
                r.ReadBytes(5) ' collation
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim len = r.ReadUInt16()
                    If len = &HFFFF Then Return Nothing
                    data = r.ReadBytes(len)
                End If
                If data Is Nothing Then Return Nothing
                If type = TypNVarChar Then Return Encoding.Unicode.GetString(data)
                Return Ansi.GetString(data)
            ' Types other than int, datetime, char, varchar and nvarchar, such as bit, decimal or
            ' binary, are refused, and the request fails with error 8000.
            Case Else
                Throw New NotSupportedException("parameter type 0x" & type.ToString("X2", CultureInfo.InvariantCulture))
        End Select
    End Function

    Private Shared Function ReadPlp(r As TdsBodyReader) As Byte()
        Dim total = r.ReadUInt64()
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim chunk = r.ReadInt32()
            If chunk = 0 Then Exit Do
            Dim b = r.ReadBytes(chunk)
            ms.Write(b, 0, b.Length)
        Loop
        Return ms.ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _engine IsNot Nothing Then
            _engine.Connection.Dispose()
            _engine = Nothing
        End If
    End Sub
End Class
