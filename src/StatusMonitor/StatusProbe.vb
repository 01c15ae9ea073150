Namespace StatusMonitor
''' <summary>
''' Sends a request line to the status server (the host of the MQTT broker unless a screen names
''' another) and reads its answer.
''' </summary>
Module StatusProbe

    ''' <summary>The port asked when a caller passes 0: the query port of RemoteQueries.ServerQuery.</summary>
    Private Const DefaultPort As Integer = 10031

    Public ServerHost As String = ""

    ''' <summary>
    ''' Makes the probe ready: without a host named by a screen it asks the broker's host.
    ''' </summary>
    Public Sub Start()
        If ServerHost = "" Then
            ServerHost = System.Configuration.ConfigurationManager.AppSettings("MqttBrokerHost")
            If ServerHost Is Nothing Then ServerHost = ""
        End If
    End Sub

    ''' <summary>
    ''' Sends the request and returns the answer in response; on failure errorText says why and the
    ''' result is False.
    ''' </summary>
    Public Function QueryServer(ByVal host As String, ByVal port As Integer, ByVal request As String, ByRef response As String, ByRef errorText As String) As Boolean
        response = ""
        errorText = ""
        If port <= 0 Then port = DefaultPort
        Try
            Using client As New System.Net.Sockets.TcpClient()
                If Not client.ConnectAsync(host, port).Wait(3000) Then
                    errorText = "timeout"
                    Return False
                End If
                client.ReceiveTimeout = 5000
                Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
                Dim data As Byte() = System.Text.Encoding.Default.GetBytes(request)
                stream.Write(data, 0, data.Length)
                client.Client.Shutdown(System.Net.Sockets.SocketShutdown.Send)
                Using reader As New System.IO.StreamReader(stream, System.Text.Encoding.Default)
                    response = reader.ReadToEnd()
                End Using
            End Using
            Return True
        Catch ex As Exception
            errorText = ex.Message
            Return False
        End Try
    End Function

End Module
End Namespace
