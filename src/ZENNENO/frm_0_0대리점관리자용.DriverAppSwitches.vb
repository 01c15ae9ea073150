' Three save routines each write one driver setting for an agency. Each builds SQL text in the
' shared GlobalState.TC_SQL_D from the "DB_INI_2025 " prefix, a ", column = value" clause and a
' where clause on 대리점ID, then runs it through ServerRegistry.Server01.ExecuteSQL. Only when that
' call does not return -1 do they go on to write a change record through
' RecordLoader.InsertLogEntryWithPrefix and a user/time line through MqttService.Write_Log. The
' checkbox handlers ask the user to confirm, then either update the GlobalState flags and call a
' save routine, or put the checkbox and flag back.
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positive values are written unchanged, and zero or negative values are written as 0. For
    ''' example, 3 gives ", 기사배정취소허용여부 = 3", while -2 gives "= 0" and is logged as "0".
    ''' </summary>
    Public Sub 기사_기사배정취소허용여부_저장하기_2025전체(ByVal I_기사배정취소허용여부 As Integer)

        ' Every save routine overwrites the shared GlobalState.TC_SQL_D, so the whole statement
        ' must be built here before ExecuteSQL runs.
        GlobalState.TC_SQL_D = "DB_INI_2025 "

        Dim S_기사배정취소허용여부 As String

        If I_기사배정취소허용여부 > 0 Then
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사배정취소허용여부 = " & I_기사배정취소허용여부 & ""
            S_기사배정취소허용여부 = I_기사배정취소허용여부
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사배정취소허용여부 = 0 "
            S_기사배정취소허용여부 = "0"
        End If

        Dim wheresql As String

        wheresql = ""

        ' ReportBuilder.ItemName is the target only when GetActiveCheck is checked and FailedCount
        ' is exactly 1. In every other case DatabaseName is used. wheresql stays empty when the
        ' box is unchecked.
        If GetActiveCheck.Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                ' Single quotes are doubled before embedding, so an ID of O'K becomes 'O''K' in
                ' the SQL text.
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(ReportBuilder.ItemName, "'", "''") & "')"
                ' The value is appended right after the closing quote, so ItemName A1 with value 2
                ' gives " 대리점ID = 'A1'2".
                wheresql = " 대리점ID = '" & ReportBuilder.ItemName & "'" & I_기사배정취소허용여부
            Else
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
                wheresql = " 대리점ID = '" & GlobalState.DatabaseName & "'" & I_기사배정취소허용여부
            End If
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
        End If

        ' When this returns -1 the user is told, and the change record and the log message below
        ' are not written.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.TC_SQL_D) <> -1 Then

        Else
            ' Exit Sub here means a failed execute writes neither the change record nor the MQTT
            ' log.
            MsgBox("저장에 실패했습니다.", vbCritical)
            Exit Sub
        End If

        Dim S_Cmd As String

        S_Cmd = "0_0대리점관리자용_기사배정취소허용여부_저장"

        Dim S_No As String

        S_No = ""

        ' The change record always receives DatabaseName, even when the SQL targeted
        ' ReportBuilder.ItemName. The wheresql argument is what shows the actual target.
        Call RecordLoader.InsertLogEntryWithPrefix(S_Cmd, S_기사배정취소허용여부, "", GlobalState.DatabaseName, I_기사배정취소허용여부, S_No, wheresql)

        Dim S_DateTime As String
        ' The 24-hour format gives text such as "2024-01-05 14:03:09".
        S_DateTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim m_UserID As Long

        m_UserID = GlobalState.TYPE_DB_User

        Dim m_USERID_Str As String = ""
        Dim str_USERID_Str As String = ""

        m_USERID_Str = "대리점ID =  " & m_UserID
        str_USERID_Str = "User ID ( " & m_UserID & " ) " & S_DateTime & ""

        ' The log gets the label "대리점ID =  n" and the text "User ID ( n ) " plus the timestamp,
        ' where n is GlobalState.TYPE_DB_User.
        Call MqttService.Write_Log(m_USERID_Str, str_USERID_Str)

    End Sub


    Private Sub HandleUnusedClick2(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' A checked box means refusal. Confirming sets S_WifiUseNo to 0 and saves 0, so the column
    ''' receives 1. Declining restores the box and flag, and nothing is saved.
    ''' </summary>
    Private Sub HandleWifiCheckChanged(sender As Object, e As EventArgs)
        If CheckBoxTwelve.Checked = True Then
            If MsgBox("기사 와이파이 사용을 거부하시겠습까?", vbYesNo) = vbYes Then
                CheckBoxTwelve.Checked = True
                GlobalState.S_WifiUseNo = 0
                Call 기사_기사와이파이사용여부_저장하기(0)
            Else
                CheckBoxTwelve.Checked = False
                GlobalState.S_WifiUseNo = 1
            End If
        Else
            ' Confirming the uncheck sets S_WifiUseNo to 1 and saves 1, which writes 0 to
            ' 기사와이파이사용거부.
            If MsgBox("기사 와이파이 사용을 거부 해제하시겠습까?", vbYesNo) = vbYes Then
                CheckBoxTwelve.Checked = False
                GlobalState.S_WifiUseNo = 1
                Call 기사_기사와이파이사용여부_저장하기(1)
            Else
                CheckBoxTwelve.Checked = True
                GlobalState.S_WifiUseNo = 0
            End If
        End If
    End Sub

    Public Sub 기사_기사와이파이사용여부_저장하기(ByVal I_기사와이파이허용여부 As Integer)

        GlobalState.TC_SQL_D = "DB_INI_2025 "

        Dim S_기사와이파이허용여부 As String

        ' The column holds the refusal: only exactly 1 (allowed) writes 0. Every other value,
        ' including negatives, writes 1.
        If I_기사와이파이허용여부 = 1 Then
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사와이파이사용거부 = 0  "
            ' The logged string follows the allowed value and is the inverse of the stored refusal
            ' column.
            S_기사와이파이허용여부 = "1"
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사와이파이사용거부 = 1 "
            S_기사와이파이허용여부 = "0"
        End If

        Dim wheresql As String

        wheresql = ""

        If GetActiveCheck.Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(ReportBuilder.ItemName, "'", "''") & "')"
                ' This is built the same way as in the other save routines, so with value 1 the
                ' result ends in "'1".
                wheresql = " 대리점ID = '" & ReportBuilder.ItemName & "'" & I_기사와이파이허용여부
            Else
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
                wheresql = " 대리점ID = '" & GlobalState.DatabaseName & "'" & I_기사와이파이허용여부
            End If
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
        End If

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.TC_SQL_D) <> -1 Then

        Else
            MsgBox("저장에 실패했습니다.", vbCritical)
            Exit Sub
        End If

        Dim S_Cmd As String

        S_Cmd = "0_0대리점관리자용_기사와이파이 사용Y/N_저장"

        Dim S_No As String

        S_No = ""

        Call RecordLoader.InsertLogEntryWithPrefix(S_Cmd, S_기사와이파이허용여부, "", GlobalState.DatabaseName, I_기사와이파이허용여부, S_No, wheresql)

        Dim S_DateTime As String
        S_DateTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim m_UserID As Long

        m_UserID = GlobalState.TYPE_DB_User

        Dim m_USERID_Str As String = ""
        Dim str_USERID_Str As String = ""

        m_USERID_Str = "대리점ID =  " & m_UserID
        str_USERID_Str = "User ID ( " & m_UserID & " ) " & S_DateTime & ""

        Call MqttService.Write_Log(m_USERID_Str, str_USERID_Str)

    End Sub

    Private Sub HandleDistanceCheckChanged(sender As Object, e As EventArgs)
        If CheckBoxEleven.Checked = True Then
            '기사 거리설정 사용선택
            If Val(QuantityInput.TextNoComma) > 99998 Then
                QuantityInput.Text = "99998"
                MsgBox("기사 거리설정은 최대 99998KM입니다.", vbCritical)
                CheckBoxEleven.Checked = False
                GlobalState.S_DriverRangeUseNo = 0
                Exit Sub
            Else
                If MsgBox("기사 거리설정 사용 여부를 선택하시겠습까?", vbYesNo) = vbYes Then
                    CheckBoxEleven.Checked = True
                    ' Val reads the leading numeric part of the joined text, and CInt rounds it to
                    ' an Integer before it is stored and saved.
                    GlobalState.S_DriverRangeUseNo = CInt(Val(TC_Range_Space & QuantityInput.TextNoComma))
                    Call 기사_거리설정_가능여부_저장하기(GlobalState.S_DriverRangeUseNo)    '서로 더해서 보낸다.
                Else
                    CheckBoxEleven.Checked = False
                    GlobalState.S_DriverRangeUseNo = 0
                End If
            End If
        Else
            '기사 거리설정 비사용 선택
            If MsgBox("기사 거리설정 사용 해제하시겠습까?", vbYesNo) = vbYes Then
                CheckBoxEleven.Checked = False
                GlobalState.S_DriverRangeUseNo = 0
                ' Saving 0 writes 기사적용거리 = 0 for the chosen agency.
                Call 기사_거리설정_가능여부_저장하기(0)
            Else
                ' Declining the uncheck re-checks the box but leaves S_DriverRangeUseNo as it was.
                CheckBoxEleven.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only positive distances are written as given, and anything else is written as 0. The log
    ''' still receives the raw value, so -5 stores 0 but logs "-5".
    ''' </summary>
    Public Sub 기사_거리설정_가능여부_저장하기(ByVal I_기사거리설정가능여부 As Integer)

        Dim M_driverdistance As String

        ' Str puts a leading space before non-negative numbers, so Str(150) is " 150", and Trim
        ' turns it into "150".
        M_driverdistance = Str(I_기사거리설정가능여부).Trim

        GlobalState.TC_SQL_D = "DB_INI_2025 "
        If I_기사거리설정가능여부 > 0 Then
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사적용거리 = " & I_기사거리설정가능여부 & ""
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & " , 기사적용거리 = 0  "
        End If

        Dim wheresql As String

        wheresql = ""

        If GetActiveCheck.Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(ReportBuilder.ItemName, "'", "''") & "')"
                wheresql = " 대리점ID = '" & ReportBuilder.ItemName & "'" & I_기사거리설정가능여부
            Else
                GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
                wheresql = " 대리점ID = '" & GlobalState.DatabaseName & "'" & I_기사거리설정가능여부
            End If
        Else
            GlobalState.TC_SQL_D = GlobalState.TC_SQL_D & "  where ( 대리점ID = '" & Replace(GlobalState.DatabaseName, "'", "''") & "')"
        End If

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.TC_SQL_D) <> -1 Then

        Else
            MsgBox("저장에 실패했습니다.", vbCritical)
            Exit Sub
        End If

        Dim S_Cmd As String

        S_Cmd = "0_0대리점관리자용_기사 거리설정 Y/N 저장"

        Dim S_No As String

        S_No = ""

        ' M_driverdistance is logged as the string value and the raw integer as the numeric value.
        Call RecordLoader.InsertLogEntryWithPrefix(S_Cmd, M_driverdistance, "", GlobalState.DatabaseName, I_기사거리설정가능여부, S_No, wheresql)

        Dim S_DateTime As String
        S_DateTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim m_UserID As Long

        m_UserID = GlobalState.TYPE_DB_User

        Dim m_USERID_Str As String = ""
        Dim str_USERID_Str As String = ""

        m_USERID_Str = "대리점ID =  " & m_UserID
        str_USERID_Str = "User ID ( " & m_UserID & " ) " & S_DateTime & ""

        Call MqttService.Write_Log(m_USERID_Str, str_USERID_Str)
    End Sub

    Private Sub HandleUnusedCheck(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CallCatchSetting is first taken from the checkbox. On Yes it is saved and copied into
    ''' GlobalState.S_원터치콜보내기. On No it is reloaded from that global, and the checkboxes are redrawn
    ''' from it.
    ''' </summary>
    Private Sub HandleOneTouchCallChanged(sender As Object, e As EventArgs)

        Dim m_CallNo As Integer

        If CheckBoxTen.Checked = True Then
            CallCatchSetting = 1
        Else
            CallCatchSetting = 0
        End If

        If MsgBox("기사에 원터치콜 잡기를 허용하겠습니까?", vbYesNo) = vbYes Then
            Call 기사_원터치콜잡기여부_저장하기(CallCatchSetting)
            GlobalState.S_원터치콜보내기 = CallCatchSetting
            Exit Sub
        Else
            CallCatchSetting = GlobalState.S_원터치콜보내기

            Select Case CallCatchSetting
                ' A stored 1 or 2 shows CheckBoxTen checked. Any other value clears it, and
                ' OneTouchOffOption is cleared in both branches.
                Case 1, 2
                    CheckBoxTen.Checked = True
                    OneTouchOffOption.Checked = False
                Case Else
                    OneTouchOffOption.Checked = False
                    CheckBoxTen.Checked = False
            End Select
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Checking clears OneTouchOffOption and sets CallCatchSetting to 1. Unchecking only sets it to
    ''' 0 and leaves the option untouched.
    ''' </summary>
    Private Sub HandleOneTouchCheckedChanged(sender As Object, e As EventArgs)
        If CheckBoxTen.Checked = True Then
            OneTouchOffOption.Checked = False
            CallCatchSetting = 1
        Else
            CallCatchSetting = 0
        End If
    End Sub
End Class
End Namespace
