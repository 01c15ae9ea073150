' Lets the user change four per-driver dispatch settings from this form: the call-delay record,
' whether dispatch rejection is allowed, hiding the detailed address, and the extra distance
' range. Each toggle handler asks for Yes/No confirmation and mirrors the answer into a form state
' field and the shared GlobalState fields. A save routine then updates the driver's row keyed by
' _driverCode, escaping single quotes in it. A save that gets -1 from ExecuteSQL stops before it
' writes a log entry or sends an MQTT push through MqttService. In the three event handlers,
' answering No changes only in-memory state and writes nothing to the database.
Imports System.Data.SqlClient
Imports System.Threading
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form


    ''' <summary>
    ''' Uses the checkbox and the option text to choose a delay mode. Minutes mode sets 설정=1 and
    ''' stores the input in 분. Time mode sets 내용=1 and stores the input in 시각. The other pair is
    ''' zeroed so only one mode is active, and an unchecked box zeroes all four. All four values are
    ''' then saved together.
    ''' </summary>
    Sub 기사_콜지연시간_내용기록하기_2023()

        If 기사_콜지연시간_내용기록하기.Checked = True Then
            '여기가 실제적으로 TRUE로 체크된 상태에서 클릭

            Select Case 기사콜지연시간_내용기록_옵션.Text
                Case "지연시간(분)"
                    If MsgBox("체크를 풀고 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        기사_콜지연시간_내용기록하기.Checked = True
                        GlobalState.기사_배차후_승객콜지연시간_설정 = 1
                        ' Val takes only the leading number, so "15" gives 15 and text that does
                        ' not start with a digit gives 0.
                        GlobalState.기사_배차후_승객콜지연시간_분 = Val(기사콜지연시간_분.TextNoComma)
                        GlobalState.기사_배차후_승객콜지연시간_내용 = 0
                        GlobalState.기사_배차후_승객콜지연시간_시각 = 0


                    Else
                        Exit Sub
                    End If

                Case "지연시간(시각)"
                    If MsgBox("체크를 풀고 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        기사_콜지연시간_내용기록하기.Checked = True
                        GlobalState.기사_배차후_승객콜지연시간_내용 = 1
                        ' Time mode reads the same 기사콜지연시간_분 box as minutes mode.
                        GlobalState.기사_배차후_승객콜지연시간_시각 = Val(기사콜지연시간_분.TextNoComma)
                        GlobalState.기사_배차후_승객콜지연시간_설정 = 0
                        GlobalState.기사_배차후_승객콜지연시간_분 = 0
                    Else
                        Exit Sub
                    End If

                ' Any other option text changes nothing here, but the method still saves the
                ' current GlobalState values below.
                Case Else

            End Select


        Else
            '여기가 실제적으로 FALSE로 체크되지 않은 상태에서 클릭

            If MsgBox("체크를 하고 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                기사_콜지연시간_내용기록하기.Checked = False
                GlobalState.기사_배차후_승객콜지연시간_설정 = 0
                GlobalState.기사_배차후_승객콜지연시간_분 = 0
                GlobalState.기사_배차후_승객콜지연시간_내용 = 0
                GlobalState.기사_배차후_승객콜지연시간_시각 = 0
            Else
                Exit Sub
            End If


        End If


        ' Appends the four SET clauses to the update prefix from StringTable. Only the driver id
        ' is quote-escaped, because the other four values are numbers from GlobalState.
        GlobalState.Sql = StringTable.StringTable.GetResourceString(374930)
        GlobalState.Sql = GlobalState.Sql + " 기사_배차후_승객콜지연시간_설정 = '" & GlobalState.기사_배차후_승객콜지연시간_설정 & "' ,"
        GlobalState.Sql = GlobalState.Sql + " 기사_배차후_승객콜지연시간_분 = '" & GlobalState.기사_배차후_승객콜지연시간_분 & "' ,"
        GlobalState.Sql = GlobalState.Sql + " 기사_배차후_승객콜지연시간_시각 = '" & GlobalState.기사_배차후_승객콜지연시간_시각 & "' ,"
        GlobalState.Sql = GlobalState.Sql + " 기사_배차후_승객콜지연시간_내용 = '" & GlobalState.기사_배차후_승객콜지연시간_내용 & "' "
        GlobalState.Sql = GlobalState.Sql + " WHERE 사용자아이디 = '" + Replace(_driverCode, "'", "''") + "'"

        ' The push and log below run only when this update succeeds.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.Sql) = -1 Then
            Exit Sub
        Else
        End If

        기사_패널티PUSH_2023()

        ' The logged value includes only the 설정 flag, so a time-mode change is logged with 설정 = 0.
        Call RecordLoader.InsertLogEntry("기사_배차거부제한설정_내용", "기사_배차거부제한설정" & GlobalState.기사_배차후_승객콜지연시간_설정, StringTable.StringTable.GetResourceString(375212), _driverCode, 0, "기사_배차거부제한설정 [아이디] " & GlobalState.기사_배차후_승객콜지연시간_설정)

    End Sub


    ''' <summary>
    ''' When the user confirms, the current _dispatchRejectState is saved as-is. When the user
    ''' declines, the state and the GlobalState flag flip to the opposite value and nothing is
    ''' saved.
    ''' </summary>
    Private Sub OnDispatchRejectToggle(sender As Object, e As EventArgs)

        If _dispatchRejectState = 1 Then
            If MsgBox("배차거부제한(허용)으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _dispatchRejectState = 1
                GlobalState.기사_배차거부허용여부 = 1
                Call 기사_배차거부혀용여부(1)
            Else
                _dispatchRejectState = 0
                GlobalState.기사_배차거부허용여부 = 0
            End If
        Else
            If MsgBox("배차거부제한(허용안함)으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _dispatchRejectState = 0
                GlobalState.기사_배차거부허용여부 = 0
                Call 기사_배차거부혀용여부(0)
            Else
                _dispatchRejectState = 1
                GlobalState.기사_배차거부허용여부 = 1
            End If
        End If


    End Sub


    ''' <summary>
    ''' Writes the flag to the driver row, logs it, and then pushes a notice. The notice includes
    ''' the current call-cancel limit and a send timestamp.
    ''' </summary>
    Sub 기사_배차거부혀용여부(ByVal I_허용여부 As Integer)
        Dim Sql As String
        Dim S_푸시내용 As String
        Dim S_푸시채널 As String
        Dim L_콜취소제한시간 As Long
        Dim S_전송시각 As String

        Sql = ""
        Sql = StringTable.StringTable.GetResourceString(375432)
        Sql = Sql + " 기사_배차거부혀용여부 = '" & I_허용여부 & "'"
        Sql = Sql + " WHERE 사용자아이디 = '" + Replace(_driverCode, "'", "''") + "'"

        If ServerRegistry.Server01.ExecuteSQL(Sql) = -1 Then
            Exit Sub
        Else
        End If

        Call RecordLoader.InsertLogEntry("기사_배차거부혀용여부", I_허용여부, "기사_배차거부혀용여부", _driverCode, GlobalState.기사_배차거부허용여부, "기사_배차거부혀용여부 [아이디] ")

        S_전송시각 = Format(Now, StringTable.StringTable.GetResourceString(375798))
        L_콜취소제한시간 = GlobalState.기사_콜취소제한_시간
        S_푸시채널 = ""
        S_푸시내용 = ""
        ' The channel name ends with the call-cancel limit value. For example, a limit of 30
        ' appends "30", so the channel depends on GlobalState.기사_콜취소제한_시간.
        S_푸시채널 = StringTable.StringTable.GetResourceString(375840) & L_콜취소제한시간
        S_푸시내용 = StringTable.StringTable.GetResourceString(375862) & L_콜취소제한시간 & StringTable.StringTable.GetResourceString(375882) & S_전송시각 & StringTable.StringTable.GetResourceString(375894)
        MqttService.Sms_Push(S_푸시채널, S_푸시내용)
    End Sub


    ''' <summary>
    ''' Follows the same confirm-or-flip pattern as the dispatch-reject toggle, using _editedLevel
    ''' and GlobalState.hideBalloons.
    ''' </summary>
    Private Sub OnHideDetailAddressToggle(sender As Object, e As EventArgs)
        If _editedLevel = 1 Then
            If MsgBox("콜상세 설정으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _editedLevel = 1
                GlobalState.hideBalloons = 1
                Call 기사_상세주소_볼이지않기설정(1)
            Else
                GlobalState.hideBalloons = 0
                _editedLevel = 0
            End If
        Else
            ' Both branches show the same prompt; only the current _editedLevel decides which
            ' value is saved.
            If MsgBox("콜상세 설정으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _editedLevel = 0
                GlobalState.hideBalloons = 0
                Call 기사_상세주소_볼이지않기설정(0)
            Else

                _editedLevel = 1
                GlobalState.hideBalloons = 1
            End If
        End If
    End Sub


    ''' <summary>
    ''' Saves the hide flag, logs it, and looks up one value for this driver. It then pushes that
    ''' value with the timestamp captured at method start.
    ''' </summary>
    Sub 기사_상세주소_볼이지않기설정(ByVal I_배달기사_상세주소보이지않기 As Integer)
        Dim rs_Grid As SqlClient.SqlDataReader = Nothing
        Dim cn As New SqlConnection
        Dim SSQL As String
        Dim Sms_Sql As String
        Dim S_콜상세값 As String = ""
        Dim S_대리기사아이디키값 As String
        Dim S_로그아웃날짜 As String
        S_로그아웃날짜 = Format(Now, "yyyy-MM-dd HH:mm:ss")
        Dim i As Integer


        ' A failed update or lookup leaves the method before the log and push that depend on
        ' it.
        On Error Resume Next
        GlobalState.Sql = StringTable.StringTable.GetResourceString(376240)


        ' The flag also selects the key name written to the log: 1 maps to the "hide" key and 0
        ' maps to the "partly hide" key.
        If I_배달기사_상세주소보이지않기 = 1 Then
            GlobalState.Sql = GlobalState.Sql + " 기사_배차후_상세주소이이지않기설정 = '1' "
            S_대리기사아이디키값 = "기사_배차후_상세주소이이지않기설정"
        Else
            GlobalState.Sql = GlobalState.Sql + " 기사_배차후_상세주소이이지않기설정 = '0' "
            S_대리기사아이디키값 = "기사_배차후_상세주소일부이이지않기설정"
        End If


        GlobalState.Sql = GlobalState.Sql + " WHERE 사용자아이디 = '" + Replace(_driverCode, "'", "''") + "'"



        If ServerRegistry.Server01.ExecuteSQL(GlobalState.Sql) = -1 Then
            Exit Sub
        Else
        End If
        ' Under On Error Resume Next, a thrown error does not stop execution, so Err.Number is
        ' checked explicitly.
        If Err.Number <> 0 Then Exit Sub


        Call RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(376414), S_대리기사아이디키값, StringTable.StringTable.GetResourceString(376440), _driverCode, 0, StringTable.StringTable.GetResourceString(376464))

        GlobalState.Sql = StringTable.StringTable.GetResourceString(376486) + Replace(_driverCode, "'", "''") + StringTable.StringTable.GetResourceString(376574)
        ' Clearing first makes sure only a failure of the lookup itself stops the method here.
        Err.Clear()
        S_콜상세값 = ServerRegistry.Server01.GetOneValue(GlobalState.Sql)
        If Err.Number <> 0 Then Exit Sub

        ' Waits for the network with at most six checks and a one-second sleep after each failure,
        ' which blocks the calling thread for about six seconds. The push below is sent even if
        ' the network never reports ready.
        i = 0
        Do
            If MqttService.네트웍상태체크() = True Then
                Exit Do
            Else
                Thread.Sleep(1000)
            End If

            i = i + 1
            If i > 5 Then
                Exit Do
            End If

        Loop


        SSQL = StringTable.StringTable.GetResourceString(376584) & S_콜상세값

        ' The payload is a single SQL-style tuple of the looked-up value and the timestamp, ending
        ' with a comma.
        Sms_Sql = "('" + S_콜상세값 + "', '" + S_로그아웃날짜 + "'),"
        MqttService.Sms_Push(SSQL, Sms_Sql)


    End Sub


    Private Sub OnDistanceLimitToggle(sender As Object, e As EventArgs)
        If _distanceLimitState = 1 Then
            ' Any input above 99998 is reset to 99999 and the method exits without saving or
            ' changing state.
            If Val(GetNumberInput1.TextNoComma) > 99998 Then
                GetNumberInput1.Text = "99999"
                MsgBox("99,999까지만 설정이 가능 합니다", MsgBoxStyle.Critical)
                Exit Sub

            End If

            If MsgBox("더보기 거리 설정으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _distanceLimitState = 1

                ' Prefixes "1." to the input, so "5" gives 1.5 and "25" gives 1.25. Trailing zeros
                ' are lost, so "50" also gives 1.5.
                GlobalState.기사_기본거리에서_더보기거리설정 = Val("1." + GetNumberInput1.TextNoComma)


                기사_거리설정_가능여부_저장하기(GlobalState.기사_기본거리에서_더보기거리설정)
            Else
                _distanceLimitState = 0
                GlobalState.기사_기본거리에서_더보기거리설정 = 0

            End If
        Else
            If MsgBox("더보기 거리 설정으로 적용 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _distanceLimitState = 0
                GlobalState.기사_기본거리에서_더보기거리설정 = 0

                기사_거리설정_가능여부_저장하기(0)
            Else
                ' Declining here restores only the state field; the GlobalState distance value is
                ' left as it was.
                _distanceLimitState = 1
            End If
        End If
    End Sub


End Class
End Namespace
