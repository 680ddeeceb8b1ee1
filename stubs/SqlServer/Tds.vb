' Stand-in for SQL Server (not the real server): the small part of the TDS protocol
' (MS-TDS) that this project's SqlClient connections need, and no more.

''' <summary>TDS packet types and token ids used by the stand-in.</summary>
Public Module TdsConst
    Public Const PktSqlBatch As Byte = 1
    Public Const PktRpc As Byte = 3
    Public Const PktReply As Byte = 4
    Public Const PktAttention As Byte = 6
    Public Const PktLogin7 As Byte = 16
    Public Const PktPrelogin As Byte = 18

    Public Const TokColMetadata As Byte = &H81
    Public Const TokRow As Byte = &HD1
    Public Const TokDone As Byte = &HFD
    Public Const TokDoneProc As Byte = &HFE
    Public Const TokDoneInProc As Byte = &HFF
    Public Const TokError As Byte = &HAA
    Public Const TokInfo As Byte = &HAB
    Public Const TokLoginAck As Byte = &HAD
    Public Const TokEnvChange As Byte = &HE3
    Public Const TokReturnStatus As Byte = &H79

    Public Const DoneFinal As UShort = 0
    Public Const DoneMore As UShort = 1
    Public Const DoneError As UShort = 2
    Public Const DoneCount As UShort = &H10
    Public Const DoneAttn As UShort = &H20

    Public Const CmdSelect As UShort = &HC1
    Public Const CmdInsert As UShort = &HC3
    Public Const CmdDelete As UShort = &HC4
    Public Const CmdUpdate As UShort = &HC5

    ' Data types (TYPE_INFO ids).
    Public Const TypInt4 As Byte = &H38
    Public Const TypDateTime As Byte = &H3D
    Public Const TypIntN As Byte = &H26
    Public Const TypDateTimN As Byte = &H6F
    Public Const TypBigVarChar As Byte = &HA7
    Public Const TypBigChar As Byte = &HAF
    Public Const TypNVarChar As Byte = &HE7

    ''' <summary>SQL_Latin1_General_CP1_CI_AS (LCID 1033, sort id 52, code page 1252).</summary>
    Public ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private _ansi As Encoding
    Public ReadOnly Property Ansi As Encoding
        Get
            If _ansi Is Nothing Then
                Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
                _ansi = Encoding.GetEncoding(1252)
            End If
            Return _ansi
        End Get
    End Property

    Public ReadOnly BaseDate As New DateTime(1900, 1, 1)

    ''' <summary>SQL datetime: days since 1900-01-01 and 1/300 s ticks since midnight.</summary>
    Public Function DateTimeFromTds(days As Integer, ticks As UInteger) As DateTime
        Dim ms As Long = CLng(Math.Round(ticks * 10.0R / 3.0R, MidpointRounding.AwayFromZero))
        Return BaseDate.AddDays(days).AddMilliseconds(ms)
    End Function

    Public Sub DateTimeToTds(value As DateTime, ByRef days As Integer, ByRef ticks As UInteger)
        days = CInt(Math.Floor((value.Date - BaseDate).TotalDays))
        Dim ms As Double = (value - value.Date).TotalMilliseconds
        Dim t As Long = CLng(Math.Round(ms * 3.0R / 10.0R, MidpointRounding.AwayFromZero))
        If t >= 25920000L Then
            days += 1
            t = 0
        End If
        ticks = CUInt(t)
    End Sub
End Module

''' <summary>Reads whole TDS messages (one or more packets up to EOM) from a stream.</summary>
Public Class TdsMessageReader
    Private ReadOnly _stream As Stream

    Public Sub New(stream As Stream)
        _stream = stream
    End Sub

    Public Property LastStatus As Byte

    ''' <summary>Returns Nothing at end of stream.</summary>
    Public Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim header(7) As Byte
        Dim first As Boolean = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            If first Then
                type = header(0)
                LastStatus = header(1)
                first = False
            End If
            Dim length As Integer = (CInt(header(2)) << 8) Or header(3)
            If length < 8 Then Throw New IOException("bad TDS packet length")
            Dim data(length - 9) As Byte
            If length > 8 AndAlso Not ReadExact(data, length - 8) Then Return Nothing
            body.Write(data, 0, length - 8)
            If (header(1) And 1) <> 0 Then Exit Do
        Loop
        Return body.ToArray()
    End Function

    Private Function ReadExact(buf As Byte(), count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = _stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function
End Class

''' <summary>Builds a token stream and sends it as packets of type 4 (reply).</summary>
Public Class TdsWriter
    Private ReadOnly _buf As New MemoryStream()
    Public Property PacketSize As Integer = 4096
    Public Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTUB_TRACE") = "1"

    Public Sub WriteByte(b As Byte)
        _buf.WriteByte(b)
    End Sub

    Public Sub WriteBytes(b As Byte())
        _buf.Write(b, 0, b.Length)
    End Sub

    Public Sub WriteUInt16(v As Integer)
        _buf.WriteByte(CByte(v And &HFF))
        _buf.WriteByte(CByte((v >> 8) And &HFF))
    End Sub

    Public Sub WriteInt32(v As Integer)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUInt32(v As UInteger)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteInt64(v As Long)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    ''' <summary>B_VARCHAR: 1-byte character count and UTF-16 text.</summary>
    Public Sub WriteBVarChar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        _buf.WriteByte(CByte(s.Length))
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>US_VARCHAR: 2-byte character count and UTF-16 text.</summary>
    Public Sub WriteUsVarChar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 65535 Then s = s.Substring(0, 65535)
        WriteUInt16(s.Length)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub Done(token As Byte, status As UShort, curCmd As UShort, count As Long)
        WriteByte(token)
        WriteUInt16(status)
        WriteUInt16(curCmd)
        WriteInt64(count)
    End Sub

    Public Sub ErrorToken(number As Integer, state As Byte, severity As Byte, message As String, Optional isInfo As Boolean = False)
        Dim body As New TdsWriter()
        body.WriteInt32(number)
        body.WriteByte(state)
        body.WriteByte(severity)
        body.WriteUsVarChar(message)
        ' The server name is always SQLSTUB, the procedure name empty and the line number 1,
        ' whereas SQL Server reports its own name and the failing line.
        body.WriteBVarChar("SQLSTUB")
        body.WriteBVarChar("")
        body.WriteInt32(1)
        Dim b = body.ToArray()
        WriteByte(If(isInfo, TokInfo, TokError))
        WriteUInt16(b.Length)
        WriteBytes(b)
    End Sub

    ''' <summary>ENVCHANGE with B_VARCHAR new and old values.</summary>
    Public Sub EnvChangeString(type As Byte, newValue As String, oldValue As String)
        Dim body As New TdsWriter()
        body.WriteByte(type)
        body.WriteBVarChar(newValue)
        body.WriteBVarChar(oldValue)
        Dim b = body.ToArray()
        WriteByte(TokEnvChange)
        WriteUInt16(b.Length)
        WriteBytes(b)
    End Sub

    ''' <summary>ENVCHANGE with B_VARBYTE new and old values.</summary>
    Public Sub EnvChangeBytes(type As Byte, newValue As Byte(), oldValue As Byte())
        Dim body As New TdsWriter()
        body.WriteByte(type)
        body.WriteByte(CByte(newValue.Length))
        body.WriteBytes(newValue)
        body.WriteByte(CByte(oldValue.Length))
        body.WriteBytes(oldValue)
        Dim b = body.ToArray()
        WriteByte(TokEnvChange)
        WriteUInt16(b.Length)
        WriteBytes(b)
    End Sub

    Public ReadOnly Property Length As Long
        Get
            Return _buf.Length
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return _buf.ToArray()
    End Function

    ''' <summary>Sends everything buffered as one message of the given packet type.</summary>
    Public Sub Send(stream As Stream, Optional packetType As Byte = PktReply)
        Dim data = _buf.ToArray()
        _buf.SetLength(0)
        If Trace Then Console.Error.WriteLine("-> " & BitConverter.ToString(data))
        Dim maxBody As Integer = PacketSize - 8
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim n As Integer = Math.Min(maxBody, data.Length - offset)
            Dim last As Boolean = offset + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = packetType
            pkt(1) = CByte(If(last, 1, 0))
            pkt(2) = CByte(((n + 8) >> 8) And &HFF)
            pkt(3) = CByte((n + 8) And &HFF)
            ' Header bytes 4 and 5 carry the session id in SQL Server's replies but stay 0 here.
            pkt(4) = 0
            pkt(5) = 0
            pkt(6) = CByte(packetId And &HFF)
            pkt(7) = 0
            Array.Copy(data, offset, pkt, 8, n)
            stream.Write(pkt, 0, pkt.Length)
            offset += n
            packetId += 1
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub
End Class

