' Driver call-order option checkboxes on the agency manager form, and the routines that store each
' option on t_member. A click handler asks for Yes/No confirmation, sets the matching GlobalState
' flag (1 on, 0 off) and, on Yes, calls a save routine. Each save routine builds its UPDATE in the
' shared GlobalState.sqlQuery, overwriting what it held, and runs it on ServerRegistry.Server01.
' If the update succeeds, it writes a log entry, and the one-touch and remaining-time routines
' then notify drivers.
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any positive argument is written as its own text, so 1 stores '1' and logs "1". Zero or a
    ''' negative value stores NULL and logs "빈칸". The click handler only ever passes 1 or 0.
    ''' </summary>
    Public Sub 기사_원터치콜잡기여부_저장하기(I_배달기사_원터치콜잡기 As Integer)
        GlobalState.sqlQuery = "UPDATE t_member SET "
        Dim strQuery, Str_SubId As String
        If I_배달기사_원터치콜잡기 > 0 Then
            GlobalState.sqlQuery = GlobalState.sqlQuery & "ONE_TOUCH_SELECT_ORDER = '" + CStr(I_배달기사_원터치콜잡기) + "'"
            Str_SubId = CStr(I_배달기사_원터치콜잡기)
        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery & "ONE_TOUCH_SELECT_ORDER = null " '빈문자열이아니라 빈칸
            Str_SubId = "빈칸"
        End If

        strQuery = ""
        ' When the active checkbox is ticked, every member under a DC_CODE is updated. That code
        ' is ReportBuilder.ItemName when FailedCount is exactly 1, otherwise
        ' GlobalState.DatabaseName. Unticked, only the member whose MT_ID equals DatabaseName
        ' changes, and strQuery stays empty for the log.
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE DC_CODE  = '" & SqlText(ReportBuilder.ItemName) & "'"
                ' strQuery is only passed to the log as detail text and is never executed, so it
                ' uses the raw values without SqlText.
                strQuery = "WHERE DC_CODE  = '" & ReportBuilder.ItemName & "' and MT_Level = '" & CStr(I_배달기사_원터치콜잡기)
            Else
                GlobalState.sqlQuery = GlobalState.sqlQuery & "WHERE DC_CODE  = '" & SqlText(GlobalState.DatabaseName) & "'"
                strQuery = "WHERE DC_CODE  = '" & GlobalState.DatabaseName & "' and MT_Level = '" & CStr(I_배달기사_원터치콜잡기)
            End If
        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery & "WHERE MT_ID = '" & SqlText(GlobalState.DatabaseName) & "'"
        End If

        ' The log entry and the push below run only when ExecuteSQL does not return -1.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.sqlQuery) <> -1 Then

        Else
            ' The caller has already set GlobalState.oneTouchCall and the checkbox before this
            ' call, so both keep the new value even when the database write fails here.
            Exit Sub
        End If

        ' The fifth argument is 0 here, while the remaining-time routine passes the option value
        ' in that position.
        RecordLoader.InsertLogEntryWithPrefix("FLMsg{{STATUS_MODIFY}}", Str_SubId, "FLMsg{{UPDATE_MEMBER_CONFIG}}", GlobalState.DatabaseName, 0, ChrW(2), strQuery)

        기사_원터치콜잡기사용여부_PUSH(I_배달기사_원터치콜잡기)

    End Sub

    Private Sub Lb_배달중_경고_음성메시지_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub HandleLoad(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Checked already holds the state the user asked for. On Yes the box and flag keep that state
    ''' and the choice is saved. On No both are set back to the previous state and the database is
    ''' not touched.
    ''' </summary>
    Private Sub Ck_원터치콜잡기_Click(sender As Object, e As EventArgs)
        If CheckBoxEight().Checked = True Then
            If MsgBox("원터치콜잡기 기능을 ON 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxEight().Checked = True
                GlobalState.oneTouchCall = 1
                기사_원터치콜잡기여부_저장하기(1)
            Else
                CheckBoxEight().Checked = False
                GlobalState.oneTouchCall = 0
            End If
        Else
            If MsgBox("원터치콜잡기 기능을 OFF 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxEight().Checked = False
                GlobalState.oneTouchCall = 0
                기사_원터치콜잡기여부_저장하기(0)
            Else
                CheckBoxEight().Checked = True
                GlobalState.oneTouchCall = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' BEFORE_CHARGE is stored as the text "1, " or "0, ", comma and space included. Any argument
    ''' other than 1 counts as off.
    ''' </summary>
    Public Sub 기사_상점충전여부_저장하기(I_배달기사_상점충전여부 As Integer)
        GlobalState.sqlQuery = "UPDATE t_member SET "
        Dim strQuery, Str_SubId As String
        If I_배달기사_상점충전여부 = 1 Then
            GlobalState.sqlQuery = GlobalState.sqlQuery & "BEFORE_CHARGE = '1, '"
            Str_SubId = "1, "
        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery & "BEFORE_CHARGE = '0, '"
            Str_SubId = "0, "
        End If

        strQuery = ""
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE DC_CODE  = '" & SqlText(ReportBuilder.ItemName) & "'"
                strQuery = "WHERE DC_CODE  = '" & ReportBuilder.ItemName & "' and MT_Level = '" & CStr(I_배달기사_상점충전여부)
            Else
                GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE DC_CODE  = '" & SqlText(GlobalState.DatabaseName) & "'"
                strQuery = "WHERE DC_CODE  = '" & GlobalState.DatabaseName & "' and MT_Level = '" & CStr(I_배달기사_상점충전여부)
            End If
        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE MT_ID = '" & SqlText(GlobalState.DatabaseName) & "'"
        End If
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.sqlQuery) <> -1 Then

        Else
            ' Unlike the one-touch routine, this one sends no push after the log entry.
            Exit Sub
        End If

        RecordLoader.InsertLogEntryWithPrefix("FLMsg{{STATUS_MODIFY}}", Str_SubId, "FLMsg{{UPDATE_MEMBER_CONFIG}}", GlobalState.DatabaseName, 0, ChrW(2), strQuery)

    End Sub

    Private Sub HandleShown(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Besides the flag, both branches set _hasPromotion and _sortColumnName so they follow the
    ''' box: True and "01" when on, False and "" when off, including when a refused change is
    ''' reverted.
    ''' </summary>
    Private Sub HandleRemainingTimeOrderClick(sender As Object, e As EventArgs)
        If CheckBoxSeven().Checked = True Then
            If MsgBox("콜 남은시간 순서로만 보기 기능을 ON 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxSeven().Checked = True
                GlobalState.remainingTimeSort = 1
                기사_콜_남은시간순서로만보기(1)
                _hasPromotion = True
                _sortColumnName = "01"
            Else
                CheckBoxSeven().Checked = False
                GlobalState.remainingTimeSort = 0
                _hasPromotion = False
                _sortColumnName = ""
            End If
        Else
            If MsgBox("콜 남은시간 순서로만 보기 기능을 OFF 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxSeven().Checked = False
                GlobalState.remainingTimeSort = 0
                기사_콜_남은시간순서로만보기(0)
                _hasPromotion = False
                _sortColumnName = ""
            Else
                CheckBoxSeven().Checked = True
                GlobalState.remainingTimeSort = 1
                _hasPromotion = True
                _sortColumnName = "01"
            End If
        End If
    End Sub

    ''' <summary>
    ''' TIME_CONTROL becomes '1' only for argument 1; any other value stores '0'.
    ''' </summary>
    Public Sub 기사_콜_남은시간순서로만보기(I_배달기사_콜_남은시간순서로만보기 As Integer)
        GlobalState.sqlQuery = "UPDATE t_member SET "
        Dim strQuery As String
        Dim statusstr As String
        If I_배달기사_콜_남은시간순서로만보기 = 1 Then
            GlobalState.sqlQuery = GlobalState.sqlQuery & "TIME_CONTROL = '1'"
            statusstr = "1"

        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery & "TIME_CONTROL = '0'"
            statusstr = "0"

        End If

        strQuery = ""
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE DC_CODE  = '" & SqlText(ReportBuilder.ItemName) & "'"
                strQuery = "WHERE DC_CODE  = '" & ReportBuilder.ItemName & "' and MT_Level = '" & CStr(I_배달기사_콜_남은시간순서로만보기)
            Else
                GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE DC_CODE  = '" & SqlText(GlobalState.DatabaseName) & "'"
                strQuery = "WHERE DC_CODE  = '" & GlobalState.DatabaseName & "' and MT_Level = '" & CStr(I_배달기사_콜_남은시간순서로만보기)
            End If
        Else
            GlobalState.sqlQuery = GlobalState.sqlQuery + "WHERE MT_ID = '" & SqlText(GlobalState.DatabaseName) & "'"
        End If
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.sqlQuery) <> -1 Then

        Else
            Exit Sub
        End If

        ' Passes the option value (0 or 1) as the fifth argument, where the other save routines
        ' pass 0.
        RecordLoader.InsertLogEntryWithPrefix("FLMsg{{STATUS_MODIFY}}", statusstr, "FLMsg{{UPDATE_MEMBER_CONFIG}}", GlobalState.DatabaseName, I_배달기사_콜_남은시간순서로만보기, ChrW(2), strQuery)

        Dim iend As Long
        Dim timeststr As String
        ' 24-hour, 14-digit timestamp with no separators, sent in the payload.
        timeststr = Format(Now, "yyyyMMddHHmmss")
        iend = GlobalState.userCallIndex

        Dim Sendto As String
        Dim sendData As String
        Sendto = ""
        sendData = ""
        ' The topic is GlobalState.userCallIndex as plain text. For index 37 the topic is "37" and
        ' the payload is "FLMsg{{UPDATE_MEMBER_CONFIG}}37", Chr(2), the timestamp, then a final
        ' Chr(2).
        Sendto = "" + CStr(iend)
        sendData = "FLMsg{{UPDATE_MEMBER_CONFIG}}" & iend & Chr(2) & timeststr & Chr(2)

        Call MqttService.PublishAsync(Sendto, sendData)

    End Sub

    Private Sub Ck_콜_거리순서로만보기_Paint(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same confirm-then-save pattern for the past-order option, using GetInactiveCheckBox and
    ''' GlobalState.pastCallsFirst. Only a Yes answer calls 기사_콜과거순서로만보기.
    ''' </summary>
    Private Sub HandlePastOrderClick(sender As Object, e As EventArgs)
        If GetInactiveCheckBox().Checked = True Then
            If MsgBox("콜 과거순서로만 보기 기능을 ON 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetInactiveCheckBox().Checked = True
                GlobalState.pastCallsFirst = 1
                기사_콜과거순서로만보기(1)
            Else
                GetInactiveCheckBox().Checked = False
                GlobalState.pastCallsFirst = 0
            End If
        Else
            If MsgBox("콜 과거순서로만 보기 기능을 OFF 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GetInactiveCheckBox().Checked = False
                GlobalState.pastCallsFirst = 0
                기사_콜과거순서로만보기(0)
            Else
                GetInactiveCheckBox().Checked = True
                GlobalState.pastCallsFirst = 1
            End If
        End If
    End Sub

End Class
End Namespace
