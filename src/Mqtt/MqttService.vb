Namespace Mqtt.Bridge

    ''' <summary>
    ''' The program's link to the MQTT broker, through which the screens push messages to drivers,
    ''' stores and the server. The broker is the one that SetBrokerHost names, else the
    ''' MqttBrokerHost setting of the application's configuration (default this machine); the port
    ''' is 1883 unless SetBrokerPort names another. Messages go out at QoS 1, and
    ''' IsPublishComplete tells whether the broker acknowledged the last one.
    ''' </summary>
    Public NotInheritable Class MqttService

        Private Shared ReadOnly Gate As New Object
        Private Shared Client As MqttLib.MqttClient
        Private Shared BrokerHost As String = ""
        Private Shared BrokerPort As Integer = 1883
        Private Shared ClientId As String = ""
        Private Shared FirstTopic As String = ""
        Private Shared SecondTopic As String = ""
        Private Shared ReadOnly Subscriptions As New List(Of String)

        Private Const ConnectTimeoutMs As Integer = 3000

        Private Sub New()
        End Sub

        ' Callers also pass the SQL Server form "host,port"; the broker runs on that host.
        Public Shared Sub SetBrokerHost(ByVal host As String)
            If Trim("" & host) <> "" Then BrokerHost = Trim(Split(host, ",")(0))
        End Sub

        Public Shared Sub SetBrokerPort(ByVal port As String)
            If Val("" & port) > 0 Then BrokerPort = CInt(Val(port))
        End Sub

        Public Shared Sub SetClientId(ByVal id As String)
            ClientId = "" & id
        End Sub

        Public Shared Sub SetFirstTopic(ByVal topic As String)
            FirstTopic = "" & topic
        End Sub

        Public Shared Sub SetSecondTopic(ByVal topic As String)
            SecondTopic = "" & topic
        End Sub

        ' Kept for every later connection; subscribed at once when the client is connected.
        Public Shared Sub SubscribeTopic(ByVal topic As String)
            If "" & topic = "" Then Exit Sub
            SyncLock Gate
                If Not Subscriptions.Contains(topic) Then Subscriptions.Add(topic)
                If Client IsNot Nothing AndAlso Client.Connected Then Client.Subscribe(topic)
            End SyncLock
        End Sub

        ' Connects anew with the host, port and client id set before.
        Public Shared Sub StartClient()
            SyncLock Gate
                If Client IsNot Nothing Then Client.Disconnect()
                Client = Nothing
                Open()
            End SyncLock
        End Sub

        ' True when the client is connected; a client that is not connected tries once to connect.
        Public Shared Function IsConnected() As Boolean
            SyncLock Gate
                If Client Is Nothing OrElse Not Client.Connected Then Open()
                Return Client IsNot Nothing AndAlso Client.Connected
            End SyncLock
        End Function

        ' True when the broker acknowledged the last message sent.
        Public Shared Function IsPublishComplete() As Boolean
            SyncLock Gate
                Return Client IsNot Nothing AndAlso Client.Connected AndAlso Client.PublishAcknowledged
            End SyncLock
        End Function

        ' Sends the message to the topic and waits briefly for the broker's acknowledgement. A
        ' message that cannot be sent (no broker, empty topic) is dropped.
        Public Shared Sub Publish(ByVal topic As String, ByVal message As String)
            If "" & topic = "" Then Exit Sub
            SyncLock Gate
                If Not IsConnected() Then Exit Sub
                Client.Publish(topic, message, ConnectTimeoutMs)
            End SyncLock
        End Sub

        Private Shared Sub Open()
            Dim host As String = BrokerHost
            If host = "" Then host = System.Configuration.ConfigurationManager.AppSettings("MqttBrokerHost")
            If "" & host = "" Then host = "127.0.0.1"
            Dim id As String = ClientId
            If id = "" Then id = "App" & DateTime.Now.Ticks
            Dim candidate As New MqttLib.MqttClient()
            If Not candidate.Connect(host, BrokerPort, id, ConnectTimeoutMs) Then
                candidate.Disconnect()
                Exit Sub
            End If
            Client = candidate
            For Each topic As String In Subscriptions
                Client.Subscribe(topic)
            Next
        End Sub

        ' Other names under which the screens call the same three jobs.
        Public Shared Function TryConnect() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function Connect() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function EnsureConnected() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function IsClientConnected() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function is_Connected() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function IsConnected_deliveryalarm() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function chk_con() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function Chk_COM() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function CheckSocketValue() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function CloudServerResponds() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function DB_Connection() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function 네트웍상태체크() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function m_excel전송_네트워크확인() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function gf_PushConnect() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function cgCallStatus_Insert() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function ProCIDServerConnect() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function IsSendTinNhanNext() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function IsLoaded() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function GG_로그기록_입력남아있는카운트() As Boolean
            Return IsConnected()
        End Function
        Public Shared Function Call_MqttConnected() As Boolean
            Return IsConnected()
        End Function

        Public Shared Function IsPublishCompleted() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function IsAcknowledged() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function Check_PUSH_BROKER() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function Check_SendSuccess() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function MqttRcvReport() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function 브로커처리결과확인() As Boolean
            Return IsPublishComplete()
        End Function
        Public Shared Function Mqtt_서버로_메세지받기() As Boolean
            Return IsPublishComplete()
        End Function

        Public Shared Sub PublishMessage(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub PublishAsync(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Publish01(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub PublishStatusLog(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub PublishQuery(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub publishMYmsg(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub MqttPub(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Mqtt_Publish_Message(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Mqtt_Send_Msg(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub MQTTSendMsg(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub MqttSend_Report(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Call_MqttPublish(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub PUSH_BROKER(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub gp_PushData(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SendMessage(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SendPush(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SendP2PMsg(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SendNotification(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SendCommands(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Send_Packet_ProCIDServer(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Sms_Push(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub G_SendData(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Write_Log(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub pushLogSave(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub SaveHistory_Insert(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub MySql_SaveSmsEtc(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub UPDATE_tUser_Coop_Date_Recent(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub ALL_대리점_영역_DB_QUERY_APPEND(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub CB_로그2_추가(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub 관리자_로그(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub 대리점_로그저장(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub MQTT_메세지_송신하기(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub Mqtt_서버로_메세지보내기(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        Public Shared Sub m_excel전송_네트워크_전송(ByVal topic As String, ByVal message As String)
            Publish(topic, message)
        End Sub
        ' Its callers give the message first and the topic second.
        Public Shared Sub SendControlMessage(ByVal message As String, ByVal topic As String)
            Publish(topic, message)
        End Sub

    End Class

End Namespace
