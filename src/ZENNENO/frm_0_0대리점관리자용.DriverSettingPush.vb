' Handles the driver call-delay settings for an agency and tells drivers' apps to reload shared
' data by publishing MQTT notices. A setting flows from the checkbox and combo box into four
' GlobalState call-delay fields, then into a t_config_callflag row, then out as one push per
' driver, and finally into a log entry. 기사_콜_지연표시_구분하기 runs the other way, rebuilding the controls
' from those same GlobalState fields. Branch-wide pushes publish one message per entry in the
' ItemNotifier list, while per-driver pushes query tb_driver_info_t by GlobalState.DatabaseName.
' The push and read methods run under On Error Resume Next, so a failing step is skipped rather
' than raised.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Threading


Imports System.Net.Sockets
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification
Imports Mqtt.Bridge
Imports App.Configuration


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the call-delay choice from the form. Nothing is written if the user answers No to any
    ''' confirmation. Otherwise the settings are inserted, every driver gets a push, and a log entry
    ''' is written.
    ''' </summary>
    Public Sub 기사_콜지연시간_내용기록하기_2023()
        Dim sTEMP As String
        Dim lINSERTsEQ As Int64
        Dim sDESC As String
        If GetCheckBoxAll().Checked Then
            sTEMP = GetComboBoxAgency().Text
            ' "1분" means reservation mode: the reservation flag is 1 and the minute value comes
            ' from the amount input. Both accept fields are zeroed, so only one mode is ever
            ' active after saving.
            If sTEMP = "1분" Then
                If MsgBox("콜지연 1분을 정말 설정하시겠습니까?", vbYesNo) = vbYes Then
                    GetCheckBoxAll().Checked = True
                    GlobalState.iCALLDELAY_RESERVATION = 1
                    ' Val on the comma-free text gives 0 for empty or non-numeric input, so a
                    ' blank amount saves as 0 minutes.
                    GlobalState.iCALLDELAY_MINUTE = Val(GetNumberInputAmount().TextNoComma)
                    GlobalState.iCALLDELAY_ACCEPT = 0
                    GlobalState.iCALLDELAY_ACCEPT_MINUTE = 0
                Else
                    Exit Sub
                End If
            Else
                ' Combo text other than "1분" or "2분" changes nothing here, yet the current
                ' GlobalState values are still inserted and pushed below.
                If sTEMP = "2분" Then
                    If MsgBox("콜지연 2분을 정말 설정하시겠습니까?", vbYesNo) = vbYes Then
                        GetCheckBoxAll().Checked = True
                        GlobalState.iCALLDELAY_ACCEPT = 1
                        GlobalState.iCALLDELAY_ACCEPT_MINUTE = Val(GetNumberInputAmount().TextNoComma)
                        GlobalState.iCALLDELAY_RESERVATION = 0
                        GlobalState.iCALLDELAY_MINUTE = 0
                    Else
                        Exit Sub
                    End If
                Else

                End If
            End If
        Else
            ' With the box unchecked, confirming clears all four fields, so the row written below
            ' is all zeros.
            If MsgBox("콜지연을 설정해제 하시겠습니까?", vbYesNo) = vbYes Then
                GetCheckBoxAll().Checked = False
                GlobalState.iCALLDELAY_RESERVATION = 0
                GlobalState.iCALLDELAY_MINUTE = 0
                GlobalState.iCALLDELAY_ACCEPT = 0
                GlobalState.iCALLDELAY_ACCEPT_MINUTE = 0
            Else
                Exit Sub
            End If
        End If
        ' Columns are positional: a constant 0, reservation flag, reservation minutes, accept
        ' minutes, accept flag, database name. Note that accept minutes comes before the accept
        ' flag. Example: "2분" with 5 entered gives values ( 0, 0, 0, 5, 1, '<db>').
        GlobalState.sSql = "insert into t_config_callflag"
        GlobalState.sSql = GlobalState.sSql + " values ( 0, " + CStr(GlobalState.iCALLDELAY_RESERVATION) + ","
        GlobalState.sSql = GlobalState.sSql + " " + CStr(GlobalState.iCALLDELAY_MINUTE) + ","
        GlobalState.sSql = GlobalState.sSql + " " + CStr(GlobalState.iCALLDELAY_ACCEPT_MINUTE) + ","
        GlobalState.sSql = GlobalState.sSql + " " + CStr(GlobalState.iCALLDELAY_ACCEPT) + ","
        GlobalState.sSql = GlobalState.sSql + " '" + Replace(GlobalState.DatabaseName, "'", "''") + "')"
        ' When the insert returns -1, the driver push and the log entry are skipped.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.sSql) = -1 Then
            Exit Sub
        Else
        End If

        기사_패널티PUSH_2023()

        ' The log records only the reservation flag, so a "2분" setting is logged as "state : 0".
        lINSERTsEQ = 0
        sDESC = "설정값 : " & GlobalState.iCALLDELAY_RESERVATION
        Call RecordLoader.InsertLogEntry("기사콜지연표시설정", "state : " & GlobalState.iCALLDELAY_RESERVATION, "정보", GlobalState.DatabaseName, lINSERTsEQ, sDESC)
    End Sub

    ''' <summary>
    ''' Shows the stored call-delay state on the form. Mode 1 is reservation and mode 2 is accept;
    ''' if neither is positive, everything is reset to off.
    ''' </summary>
    Public Sub 기사_콜_지연표시_구분하기()
        Dim iSETTING_NUM As Integer
        Dim iLOOP_CNT As Integer = 0

        iSETTING_NUM = 0

        If GlobalState.iCALLDELAY_RESERVATION > 0 Then
            iSETTING_NUM = 1
        End If
        ' Accept is tested after reservation, so when both flags are positive the accept mode
        ' wins.
        If GlobalState.iCALLDELAY_ACCEPT > 0 Then
            iSETTING_NUM = 2
        End If
        Select Case iSETTING_NUM
            Case 1
                ' A flag above 9 locks the content panel while still showing the mode. For
                ' example, a reservation flag of 11 displays "1분" with the panel disabled.
                If GlobalState.iCALLDELAY_RESERVATION > 9 Then
                    iLOOP_CNT = GlobalState.iCALLDELAY_RESERVATION - 10
                    Me.GetPanelContent().Enabled = False
                Else
                    iLOOP_CNT = GlobalState.iCALLDELAY_RESERVATION
                    GetPanelContent().Enabled = True
                End If
                ' The integer minutes are converted implicitly to text, so both inputs show the
                ' same number.
                GetQuantityInput5().Text = GlobalState.iCALLDELAY_MINUTE
                GetNumberInputAmount().Text = GlobalState.iCALLDELAY_MINUTE

                '기사지연표시
                GetCheckBoxAll().Checked = True

                ' Only the reservation mode ticks this checkbox; the accept mode leaves it as it
                ' was.
                GetTaxCheckBox3().Checked = True
                GetComboBoxAgency().Text = "1분"
                GetTypeComboBox().Text = "기사지연"

            Case 2
                If GlobalState.iCALLDELAY_ACCEPT > 9 Then
                    iLOOP_CNT = GlobalState.iCALLDELAY_ACCEPT - 10
                    Me.GetPanelContent().Enabled = False
                Else
                    iLOOP_CNT = GlobalState.iCALLDELAY_ACCEPT
                    GetPanelContent().Enabled = True
                End If
                GetQuantityInput5().Text = GlobalState.iCALLDELAY_ACCEPT_MINUTE
                GetNumberInputAmount().Text = GlobalState.iCALLDELAY_ACCEPT_MINUTE

                GetCheckBoxAll().Checked = True

                GetComboBoxAgency().Text = "2분"
                GetTypeComboBox().Text = "지사예약"

            ' Zero or negative flags end up here, and the globals are forced back to 0 so that any
            ' later save writes a clean "off" row.
            Case Else
                GetPanelContent().Enabled = True

                GetCheckBoxAll().Checked = False

                GetTaxCheckBox3().Checked = False

                GlobalState.iCALLDELAY_ACCEPT = 0
                GlobalState.iCALLDELAY_RESERVATION = 0
                GlobalState.iCALLDELAY_ACCEPT_MINUTE = 0
                GlobalState.iCALLDELAY_MINUTE = 0

                GetComboBoxAgency().Text = "0분"
                GetTypeComboBox().Text = "사용안함"

                GetNumberInputAmount().Text = 0
                GetQuantityInput5().Text = 0
        End Select

    End Sub

    ''' <summary>
    ''' Tells every entry in the ItemNotifier list to reload the call-flag data. An empty list
    ''' returns at once.
    ''' </summary>
    Public Sub 지사설정_전표_최근_과거순_PUSH_공유대리점_해당상점_전체기사_20220208()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next

        ' The timestamp is read once from the database server, so every message in this run
        ' carries the same time.
        Dim DateNow As String = ServerRegistry.Database.GetSqlDateTime()


        Dim topic_name As String
        Dim Publish_Message As String

        Dim i As Integer = 0
        Dim k As Integer = 0

        If ItemNotifier.ItemCount > 0 Then
            ' ItemValues is read with indices 1 through ItemCount.
            For i = 1 To ItemNotifier.ItemCount
                topic_name = "staff_all_" + ItemNotifier.ItemValues(i)

                ' The payload is comma-separated: command, item value, data key, timestamp, and a
                ' single space as the last field.
                Publish_Message = "common_data_renew_rs" + "," +
                                                      ItemNotifier.ItemValues(i) + "," +
                                                      "tr_dive_call_flag" + "," +
                                                      DateNow + "," +
                                                      " "
                MqttService.Publish(topic_name, Publish_Message)

                ' The connection wait comes after each publish: at most six one-second sleeps,
                ' ending early once connected. A disconnected broker can therefore block the
                ' calling thread for about six seconds per item.
                For k = 0 To 5
                    If MqttService.IsConnected() Then
                        Exit For
                    Else
                        System.Threading.Thread.Sleep(1000)
                    End If
                Next

            Next
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Same broadcast as the call-flag push above, but the data key asks clients to reload the
    ''' delay-price data.
    ''' </summary>
    Public Sub 지사전체_기사_패널티PUSH()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next

        Dim DateNow As String = ServerRegistry.Database.GetSqlDateTime()


        Dim topic_name As String
        Dim Publish_Message As String

        Dim i As Integer = 0
        Dim k As Integer = 0

        If ItemNotifier.ItemCount > 0 Then
            For i = 1 To ItemNotifier.ItemCount
                topic_name = "staff_all_" + ItemNotifier.ItemValues(i)

                Publish_Message = "common_data_renew_rs" + "," +
                                                      ItemNotifier.ItemValues(i) + "," +
                                                      "tr_dive_drv_delay_price" + "," +
                                                      DateNow + "," +
                                                      " "
                MqttService.Publish(topic_name, Publish_Message)

                For k = 0 To 5
                    If MqttService.IsConnected() Then
                        Exit For
                    Else
                        System.Threading.Thread.Sleep(1000)
                    End If
                Next

            Next
        Else
            Exit Sub
        End If

        Call ServerRegistry.Database.CloseReader(sendDBConnection, first_SendDataReader)

    End Sub
    ''' <summary>
    ''' Same broadcast again, with a data key that asks clients to reload the call-distance (km)
    ''' data.
    ''' </summary>
    Public Sub 지사전체_기사_거리설정_PUSH()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next

        Dim DateNow As String = ServerRegistry.Database.GetSqlDateTime()


        Dim topic_name As String
        Dim Publish_Message As String

        Dim i As Integer = 0
        Dim k As Integer = 0

        If ItemNotifier.ItemCount > 0 Then
            For i = 1 To ItemNotifier.ItemCount
                topic_name = "staff_all_" + ItemNotifier.ItemValues(i)

                Publish_Message = "common_data_renew_rs" + "," +
                                                      ItemNotifier.ItemValues(i) + "," +
                                                      "tr_dive_drv_call_km" + "," +
                                                      DateNow + "," +
                                                      " "
                MqttService.Publish(topic_name, Publish_Message)

                For k = 0 To 5
                    If MqttService.IsConnected() Then
                        Exit For
                    Else
                        System.Threading.Thread.Sleep(1000)
                    End If
                Next

            Next
        Else
            Exit Sub
        End If


        Call ServerRegistry.Database.CloseReader(sendDBConnection, first_SendDataReader)

    End Sub

    Private Sub HandleDealerFormEvent(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub HandleDealerGridCellEvent(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Loads the company's driver-waiting flag and sets GlobalState.bDispatchTypeForced to True
    ''' only when the flag is positive.
    ''' </summary>
    Public Sub 강제배차설정읽어오기()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim sSql As String = ""
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        Dim imin As Integer = 0


        sSql = ""
        sSql = "select tcDriverWaitingFlag from "
        sSql = sSql + "tb_company_info_t"
        ' shape_id is compared without quotes, so the query only matches when DatabaseName is
        ' numeric text.
        sSql = sSql + " where  shape_id = " + Replace(GlobalState.DatabaseName, "'", "''") + ""

        '2010.02.10추가 테이블이 없으면 에러가 날수 있으므로 
        On Error Resume Next

        Call ServerRegistry.Database.GetReader(sendDBConnection, sSql, first_SendDataReader)

        If first_SendDataReader.Read Then
            ' Concatenating with "" turns a database null into an empty string, and Val of that
            ' gives 0. A missing table or row likewise leaves imin at 0, so forced dispatch ends
            ' up False.
            imin = Val("" & first_SendDataReader("tcDriverWaitingFlag"))
        End If

        Call ServerRegistry.Database.CloseReader(sendDBConnection, first_SendDataReader)


        If imin > 0 Then
            GlobalState.bDispatchTypeForced = True
        Else
            GlobalState.bDispatchTypeForced = False
        End If

    End Sub
    ''' <summary>
    ''' Sends a wait-time reload notice to each driver whose driver_sr equals DatabaseName, with one
    ''' topic per driver.
    ''' </summary>
    Public Sub 기사_대기시간변경PUSH()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next
        Dim DENY_CAR_NO As String
        Dim datenow As String

        ' Unlike the branch-wide pushes, this timestamp comes from the local clock.
        datenow = Format(Now, "yyyy-MM-dd HH:mm:ss")

        '일단 자료를 받아야 한다.
        GlobalState.sSql = "select * from tb_driver_info_t"
        GlobalState.sSql = GlobalState.sSql + " where driver_sr = '" + Replace(GlobalState.DatabaseName, "'", "''") + "'"

        Call ServerRegistry.Database.GetReader(sendDBConnection, GlobalState.sSql, first_SendDataReader)

        ' The null check stops the loop cleanly when GetReader failed under On Error Resume Next.
        Do While first_SendDataReader IsNot Nothing AndAlso first_SendDataReader.Read

            ' Str pads a positive number with a leading space, which Trim then removes, so the
            ' serial fits cleanly into the topic and payload.
            DENY_CAR_NO = Trim(Str("" & first_SendDataReader.Item("serialNumber")))

            Dim k As Integer = 0
            ' Here the connection wait comes before each publish, so an offline broker delays
            ' every driver by up to about six seconds.
            For k = 0 To 5
                If MqttService.IsConnected() Then
                    Exit For
                Else
                    System.Threading.Thread.Sleep(1000)
                End If
            Next

            ' The topic is "staff_" plus the serial, which addresses a single driver rather than
            ' the "staff_all_" topic used by the branch-wide pushes.
            Dim topic_name As String = "staff_" + "" & DENY_CAR_NO
            Dim Publish_Message As String = "common_data_renew_rs" + "," +
                                              DENY_CAR_NO + "," +
                                              "tr_dive_drv_wait" + "," +
                                              datenow + "," +
                                              "1"
            MqttService.Publish(topic_name, Publish_Message)


        Loop

        Call ServerRegistry.Database.CloseReader(sendDBConnection, first_SendDataReader)

    End Sub
    ''' <summary>
    ''' Sends the delay-price flag reload notice to each driver of this database. The save method
    ''' calls it only after the t_config_callflag insert succeeds.
    ''' </summary>
    Public Sub 기사_패널티PUSH_2023()

        Dim sendDBConnection As New SqlClient.SqlConnection
        Dim first_SendDataReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next
        Dim DENY_CAR_NO As String
        Dim datenow As String

        datenow = Format(Now, "yyyy-MM-dd HH:mm:ss")

        '일단 자료를 받아야 한다.
        GlobalState.sSql = "select * from tb_driver_info_t"
        GlobalState.sSql = GlobalState.sSql + " where driver_sr = '" + Replace(GlobalState.DatabaseName, "'", "''") + "'"

        Call ServerRegistry.Database.GetReader(sendDBConnection, GlobalState.sSql, first_SendDataReader)

        Do While first_SendDataReader IsNot Nothing AndAlso first_SendDataReader.Read

            DENY_CAR_NO = Trim(Str("" & first_SendDataReader.Item("serialNumber")))

            Dim k As Integer = 0
            For k = 0 To 5
                If MqttService.IsConnected() Then
                    Exit For
                Else
                    System.Threading.Thread.Sleep(1000)
                End If
            Next

            Dim topic_name As String = "staff_" + "" & DENY_CAR_NO
            ' The last field is "1" here, where the branch-wide messages end with a space.
            Dim Publish_Message As String = "common_data_renew_rs" + "," +
                                              DENY_CAR_NO + "," +
                                              "tr_dive_drv_delay_price_flag" + "," +
                                              datenow + "," +
                                              "1"
            MqttService.Publish(topic_name, Publish_Message)


        Loop

        Call ServerRegistry.Database.CloseReader(sendDBConnection, first_SendDataReader)

    End Sub


End Class
End Namespace
