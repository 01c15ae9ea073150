' SQL Server replacement: builds one TDS response message (tokens in little-endian wire form, MS-TDS)
' and sends it as packets of at most the negotiated packet size.

Public Class TdsWriter

    Public Const TokColMetadata As Byte = &H81
    Public Const TokRow As Byte = &HD1
    Public Const TokDone As Byte = &HFD
    Public Const TokDoneProc As Byte = &HFE
    Public Const TokDoneInProc As Byte = &HFF
    Public Const TokError As Byte = &HAA
    Public Const TokEnvChange As Byte = &HE3
    Public Const TokLoginAck As Byte = &HAD
    Public Const TokReturnStatus As Byte = &H79

    Public Const DoneMore As Integer = &H1
    Public Const DoneError As Integer = &H2
    Public Const DoneCount As Integer = &H10
    Public Const DoneAttn As Integer = &H20

    ' SQL_Latin1_General_CP1_CI_AS: the collation sent for every string column.
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly m_buf As New MemoryStream()

    Public ReadOnly Property Length As Long
        Get
            Return m_buf.Length
        End Get
    End Property

    Public Sub WriteByte(b As Integer)
        m_buf.WriteByte(CByte(b And &HFF))
    End Sub

    Public Sub WriteBytes(b As Byte())
        m_buf.Write(b, 0, b.Length)
    End Sub

    Public Sub WriteUShort(v As Integer)
        WriteBytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub

    Public Sub WriteInt(v As Integer)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUInt(v As UInteger)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteLong(v As Long)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteULong(v As ULong)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    ' B_VARCHAR: a one-byte count of characters, then UCS-2.
    Public Sub WriteBVarchar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        WriteByte(s.Length)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' US_VARCHAR: a two-byte count of characters, then UCS-2.
    Public Sub WriteUsVarchar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 65535 Then s = s.Substring(0, 65535)
        WriteUShort(s.Length)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token whose body starts with a two-byte length: the body is built apart and measured.
    Public Sub WriteSized(token As Byte, body As TdsWriter)
        WriteByte(token)
        WriteUShort(CInt(body.m_buf.Length))
        body.m_buf.WriteTo(m_buf)
    End Sub

    Public Sub WriteDone(token As Byte, status As Integer, curCmd As Integer, rows As Long)
        WriteByte(token)
        WriteUShort(status)
        WriteUShort(curCmd)
        WriteLong(rows)
    End Sub

    Public Sub WriteError(number As Integer, state As Integer, severity As Integer, message As String, line As Integer)
        Dim body As New TdsWriter()
        body.WriteInt(number)
        body.WriteByte(state)
        body.WriteByte(severity)
        body.WriteUsVarchar(message)
        body.WriteBVarchar("127.0.0.1")
        body.WriteBVarchar("")
        body.WriteInt(line)
        WriteSized(TokError, body)
    End Sub

    Public Sub WriteEnvChange(kind As Integer, newValue As String, oldValue As String)
        Dim body As New TdsWriter()
        body.WriteByte(kind)
        body.WriteBVarchar(newValue)
        body.WriteBVarchar(oldValue)
        WriteSized(TokEnvChange, body)
    End Sub

    ' Sends the message as packets of type 4 (tabular result), the last one marked end of message.
    Public Sub Send(stream As Stream, packetSize As Integer, spid As Integer)
        Dim data As Byte() = m_buf.ToArray()
        Dim chunk As Integer = packetSize - 8
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim n As Integer = Math.Min(chunk, data.Length - offset)
            Dim last As Boolean = (offset + n >= data.Length)
            Dim packet As Byte() = New Byte(n + 7) {}
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte((spid >> 8) And &HFF)
            packet(5) = CByte(spid And &HFF)
            packet(6) = CByte(packetId And &HFF)
            Array.Copy(data, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n
            packetId += 1
            If last Then Exit Do
        Loop
        stream.Flush()
        m_buf.SetLength(0)
    End Sub

End Class
