' Stand-in for SQL Server: the parts of its wire protocol (TDS 7.2-7.4) that the program's System.Data.SqlClient
' uses: packets, the pre-login and login replies, result tokens (COLMETADATA, ROW, DONE, ERROR) and RPC parameters.

' How a result column goes over the wire.
Public Enum ColumnKind
    Int4
    Int8
    Bit
    Float
    DateTime
    NVarChar
    VarBinary
End Enum

Public Class ResultColumn
    Public Name As String
    Public Kind As ColumnKind
    Public Size As Integer ' characters of an nvarchar; 0 = nvarchar(max) sent as PLP
End Class

' Packets: reads one client message (all its packets), sends a reply split into packets of type 4.
Public Class TdsStream
    Private ReadOnly s As Stream
    Private Const PacketSize As Integer = 4096

    Public Sub New(stream As Stream)
        s = stream
    End Sub

    ' Returns Nothing when the client has gone. status keeps the first packet's status (reset-connection bit 8).
    Public Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim header(7) As Byte
        Dim first As Boolean = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim data(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadExact(data, data.Length) Then Return Nothing
            body.Write(data, 0, data.Length)
        Loop Until (header(1) And 1) = 1
        Return body.ToArray()
    End Function

    Private Function ReadExact(buf() As Byte, count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = s.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Public Sub Send(data() As Byte)
        Dim pos As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And 255)
            packet(6) = packetId : packetId = CByte((packetId + 1) And 255)
            Array.Copy(data, pos, packet, 8, n)
            s.Write(packet, 0, packet.Length)
            pos += n
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub

    ' Pre-login reply: VERSION 15.0.2000 and ENCRYPTION = 2 (not supported), so the client sends everything in clear.
    Public Shared Function PreLoginReply() As Byte()
        Return New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2}
    End Function
End Class

' Builds the token stream of one reply.
Public Class TokenWriter
    Private ReadOnly buf As New MemoryStream
    Private ReadOnly w As New BinaryWriter(buf, Encoding.Unicode)
    Public Shared ReadOnly Collation() As Byte = {9, 4, &HD0, 0, &H34}
    Private Shared ReadOnly BaseDate As New Date(1900, 1, 1)

    Public Function ToArray() As Byte()
        w.Flush()
        Return buf.ToArray()
    End Function

    Private Sub BVarChar(text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    ' Login reply: collation ENVCHANGE (the client needs it for parameters), LOGINACK, DONE.
    Public Sub LoginAck(version As UInteger)
        ' Unlike a real server, whose login reply also carries database, language and packet-size
        ' ENVCHANGE tokens, this stub sends only the collation change.
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
        Const name As String = "Microsoft SQL Server"
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + name.Length * 2 + 4)) : w.Write(CByte(1))
        w.Write(CByte(version >> 24)) : w.Write(CByte((version >> 16) And 255)) : w.Write(CByte((version >> 8) And 255)) : w.Write(CByte(version And 255))
        BVarChar(name)
        ' The server program version is fixed here, the same bytes the pre-login reply gives,
        ' whereas a real server reports its own build.
        w.Write(New Byte() {15, 0, 7, &HD0})
        Done(0, 0, 0)
    End Sub

    ' DONE: status 1 = more follows, 2 = error, 0x10 = count is valid, 0x20 = attention acknowledged.
    Public Sub Done(status As Integer, curCmd As Integer, count As Long)
        w.Write(CByte(&HFD)) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    Public Sub ErrorToken(number As Integer, severity As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        ' The server name is always sqlserver, the procedure name is empty, the state byte is 1
        ' and the line number is 1, whereas a real server reports the procedure and line of the
        ' failing statement.
        Const server As String = "sqlserver"
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        w.Write(number) : w.Write(CByte(1)) : w.Write(CByte(severity))
        w.Write(CUShort(message.Length)) : w.Write(Encoding.Unicode.GetBytes(message))
        BVarChar(server) : BVarChar("")
        w.Write(1)
    End Sub

    Public Sub ColMetadata(columns As List(Of ResultColumn))
        w.Write(CByte(&H81)) : w.Write(CUShort(columns.Count))
        For Each c In columns
            w.Write(0) : w.Write(CUShort(9))
            Select Case c.Kind
                Case ColumnKind.Int4 : w.Write(New Byte() {&H26, 4})
                Case ColumnKind.Int8 : w.Write(New Byte() {&H26, 8})
                Case ColumnKind.Bit : w.Write(New Byte() {&H68, 1})
                Case ColumnKind.Float : w.Write(New Byte() {&H6D, 8})
                Case ColumnKind.DateTime : w.Write(New Byte() {&H6F, 8})
                Case ColumnKind.NVarChar
                    w.Write(CByte(&HE7)) : w.Write(If(c.Size = 0, CUShort(&HFFFF), CUShort(c.Size * 2))) : w.Write(Collation)
                Case ColumnKind.VarBinary
                    ' Every varbinary column is declared as varbinary(max) and sent as PLP,
                    ' whatever its size in the table, whereas a real server sends a varbinary(n)
                    ' column with a two-byte length.
                    w.Write(CByte(&HA5)) : w.Write(CUShort(&HFFFF))
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    ' One ROW; values are already converted to the column's kind (or DBNull).
    Public Sub Row(columns As List(Of ResultColumn), values() As Object)
        w.Write(CByte(&HD1))
        For i As Integer = 0 To columns.Count - 1
            Dim v As Object = values(i)
            Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case columns(i).Kind
                Case ColumnKind.Int4 : If isNull Then w.Write(CByte(0)) Else w.Write(CByte(4)) : w.Write(CInt(v))
                Case ColumnKind.Int8 : If isNull Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CLng(v))
                Case ColumnKind.Bit : If isNull Then w.Write(CByte(0)) Else w.Write(CByte(1)) : w.Write(If(CBool(v), CByte(1), CByte(0)))
                Case ColumnKind.Float : If isNull Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CDbl(v))
                Case ColumnKind.DateTime
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim d As Date = CDate(v)
                        Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        Dim days As Integer = (d.Date - BaseDate).Days
                        If ticks >= 25920000 Then ticks = 0 : days += 1
                        w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(ticks))
                    End If
                Case ColumnKind.NVarChar
                    If columns(i).Size > 0 Then
                        If isNull Then
                            w.Write(CUShort(&HFFFF))
                        Else
                            Dim b() As Byte = Encoding.Unicode.GetBytes(CStr(v))
                            w.Write(CUShort(b.Length)) : w.Write(b)
                        End If
                    Else
                        Plp(If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v))))
                    End If
                Case ColumnKind.VarBinary
                    Plp(If(isNull, Nothing, CType(v, Byte())))
            End Select
        Next
    End Sub

    ' Partially length-prefixed value: total length, one chunk, terminator; NULL is eight FF bytes.
    Private Sub Plp(b() As Byte)
        If b Is Nothing Then w.Write(-1L) : Return
        w.Write(CLng(b.Length))
        ' A value always goes in one chunk, whereas a real server may split a long value over
        ' several chunks.
        If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
        w.Write(0)
    End Sub

    Public Shared Function FromTdsDate(days As Integer, ticks As Long) As Date
        Return BaseDate.AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function
