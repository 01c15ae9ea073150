' Stand-in for the MQTT client library that the files import as MqttLib: no served MQTT client
' package runs on net48 (the served MQTTnet releases need .NET 8), so this small client speaks
' MQTT 3.1.1 over TCP itself. It holds what Mqtt.Bridge.MqttService uses: connect, publish at
' QoS 1 with its acknowledgement, subscribe at QoS 0, disconnect. Messages that arrive on a
' subscription are read off the socket and dropped: no caller takes them.
Namespace MqttLib

    Public Class MqttClient

        Private ReadOnly _tcp As New System.Net.Sockets.TcpClient()
        Private _stream As System.Net.Sockets.NetworkStream
        Private ReadOnly _writeLock As New Object
        Private _nextId As Integer = 0
        Private _pendingId As Integer = -1
        Private ReadOnly _ackArrived As New System.Threading.ManualResetEvent(True)
        Private _connected As Boolean

        Public ReadOnly Property Connected As Boolean
            Get
                Return _connected
            End Get
        End Property

        ' True when no publish waits for its acknowledgement.
        Public ReadOnly Property PublishAcknowledged As Boolean
            Get
                Return _ackArrived.WaitOne(0)
            End Get
        End Property

        ' Opens the connection and waits for the broker's CONNACK; False when the broker is not
        ' reached within timeoutMs or refuses the client.
        Public Function Connect(host As String, port As Integer, clientId As String, timeoutMs As Integer) As Boolean
            Try
                If Not _tcp.ConnectAsync(host, port).Wait(timeoutMs) Then Return False
                _stream = _tcp.GetStream()
                _stream.ReadTimeout = timeoutMs
                Dim body As New System.IO.MemoryStream()
                WriteString(body, "MQTT")
                body.WriteByte(4)        ' protocol level 3.1.1
                body.WriteByte(2)        ' clean session
                body.WriteByte(0) : body.WriteByte(0)   ' no keep-alive
                WriteString(body, clientId)
                Send(&H10, body.ToArray())
                Dim header As Integer = 0
                Dim ack As Byte() = ReadPacket(header)
                If header <> &H20 OrElse ack.Length < 2 OrElse ack(1) <> 0 Then Return False
                _stream.ReadTimeout = System.Threading.Timeout.Infinite
                _connected = True
                Dim reader As New System.Threading.Thread(AddressOf ReadLoop)
                reader.IsBackground = True
                reader.Start()
                Return True
            Catch ex As Exception
                _connected = False
                Return False
            End Try
        End Function

        ' Sends the message at QoS 1 and waits up to waitMs for the broker's PUBACK.
        Public Function Publish(topic As String, message As String, waitMs As Integer) As Boolean
            Dim body As New System.IO.MemoryStream()
            WriteString(body, topic)
            Dim id As Integer = System.Threading.Interlocked.Increment(_nextId) Mod 65535 + 1
            body.WriteByte(CByte(id >> 8)) : body.WriteByte(CByte(id And &HFF))
            Dim payload As Byte() = System.Text.Encoding.UTF8.GetBytes(If(message, ""))
            body.Write(payload, 0, payload.Length)
            _ackArrived.Reset()
            _pendingId = id
            If Not Send(&H32, body.ToArray()) Then Return False
            Return _ackArrived.WaitOne(waitMs)
        End Function

        Public Function Subscribe(topic As String) As Boolean
            Dim body As New System.IO.MemoryStream()
            Dim id As Integer = System.Threading.Interlocked.Increment(_nextId) Mod 65535 + 1
            body.WriteByte(CByte(id >> 8)) : body.WriteByte(CByte(id And &HFF))
            WriteString(body, topic)
            body.WriteByte(0)
            Return Send(&H82, body.ToArray())
        End Function

        Public Sub Disconnect()
            If _connected Then Send(&HE0, New Byte() {})
            _connected = False
            _tcp.Close()
        End Sub

        Private Sub ReadLoop()
            Try
                Do While _connected
                    Dim header As Integer = 0
                    Dim body As Byte() = ReadPacket(header)
                    If (header And &HF0) = &H40 AndAlso body.Length >= 2 AndAlso (body(0) * 256 + body(1)) = _pendingId Then
                        _ackArrived.Set()
                    End If
                Loop
            Catch ex As Exception
            End Try
            _connected = False
        End Sub

        Private Function Send(header As Integer, body As Byte()) As Boolean
            Try
                Dim packet As New System.IO.MemoryStream()
                packet.WriteByte(CByte(header))
                Dim length As Integer = body.Length
                Do
                    Dim digit As Integer = length Mod 128
                    length \= 128
                    packet.WriteByte(CByte(If(length > 0, digit Or 128, digit)))
                Loop While length > 0
                packet.Write(body, 0, body.Length)
                SyncLock _writeLock
                    _stream.Write(packet.ToArray(), 0, CInt(packet.Length))
                End SyncLock
                Return True
            Catch ex As Exception
                _connected = False
                Return False
            End Try
        End Function

        Private Function ReadPacket(ByRef header As Integer) As Byte()
            header = ReadByteOrFail()
            Dim length As Integer = 0, factor As Integer = 1, digit As Integer
            Do
                digit = ReadByteOrFail()
                length += (digit And 127) * factor
                factor *= 128
            Loop While (digit And 128) <> 0
            Dim body(length - 1) As Byte
            Dim read As Integer = 0
            Do While read < length
                Dim n As Integer = _stream.Read(body, read, length - read)
                If n <= 0 Then Throw New System.IO.IOException("connection closed")
                read += n
            Loop
            Return body
        End Function

        Private Function ReadByteOrFail() As Integer
            Dim b As Integer = _stream.ReadByte()
            If b < 0 Then Throw New System.IO.IOException("connection closed")
            Return b
        End Function

        Private Shared Sub WriteString(target As System.IO.MemoryStream, text As String)
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
            target.WriteByte(CByte(bytes.Length >> 8)) : target.WriteByte(CByte(bytes.Length And &HFF))
            target.Write(bytes, 0, bytes.Length)
        End Sub

    End Class

End Namespace