''' <summary>Little-endian cursor over a received message body.</summary>
Public Class TdsBodyReader
    Private ReadOnly _data As Byte()
    Public Property Position As Integer

    Public Sub New(data As Byte())
        _data = data
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return _data.Length - Position
        End Get
    End Property

    Public Function PeekByte() As Byte
        Return _data(Position)
    End Function

    Public Function ReadByte() As Byte
        Dim b = _data(Position)
        Position += 1
        Return b
    End Function

    Public Function ReadBytes(n As Integer) As Byte()
        If n < 0 OrElse Position + n > _data.Length Then Throw New InvalidDataException("TDS message too short")
        Dim b(n - 1) As Byte
        Array.Copy(_data, Position, b, 0, n)
        Position += n
        Return b
    End Function

    Public Function ReadUInt16() As Integer
        Dim v = BitConverter.ToUInt16(_data, Position)
        Position += 2
        Return v
    End Function

    Public Function ReadInt32() As Integer
        Dim v = BitConverter.ToInt32(_data, Position)
        Position += 4
        Return v
    End Function

    Public Function ReadUInt64() As ULong
        Dim v = BitConverter.ToUInt64(_data, Position)
        Position += 8
        Return v
    End Function

    Public Function ReadUnicode(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(_data, Position, chars * 2)
        Position += chars * 2
        Return s
    End Function

    Public Function ReadBVarChar() As String
        Return ReadUnicode(ReadByte())
    End Function
End Class
