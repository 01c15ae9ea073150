' Partial form code that turns a per-user driver-view setting and a distance-setting flag on or
' off, saving each with an SQL UPDATE and a log entry before announcing the change over the MQTT
' broker. It also broadcasts setting-change notices to clients. The checkbox handler asks for
' confirmation, keeps AppGlobals.GlobalState.FixedDriverViewMode in step with the box, and only on
' Yes calls the routine that writes and pushes. Broadcast routines send one command/message pair
' per client, taken either from ItemNotifier or from up to 50 driver rows of the current group,
' and poll Check_PUSH_BROKER between sends. Every query is keyed by _driverCode and built in the
' shared GlobalState.SqlText buffer.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Private Sub OnDriverGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub OnDriverFormLoad(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs after the checkbox has already changed, so Checked holds the new state. Yes keeps that
    ''' state and writes it to the database. No puts the box and the mode back to their previous
    ''' values and writes nothing. Example: the user ticks the box and answers No, so the box ends
    ''' unticked with mode 0 and no UPDATE is run.
    ''' </summary>
    Private Sub ToggleFixedDriverView(sender As Object, e As EventArgs)
        Dim iV As Boolean
        If GetCheckBox112().Checked = True Then
            iV = MsgBox("기사보기 주소 설정 순으로 사용하시겠습니까?", vbYesNo) = vbYes
            If iV = True Then
                GetCheckBox112().Checked = True
                AppGlobals.GlobalState.FixedDriverViewMode = 1
                기사_지역지사_기사보기고정(1)
            Else
                GetCheckBox112().Checked = False
                AppGlobals.GlobalState.FixedDriverViewMode = 0
            End If
        Else
            iV = MsgBox("기사보기 고정을 해제하시겠습니까?", vbYesNo) = vbYes
            If iV = True Then
                GetCheckBox112().Checked = False
                AppGlobals.GlobalState.FixedDriverViewMode = 0
                기사_지역지사_기사보기고정(0)
            Else
                GetCheckBox112().Checked = True
                AppGlobals.GlobalState.FixedDriverViewMode = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only 1 picks the "fixed" log text; any other value logs the release text, but the integer is
    ''' written to the column unchanged. The steps are UPDATE, then log, then broker push, and the
    ''' method stops before the log if ExecuteSQL returns -1.
    ''' </summary>
    Public Sub 기사_지역지사_기사보기고정(I_기사_지역지사_기사보기고정 As Integer)
        Dim C_기사_지역지사_기사보기고정 As String

        ' SqlText is a global buffer that the other routines here also overwrite, so it must be
        ' rebuilt from empty on each call.
        AppGlobals.GlobalState.SqlText = ""
        If I_기사_지역지사_기사보기고정 = 1 Then
            AppGlobals.GlobalState.SqlText += "UPDATE "
            C_기사_지역지사_기사보기고정 = "지역지사 기사보기 고정"
        Else

            AppGlobals.GlobalState.SqlText += "UPDATE "
            C_기사_지역지사_기사보기고정 = "지역지사 기사보기 고정 해제"
        End If
        ' Single quotes in _driverCode are doubled so a quote cannot end the literal. Here the
        ' code is quoted as a string, while the other queries here insert it unquoted.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + "SET_방법 " + "SET " + "I_기사_지역지사_기사보기고정 = " & I_기사_지역지사_기사보기고정 & " WHERE" + " 유저ID = " + " '" + Replace(_driverCode, "'", "''") + "'"

        ' A failed update returns here, so the log and the push below run only after the update
        ' succeeded.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            Exit Sub
        End If

        Call App.Configuration.RecordLoader.InsertLogEntry("SET_방법", C_기사_지역지사_기사보기고정, "", _driverCode, I_기사_지역지사_기사보기고정, "")

        ' The timestamp has minute precision, so two pushes within the same minute carry identical
        ' text.
        Dim IV_time As String = Format(Now, "yyyy-MM-dd HH:mm")

        '핵심--------------------------------------------------
        Dim IV_우선순위 As Long
        Dim IV_filename_PC As String
        Dim IV_line_PC As String

        IV_우선순위 = AppGlobals.GlobalState.기사우선순위
        IV_filename_PC = ""
        IV_line_PC = ""

        ' Example: with priority 3, the topic is "SET기사우선순위_3" and the line is "SET", 3, "기사우선순위"
        ' and the time, joined by tabs.
        IV_filename_PC = "SET기사우선순위_" + CStr(IV_우선순위)
        IV_line_PC = "SET" & vbTab & IV_우선순위 & vbTab &
        "기사우선순위" & vbTab & IV_time

        Mqtt.Bridge.MqttService.PUSH_BROKER(IV_filename_PC, IV_line_PC)

    End Sub

    Private Sub OnDriverListRefresh(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' SettingsChanged is cleared before the modal dialog opens, so only a True value left when it
    ''' closes triggers the reload. Driver data is reloaded before the penalty push, so clients are
    ''' notified after the local copy is current.
    ''' </summary>
    Private Sub OpenDeliveryTimeBatchSettings(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.SettingsChanged = False
        My.Forms.Frm_0_설정_1_기사배달시간일괄설정.ShowDialog()

        '수정되었을때
        If AppGlobals.GlobalState.SettingsChanged = True Then
            Call 기사_기본자료읽기()
            Call 기사_패널티PUSH_2023()
        End If

    End Sub

    ''' <summary>
    ''' ItemValues is read from 1 to ItemCount, one-based. After each push the code checks
    ''' Check_PUSH_BROKER up to six times and sleeps one second after each failed check, so one item
    ''' can take about six seconds. Every item gets the same database-server timestamp. With no
    ''' items the method returns at once.
    ''' </summary>
    Public Sub 지사전체_기사_패널티PUSH()
        Dim Msqlreader As SqlClient.SqlDataReader = Nothing
        Dim sqlCn As New SqlClient.SqlConnection
        On Error Resume Next

        Dim sqlDateTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime

        If ItemNotification.ItemNotifier.ItemCount > 0 Then
            Dim B_I As Integer
            For B_I = 1 To ItemNotification.ItemNotifier.ItemCount
                Dim Broker_cmd As String = "BROKER_" & ItemNotification.ItemNotifier.ItemValues(B_I)
                Dim Broker_msg As String = "CLIENT_" & ItemNotification.ItemNotifier.ItemValues(B_I) & vbTab & "SET_기사패널티" & vbTab & sqlDateTime
                Mqtt.Bridge.MqttService.PUSH_BROKER(Broker_cmd, Broker_msg)
                Dim k As Integer
                For k = 0 To 5
                    If Mqtt.Bridge.MqttService.Check_PUSH_BROKER() Then
                        Exit For
                    End If
                    Threading.Thread.Sleep(1000)
                Next
            Next
        Else
            Exit Sub
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(sqlCn, Msqlreader)

    End Sub
    ''' <summary>
    ''' Same flow as the branch-wide penalty push, but the message carries SET_기사거리설정 instead.
    ''' </summary>
    Public Sub 지사전체_기사_거리설정_PUSH()
        Dim Msqlreader As SqlClient.SqlDataReader = Nothing
        Dim sqlCn As New SqlClient.SqlConnection
        On Error Resume Next

        Dim sqlDateTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime

        If ItemNotification.ItemNotifier.ItemCount > 0 Then
            Dim B_I As Integer
            For B_I = 1 To ItemNotification.ItemNotifier.ItemCount
                Dim Broker_cmd As String = "BROKER_" & ItemNotification.ItemNotifier.ItemValues(B_I)
                Dim Broker_msg As String = "CLIENT_" & ItemNotification.ItemNotifier.ItemValues(B_I) & vbTab & "SET_기사거리설정" & vbTab & sqlDateTime
                Mqtt.Bridge.MqttService.PUSH_BROKER(Broker_cmd, Broker_msg)
                Dim k As Integer
                For k = 0 To 5
                    If Mqtt.Bridge.MqttService.Check_PUSH_BROKER() Then
                        Exit For
                    End If
                    Threading.Thread.Sleep(1000)
                Next
            Next
        Else
            Exit Sub
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(sqlCn, Msqlreader)

    End Sub

    ''' <summary>
    ''' Only the first row is read. Val on the text gives 0 for an empty, null or non-numeric value,
    ''' and only a positive number turns ForcedDispatchEnabled on. _driverCode is compared unquoted
    ''' here, as a number.
    ''' </summary>
    Public Sub 강제배차설정읽어오기()

        Dim IV_sql As String = ""
        Dim I_강제배차설정 As Integer
        Dim Msqlreader As SqlClient.SqlDataReader = Nothing
        Dim sqlCn As New SqlClient.SqlConnection

        I_강제배차설정 = 0
        IV_sql = ""

        IV_sql = "SELECT "
        IV_sql = IV_sql + "강제배차설정 " + "FROM "

        IV_sql = IV_sql + "프로그램_설정 " + "WHERE" + " 전표번호 = " + Replace(_driverCode, "'", "''") + " "

        On Error Resume Next

        Call DataAccess2.ServerRegistry.Database.GetReader(sqlCn, IV_sql, Msqlreader)

        If Msqlreader.Read Then
            I_강제배차설정 = Val("" & Msqlreader.Item("강제배차설정"))
        End If

        Call DataAccess2.ServerRegistry.Database.CloseReader(sqlCn, Msqlreader)

        If I_강제배차설정 > 0 Then
            AppGlobals.GlobalState.ForcedDispatchEnabled = True

        Else
            AppGlobals.GlobalState.ForcedDispatchEnabled = False
        End If


    End Sub

    ''' <summary>
    ''' Selects the 50 rows with the highest INDEX_NO in the group. Unlike the branch-wide routines,
    ''' it waits for the broker before each push instead of after. The loop ends when the reader is
    ''' Nothing or has no more rows.
    ''' </summary>
    Public Sub 기사_대기시간변경PUSH()

        Dim 전송변수 As String
        Dim Msqlreader As SqlClient.SqlDataReader = Nothing
        Dim sqlCn As New SqlClient.SqlConnection
        On Error Resume Next

        Dim IV_time As String = Format(Now, "yyyy-MM-dd HH:mm")

        AppGlobals.GlobalState.SqlText = "SELECT " & "TOP 50 기사ID FROM 기사"


        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + "  WHERE" + " 그룹ID = " + Replace(_driverCode, "'", "''") + " " + "Order by INDEX_NO DESC"
        DataAccess2.ServerRegistry.Database.GetReader(sqlCn, AppGlobals.GlobalState.SqlText, Msqlreader)
        Do Until Msqlreader Is Nothing OrElse Msqlreader.Read = False
            전송변수 = Trim(Str("" & Msqlreader.Item("기사ID")))
            Dim Broker_cmd As String
            Dim Broker_msg As String
            Dim k As Integer
            For k = 0 To 5
                If Mqtt.Bridge.MqttService.Check_PUSH_BROKER() Then
                    Exit For
                End If
                Threading.Thread.Sleep(1000)
            Next
            Broker_cmd = "BROKER_" & 전송변수
            Broker_msg = "CLIENT_" & 전송변수 & vbTab & "SET_대기시간" & vbTab & IV_time
            Mqtt.Bridge.MqttService.PUSH_BROKER(Broker_cmd, Broker_msg)
        Loop


        DataAccess2.ServerRegistry.Database.CloseReader(sqlCn, Msqlreader)

    End Sub


    ''' <summary>
    ''' Same per-driver loop as the wait-time push, but with SET_기사패널티. The delivery-time dialog
    ''' handler calls it after reloading data.
    ''' </summary>
    Public Sub 기사_패널티PUSH_2023()

        Dim 전송변수 As String
        Dim Msqlreader As SqlClient.SqlDataReader = Nothing
        Dim sqlCn As New SqlClient.SqlConnection
        On Error Resume Next

        Dim IV_time As String = Format(Now, "yyyy-MM-dd HH:mm")

        AppGlobals.GlobalState.SqlText = "SELECT " & "TOP 50 기사ID FROM 기사"


        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + "  WHERE" + " 그룹ID = " + Replace(_driverCode, "'", "''") + " " + "Order by INDEX_NO DESC"
        DataAccess2.ServerRegistry.Database.GetReader(sqlCn, AppGlobals.GlobalState.SqlText, Msqlreader)
        Do Until Msqlreader Is Nothing OrElse Msqlreader.Read = False
            전송변수 = Trim(Str("" & Msqlreader.Item("기사ID")))
            Dim Broker_cmd As String
            Dim Broker_msg As String
            Dim k As Integer
            For k = 0 To 5
                If Mqtt.Bridge.MqttService.Check_PUSH_BROKER() Then
                    Exit For
                End If
                Threading.Thread.Sleep(1000)
            Next
            Broker_cmd = "BROKER_" & 전송변수
            Broker_msg = "CLIENT_" & 전송변수 & vbTab & "SET_기사패널티" & vbTab & IV_time
            Mqtt.Bridge.MqttService.PUSH_BROKER(Broker_cmd, Broker_msg)

        Loop


        DataAccess2.ServerRegistry.Database.CloseReader(sqlCn, Msqlreader)


    End Sub

    ''' <summary>
    ''' A positive value is stored as given, and zero or a negative value is stored as 0. The log,
    ''' however, records the trimmed text of the raw argument. Example: 2 stores 2 and logs "2",
    ''' while -1 stores 0 and logs "-1".
    ''' </summary>
    Public Sub 기사_거리설정_가능여부_저장하기(I_기사거리설정가능여부 As Integer)
        Dim B_기사거리설정가능여부 As String

        B_기사거리설정가능여부 = Str(I_기사거리설정가능여부).Trim

        AppGlobals.GlobalState.SqlText = "UPDATE "
        If I_기사거리설정가능여부 > 0 Then

            AppGlobals.GlobalState.SqlText += "기사 SET " + "I_기사거리설정가능여부 = " & I_기사거리설정가능여부 & " WHERE"
        Else

            AppGlobals.GlobalState.SqlText += "기사 SET " + "I_기사거리설정가능여부 = 0 WHERE"
        End If

        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + "  그룹ID = " + Replace(_driverCode, "'", "''") + " "

        ' Only -1 counts as failure, so an UPDATE that matches no rows (0) still goes on to the
        ' log and the push.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            Exit Sub
        End If

        ' The log is written only after the update succeeded.
        Call App.Configuration.RecordLoader.InsertLogEntry("SET_방법", B_기사거리설정가능여부, "", _driverCode, I_기사거리설정가능여부, "")

        Dim IV_time As String = Format(Now, "yyyy-MM-dd HH:mm")

        '핵심--------------------------------------------------
        Dim IV_우선순위 As Long
        Dim IV_filename_PC As String
        Dim IV_line_PC As String

        ' Sends the same driver-priority broadcast as 기사_지역지사_기사보기고정, built from the current
        ' GlobalState.기사우선순위.
        IV_우선순위 = AppGlobals.GlobalState.기사우선순위
        IV_filename_PC = ""
        IV_line_PC = ""

        IV_filename_PC = "SET기사우선순위_" + CStr(IV_우선순위)
        IV_line_PC = "SET" & vbTab & IV_우선순위 & vbTab &
        "기사우선순위" & vbTab & IV_time

        Mqtt.Bridge.MqttService.PUSH_BROKER(IV_filename_PC, IV_line_PC)

    End Sub

    Private Sub OnDriverFormActivated(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace
