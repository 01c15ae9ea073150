Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSession
Imports DataAccess2
Imports Mqtt.Bridge
Imports StatusMonitor

Namespace App.Configuration
Partial Module RecordLoader

    Public Function LoadConfiguration(ByVal uID As String) As Boolean

        Dim N As SqlConnection = New SqlConnection
        Dim SQLReader As SqlDataReader = Nothing
        On Error Resume Next

        Dim sQuery As String = ""
        Dim tempPWD As String
        Dim bMeasureAccountUsertt As Integer

        sQuery = StringTable.StringTable.GetResourceString(1342804)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1342924)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343034)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343110)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343132)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343194) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1343230) & Replace(uID, "'", "''") & StringTable.StringTable.GetResourceString(1343256)

        ServerRegistry.Database.GetReader(N, sQuery, SQLReader)

        If SQLReader.Read Then

            GlobalState.UserName = SQLReader(StringTable.StringTable.GetResourceString(1343264))
            tempPWD = SQLReader(StringTable.StringTable.GetResourceString(1343274)) ' 패스워드.
            bMeasureAccountUsertt = SQLReader(StringTable.StringTable.GetResourceString(1343286))
            GlobalState.GroupNumber = Val(SQLReader(StringTable.StringTable.GetResourceString(1343296)))

            GlobalState.BaseDelayLevel = Val(StringTable.StringTable.GetResourceString(1343308) & SQLReader(StringTable.StringTable.GetResourceString(1343314)))
            GlobalState.SecondaryLevel = Val(StringTable.StringTable.GetResourceString(1343326) & SQLReader(StringTable.StringTable.GetResourceString(1343332)))
            GlobalState.TertiaryLevel = Val(StringTable.StringTable.GetResourceString(1343348) & SQLReader(StringTable.StringTable.GetResourceString(1343354)))

            If GlobalState.GroupNumber = 0 Then
                sQuery = StringTable.StringTable.GetResourceString(1343366) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1343456)
                If ServerRegistry.Database.ExecuteSQL(sQuery) = -1 Then

                End If
            End If

            If tempPWD = StringTable.StringTable.GetResourceString(1343466) Then
                GlobalState.PasswordMatchFlag = True
            Else
                GlobalState.PasswordMatchFlag = False
            End If

            GlobalState.ErrorCount = SQLReader(StringTable.StringTable.GetResourceString(1343474))
            GlobalState.ErrorSetting = SQLReader(StringTable.StringTable.GetResourceString(1343482))

            If bMeasureAccountUsertt = 1 Then ' 측정 계정 사용자면, 
                GlobalState.UsesOwnAccount = False
            Else
                GlobalState.UsesOwnAccount = True
            End If

        Else
            Call ServerRegistry.Database.CloseReader(N, SQLReader)
            Return False
        End If

        Call ServerRegistry.Database.CloseReader(N, SQLReader)
        Return True
    End Function

    Public Sub LoadActivationFlag()

        Dim N As SqlConnection = New SqlConnection
        Dim SQLReader As SqlDataReader = Nothing
        On Error Resume Next

        Dim tempSqlQuery As String
        Dim iCnt As Integer

        GlobalState.ActivationFlag = False

        tempSqlQuery = ""
        tempSqlQuery = StringTable.StringTable.GetResourceString(1343494)
        tempSqlQuery = tempSqlQuery & StringTable.StringTable.GetResourceString(1343618) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1343652)

        ServerRegistry.Database.GetReader(N, tempSqlQuery, SQLReader)

        If SQLReader.Read Then
            iCnt = (Val(SQLReader(StringTable.StringTable.GetResourceString(1343660))))
        End If

        If iCnt = 1 Then
            GlobalState.ActivationFlag = False
        Else
            GlobalState.ActivationFlag = True
        End If

        Call ServerRegistry.Database.CloseReader(N, SQLReader)

    End Sub

    Public Sub LoadRecord(ByRef objVV As CommissionState.PayoutRecord, ByRef ckloc As Boolean, ByVal pCifID As String, ByVal pPassword As String)

        Dim N As SqlConnection = New SqlConnection
        Dim SQLReader As SqlDataReader = Nothing
        On Error Resume Next

        Dim iHp As Integer
        Dim iLp As Integer
        Dim iHs As Integer
        Dim iLs As Integer
        Dim sQuery As String

        sQuery = ""
        sQuery = StringTable.StringTable.GetResourceString(1343672)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343778)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343846)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343918)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1343990)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344062)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344134)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344210)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344278)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344354)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344424)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344486)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344524)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344556)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344602)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344648)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1344692) & Replace(pCifID, "'", "''") & StringTable.StringTable.GetResourceString(1344728) & StringTable.StringTable.GetResourceString(1344744) & Replace(pPassword, "'", "''") & StringTable.StringTable.GetResourceString(1344762)

        ServerRegistry.Database.GetReader(N, sQuery, SQLReader)

        If SQLReader.Read Then

            iHs = 0
            iLs = 0
            iHp = 0
            iLp = 0

            objVV.RecordId = SQLReader(StringTable.StringTable.GetResourceString(1344842))
            objVV.Rank = SQLReader(StringTable.StringTable.GetResourceString(1344862))
            objVV.Category = SQLReader(StringTable.StringTable.GetResourceString(1344882))

            iHs = SQLReader(StringTable.StringTable.GetResourceString(1344902))
            iLs = SQLReader(StringTable.StringTable.GetResourceString(1344920))
            iHp = SQLReader(StringTable.StringTable.GetResourceString(1344938))
            iLp = SQLReader(StringTable.StringTable.GetResourceString(1344956))

            objVV.CustomerName = Mid(Trim(Str(100 + iHs)), 2, 2) & StringTable.StringTable.GetResourceString(1344974) & Mid(Trim(Str(100 + iLs)), 2, 2)
            objVV.RegionCode = Mid(Trim(Str(100 + iHp)), 2, 2) & StringTable.StringTable.GetResourceString(1344980) & Mid(Trim(Str(100 + iLp)), 2, 2)

            objVV.Total = SQLReader(StringTable.StringTable.GetResourceString(1344986))
            objVV.BaseAmount = SQLReader(StringTable.StringTable.GetResourceString(1345002))
            objVV.BonusAmount = SQLReader(StringTable.StringTable.GetResourceString(1345018))

            objVV.Priority = SQLReader(StringTable.StringTable.GetResourceString(1345034))
            Call ServerRegistry.Database.CloseReader(N, SQLReader)

            GlobalState.DelayLevel = objVV.Priority
            ckloc = True
        Else
            objVV.Priority = 0
            CommissionState.PeriodDays = 0
            CommissionState.SalesVolume = 0
            GlobalState.DelayLevel = 0
            ckloc = False
        End If
        Call ServerRegistry.Database.CloseReader(N, SQLReader)

    End Sub

    Public Function SanitizeInput(ByVal oT As String) As String

        SanitizeInput = KeepPermittedChars(oT, StringTable.StringTable.GetResourceString(1345046))

    End Function


    Public Function KeepPermittedChars(ByVal oT As String, ByVal allowedChars As String) As String

        Dim SB As New System.Text.StringBuilder
        Dim ch As String
        For i As Integer = 0 To oT.Length - 1
            ch = oT.Substring(i, 1)
            If allowedChars.IndexOf(ch) >= 0 Then
                SB.Append(ch)
            End If
        Next
        Return SB.ToString

    End Function

    Public Sub LoadStatistics(ByVal pCifID As String)
        Dim N As SqlConnection = New SqlConnection
        Dim SQLReader As SqlDataReader = Nothing
        On Error Resume Next
        Dim sQuery As String

        GlobalState.Statistic1 = 0
        GlobalState.Statistic2 = 0
        GlobalState.Statistic3 = 0
        GlobalState.Statistic3 = 0

        sQuery = StringTable.StringTable.GetResourceString(1345070)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1345090)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1345330)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1345512)
        sQuery = sQuery & StringTable.StringTable.GetResourceString(1345544) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1345580) & Replace(pCifID, "'", "''") & StringTable.StringTable.GetResourceString(1345610)

        ServerRegistry.Database.GetReader(N, sQuery, SQLReader)

        If SQLReader.Read Then

            GlobalState.Statistic1 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345618)))
            GlobalState.Statistic2 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345630)))
            GlobalState.Statistic3 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345642)))
            GlobalState.Statistic4 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345654)))
            GlobalState.StatisticText1 = "" & SQLReader(StringTable.StringTable.GetResourceString(1345666))
            GlobalState.Statistic5 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345680)))
            GlobalState.Statistic6 = Val("" & SQLReader(StringTable.StringTable.GetResourceString(1345692)))
            GlobalState.StatisticText2 = "" & SQLReader(StringTable.StringTable.GetResourceString(1345708))

        End If

        Call ServerRegistry.Database.CloseReader(N, SQLReader)

    End Sub

    Public Sub ReportStatus()

        If MqttService.IsConnected() = False Then Exit Sub

        Dim sCaption As String
        Dim sMsg As String

        sCaption = StringTable.StringTable.GetResourceString(1345722) & GlobalState.DeviceKey & StringTable.StringTable.GetResourceString(1345744)
        sMsg = StringTable.StringTable.GetResourceString(1345756)

        Call MqttService.Publish(sCaption, sMsg)

    End Sub

    Public Sub SendDiagnostics()

        StatusProbe.ServerHost = GlobalState.ServerAddress
        GlobalState.DeviceKey = Trim(Str(GlobalState.DeviceNumber))

        MqttService.SetBrokerHost(GlobalState.ServerAddress)

        MqttService.SetBrokerPort(StringTable.StringTable.GetResourceString(1345762))
        MqttService.SetFirstTopic(StringTable.StringTable.GetResourceString(1345774) & GlobalState.DeviceKey)
        MqttService.SubscribeTopic(StringTable.StringTable.GetResourceString(1345796) & GlobalState.DeviceKey)
        MqttService.SetSecondTopic(StringTable.StringTable.GetResourceString(1345818) & GlobalState.DeviceKey & StringTable.StringTable.GetResourceString(1345840))
        MqttService.SubscribeTopic(StringTable.StringTable.GetResourceString(1345852) & GlobalState.DeviceKey & StringTable.StringTable.GetResourceString(1345874))
        MqttService.SetClientId(StringTable.StringTable.GetResourceString(1345886) & GlobalState.DeviceKey & StringTable.StringTable.GetResourceString(1345902) & Now.Ticks)
        MqttService.StartClient()
    End Sub

    Public Sub PlaceholderAction(ByVal asssss As String, ByVal bb As String)

    End Sub

    Public Sub WaitAndNotify(ByVal pIdentData As String)

        Dim N As SqlConnection = New SqlConnection
        Dim SQLReader As SqlDataReader = Nothing
        On Error Resume Next

        Dim sQuery As String
        Dim sSendDataMsg As String

        sQuery = ""
        sSendDataMsg = ""

        Dim MyKey As String
        MyKey = Trim(Str(GlobalState.DeviceNumber))

        Dim asdfs As Integer
        asdfs = 0

        Do
            If MqttService.IsConnected() Then Exit Do
            System.Threading.Thread.Sleep(1000)
            asdfs = asdfs + 1
            If asdfs > 5 Then Exit Do
        Loop

        sQuery = StringTable.StringTable.GetResourceString(1345908) & MyKey

        sSendDataMsg = StringTable.StringTable.GetResourceString(1345930) & MyKey & StringTable.StringTable.GetResourceString(1345950) & pIdentData & StringTable.StringTable.GetResourceString(1345962)
        MqttService.Publish(sQuery, sSendDataMsg)

        Call ServerRegistry.Database.CloseReader(N, SQLReader)

    End Sub

End Module
End Namespace
