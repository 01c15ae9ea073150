' Applies two driver-wide settings from checkbox handlers on this form: a per-call deduction
' summing mode, and hiding customer detail addresses. Each handler asks for confirmation with
' MsgBox and keeps GlobalState and the remembered previous value in step. When the user accepts,
' it calls a setter. Each setter builds an UPDATE on DRIVERS in GlobalState.SqlText, scoped by
' GetActiveCheck and ReportBuilder.FailedCount, and runs it. It then writes a log entry, reads
' back a log number, waits for the MQTT connection and publishes a DRIVER_LOG delete tied to that
' number.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.DataAccess
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the given mode number as-is into 기사콜당차감금액합산보기, so callers decide the value, such as
    ''' 12, 0 or a kept earlier mode.
    ''' </summary>
    Public Sub 기사콜당차감금액합산보기설정(ByVal I_기사콜당차감금액합산보기 As Integer)
        Dim sqlConnection1 As SqlConnection = New SqlConnection
        Dim reader As SqlDataReader = Nothing
        Dim SqlStr, topic, deleteSql As String
        Dim lastNum As String = ""
        Dim strFlag As String
        ' Timestamp captured once at entry and placed in the MQTT topic, so it reflects when the
        ' setting started, not when the message is sent.
        Dim CT As String = Format(Now, StringTable.StringTable.GetResourceString(794642))
        ' Execution continues past any statement that raises, so the log, lookup and MQTT steps
        ' still run after an earlier step fails.
        On Error Resume Next

        GlobalState.SqlText = "UPDATE DRIVERS SET "
        GlobalState.SqlText = GlobalState.SqlText & "기사콜당차감금액합산보기 = " & I_기사콜당차감금액합산보기 & " "

        ' The log records the number as text, for example "12".
        strFlag = I_기사콜당차감금액합산보기

        SqlStr = ""

        ' Only when GetActiveCheck is checked can SqlStr get text for the log. Otherwise it stays
        ' empty.
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                ' In this branch the statement also sets 사업자 to ReportBuilder.ItemName, with
                ' quotes doubled, instead of adding a drcode condition.
                GlobalState.SqlText = GlobalState.SqlText & ", 사업자 = '" & Replace(ReportBuilder.ItemName, "'", "''") & "' "
                SqlStr = StringTable.StringTable.GetResourceString(794984) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(794996) & CStr(I_기사콜당차감금액합산보기)
            Else
                GlobalState.SqlText = GlobalState.SqlText & "where drcode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
                SqlStr = StringTable.StringTable.GetResourceString(795080) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(795100) & CStr(I_기사콜당차감금액합산보기)
            End If
        Else
            GlobalState.SqlText = GlobalState.SqlText & "where drcode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
        End If

        ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText)

        Dim i As Integer

        RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(795184), strFlag, StringTable.StringTable.GetResourceString(795212), GlobalState.DatabaseName, 0, StringTable.StringTable.GetResourceString(795242), SqlStr)

        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(795264) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(795352)
        ' The single value read here becomes the LOGNUM used in the delete statement and the topic
        ' below.
        lastNum = ServerRegistry.Database.GetOneValue(GlobalState.SqlText)

        ' Checks the connection up to six times with a one-second pause between checks, so the
        ' wait is about six seconds at most. The message below is sent whether or not a connection
        ' was seen.
        For i = 0 To 5
            If MqttService.IsConnected() = True Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)
        Next
        deleteSql = "DELETE FROM DRIVER_LOG WHERE LOGNUM = " & lastNum
        topic = "F-D-" & lastNum & StringTable.StringTable.GetResourceString(795404) & CT & ""
        MqttService.SendControlMessage(deleteSql, topic)

    End Sub

    Private Sub OnPlaceholderClick8(ByVal e As Object, ByVal g As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Checking CheckBoxTwo forces mode 12 and unchecks CheckBoxThree, so at most one of the two
    ''' stays on. If only CheckBoxThree is on, the current GlobalState.CallDeductMode is written
    ''' unchanged.
    ''' </summary>
    Private Sub OnCallModeCheckedChanged(ByVal e As Object, ByVal g As System.EventArgs)
        If CheckBoxTwo().Checked = True Then
            GlobalState.CallDeductMode = 12
            CheckBoxThree().Checked = False
        End If

        If CheckBoxThree().Checked = True Or CheckBoxTwo().Checked = True Then
            If MsgBox("설정하시겠습니까?", vbYesNo) = vbYes Then
                기사콜당차감금액합산보기설정(GlobalState.CallDeductMode)
                _lastDeductMode = GlobalState.CallDeductMode
            Else
                ' Declining restores the mode from _lastDeductMode, but leaves the checkboxes as
                ' the user set them.
                GlobalState.CallDeductMode = _lastDeductMode
            End If
        Else
            If MsgBox("설정을 해제하시겠습니까?", vbYesNo) = vbYes Then
                ' When clearing, modes 1 and 11 are kept and written back as they are. Any other
                ' previous mode, for example 12, becomes 0.
                If _lastDeductMode = 1 Or _lastDeductMode = 11 Then
                Else
                    GlobalState.CallDeductMode = 0
                End If
                기사콜당차감금액합산보기설정(GlobalState.CallDeductMode)
                _lastDeductMode = GlobalState.CallDeductMode
            Else
                GlobalState.CallDeductMode = _lastDeductMode
            End If
        End If
    End Sub

    Private Sub OnUnusedEvent(ByVal e As Object, ByVal g As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Declining either prompt puts CheckBoxOne and hideBalloons back to their state before the
    ''' click. Accepting passes the matching 1 or 0 to the setter.
    ''' </summary>
    Private Sub OnDetailAddressCheckedChanged(ByVal e As Object, ByVal g As System.EventArgs)

        If CheckBoxOne().Checked = True Then
            If MsgBox("기사 배차화면의 고객 상세주소 숨기기 ON ?", vbYesNo) = vbYes Then
                CheckBoxOne().Checked = True
                GlobalState.hideBalloons = 1
                기사_상세주소_볼이지않기설정(1)
            Else
                GlobalState.hideBalloons = 0
                CheckBoxOne().Checked = False
            End If

        Else
            If MsgBox("기사 배차화면의 고객 상세주소 숨기기 OFF ?", vbYesNo) = vbYes Then
                CheckBoxOne().Checked = False
                GlobalState.hideBalloons = 0
                기사_상세주소_볼이지않기설정(0)
            Else
                CheckBoxOne().Checked = True
                GlobalState.hideBalloons = 1
            End If
        End If
    End Sub

    Public Sub 기사_상세주소_볼이지않기설정(ByVal I_배달기사_상세주소보이지않기 As Integer)
        Dim sqlConnection1 As SqlConnection = New SqlConnection
        Dim reader As SqlDataReader = Nothing
        Dim SqlStr, topic, deleteSql As String
        Dim lastNum As String = ""
        Dim strFlag As String
        Dim CT As String = Format(Now, StringTable.StringTable.GetResourceString(795858))
        On Error Resume Next

        GlobalState.SqlText = "UPDATE DRIVERS SET "
        ' Only 1 stores the marker text. Any other number clears the column to an empty string,
        ' and strFlag mirrors whichever text is stored for the log entry.
        If I_배달기사_상세주소보이지않기 = 1 Then
            GlobalState.SqlText = GlobalState.SqlText & "배600고객상세주소14 = '볼이지않기' "
            strFlag = "볼이지않기"
        Else
            GlobalState.SqlText = GlobalState.SqlText & "배600고객상세주소14 = '' "
            strFlag = ""
        End If

        SqlStr = ""

        ' This repeats the branching of the deduction setting, and the second branch likewise
        ' restricts by drcode.
        If GetActiveCheck().Checked = True Then
            If ReportBuilder.FailedCount = 1 Then
                GlobalState.SqlText = GlobalState.SqlText & ", 사업자 = '" & Replace(ReportBuilder.ItemName, "'", "''") & "' "
                SqlStr = StringTable.StringTable.GetResourceString(796240) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(796252) & CStr(I_배달기사_상세주소보이지않기)
            Else
                GlobalState.SqlText = GlobalState.SqlText & "where drcode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
                SqlStr = StringTable.StringTable.GetResourceString(796330) & ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(796350) & CStr(I_배달기사_상세주소보이지않기)
            End If
        Else
            GlobalState.SqlText = GlobalState.SqlText & "where drcode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' "
        End If

        ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText)

        Dim i As Integer

        RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(796428), strFlag, StringTable.StringTable.GetResourceString(796454), GlobalState.DatabaseName, 0, StringTable.StringTable.GetResourceString(796478), SqlStr)

        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(796500) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(796588)
        lastNum = ServerRegistry.Database.GetOneValue(GlobalState.SqlText)
        ' Same bounded wait as the deduction setter: six checks, one second apart. The send
        ' follows regardless.
        For i = 0 To 5
            If MqttService.IsConnected() = True Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)
        Next
        deleteSql = "DELETE FROM DRIVER_LOG WHERE LOGNUM = " & lastNum
        ' The topic combines the prefix "F-D-", the log number, a resource fragment and the start
        ' timestamp CT.
        topic = "F-D-" & lastNum & StringTable.StringTable.GetResourceString(796640) & CT & ""
        MqttService.SendControlMessage(deleteSql, topic)

    End Sub

End Class
End Namespace