End Class

' Reads the little-endian fields of a LOGIN7 or RPC message.
Public Class TdsReader
    Private ReadOnly b() As Byte
    Public Pos As Integer

    Public Sub New(data() As Byte, start As Integer)
        b = data : Pos = start
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= b.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return b(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(b, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(b, Pos - 4)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, Pos, r, 0, n)
        Pos += n
        Return r
    End Function

    Public Function Ucs(chars As Integer) As String
        Dim s As String = Encoding.Unicode.GetString(b, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    ' One RPC parameter: name, status, TYPE_INFO and value. Returns the value as a .NET object (DBNull for NULL).
    Public Function Parameter(ByRef name As String) As Object
        name = Ucs(U8())
        U8() ' status
        Dim type As Byte = U8()
        Select Case type
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                U8()
                Dim n As Integer = U8()
                If n = 0 Then Return DBNull.Value
                Dim v() As Byte = Bytes(n)
                Select Case type
                    Case &H26
                        Select Case n
                            Case 1 : Return CInt(v(0))
                            Case 2 : Return CInt(BitConverter.ToInt16(v, 0))
                            Case 4 : Return BitConverter.ToInt32(v, 0)
                            Case Else : Return BitConverter.ToInt64(v, 0)
                        End Select
                    Case &H68 : Return v(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(v, 0)), BitConverter.ToDouble(v, 0))
                    Case Else : Return TokenWriter.FromTdsDate(BitConverter.ToInt32(v, 0), BitConverter.ToUInt32(v, 4))
                End Select
            Case &HE7, &HA5 ' nvarchar, varbinary
                Dim maxLen As Integer = U16()
                Dim isText As Boolean = type = &HE7
                If isText Then Bytes(5)
                Dim v() As Byte
                If maxLen = &HFFFF Then
                    v = ReadPlp()
                Else
                    Dim n As Integer = U16()
                    v = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If v Is Nothing Then Return DBNull.Value
                If Not isText Then Return v
                Return Encoding.Unicode.GetString(v)
            Case Else
                Throw New NotSupportedException("The stand-in does not take parameters of TDS type 0x" & Hex(type) & ".")
        End Select
    End Function

    Private Function ReadPlp() As Byte()
        Dim total As Long = BitConverter.ToInt64(b, Pos)
        Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = I32()
            If n = 0 Then Exit Do
            ms.Write(b, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class
