' Saves three per-driver settings for the driver in _driverCode: assignment-cancel permission,
' one-click provisional-assignment allowance time and destination-distance display in the driver
' app. Each save builds its SQL in the shared AppGlobals.GlobalState.SqlText, runs it on Server01,
' and stops at once if ExecuteSQL returns -1. After a successful run it writes a log entry through
' RecordLoader and publishes a status message over MQTT carrying the current user id and a
' timestamp. The two event handlers ask the user to confirm, then call a save or put the control
' back. The form also loads an extra withdrawal option and keeps a set of dependent option
' checkboxes consistent with a master checkbox.
Namespace ZENNENO
    Partial Public Class frm_0_0_기사관리_2025_01
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Last one-click time the user confirmed. It is written only in OnOneClickTimeChanged,
        ''' right before that value is saved.
        ''' </summary>
        Private _oneClickTime As Integer

        ''' <summary>
        ''' Any value above zero is written into the SQL as a number; zero or a negative value takes
        ''' a fixed fragment instead. For example, 3 adds "3" to the SQL and sets log_gbn to "3",
        ''' while -1 takes the fixed branch. Unlike the other two saves, no global is updated on
        ''' success.
        ''' </summary>
        Public Sub 기사_기사배정취소허용여부_저장하기(I_기사배정취소허용여부 As Integer)

            Dim log_gbn As String

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(346616)

            If I_기사배정취소허용여부 > 0 Then

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(346658) & CStr(I_기사배정취소허용여부) & StringTable.StringTable.GetResourceString(346692)
                log_gbn = CStr(I_기사배정취소허용여부)

            Else

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(346700)
                log_gbn = StringTable.StringTable.GetResourceString(346738)

            End If

            ' Single quotes in the driver code are doubled so they stay inside the quoted SQL
            ' literal.
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(346744) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(346780)

            ' The log entry and status publish below run only when ExecuteSQL does not return -1.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

            Else
                Exit Sub
            End If

            Dim mod_prg As String = StringTable.StringTable.GetResourceString(346790)
            Dim log_memo As String = StringTable.StringTable.GetResourceString(346814)
            Dim log_cigsa As Long = I_기사배정취소허용여부
            Dim log_result As String = StringTable.StringTable.GetResourceString(346828)

            ' log_cigsa holds the raw argument, so -1 is logged as -1 even though the SQL took the
            ' non-positive branch.
            Call App.Configuration.RecordLoader.InsertLogEntry(mod_prg, log_gbn, log_memo, _driverCode, log_cigsa, log_result)

            I_기사배정취소허용여부 = CInt(log_cigsa)

            Dim 변경시간 As String = ""
            변경시간 = Format(Now, StringTable.StringTable.GetResourceString(346852))

            Dim G_strUSER_ID_STATI As Long = AppGlobals.GlobalState.UserId
            Dim LogData As String = ""
            Dim LogMsg As String = ""

            LogData = StringTable.StringTable.GetResourceString(346894) + CStr(G_strUSER_ID_STATI)
            LogMsg = StringTable.StringTable.GetResourceString(346916) + CStr(G_strUSER_ID_STATI) + StringTable.StringTable.GetResourceString(346936) + 변경시간 + StringTable.StringTable.GetResourceString(346948)

            Mqtt.Bridge.MqttService.PublishStatusLog(LogData, LogMsg)

        End Sub

        ''' <summary>
        ''' The minutes value is embedded directly, since CStr of an Integer yields only digits and
        ''' an optional sign.
        ''' </summary>
        Public Sub 기사_원클릭가배정허용시간_저장하기(I_기사_원클릭_가배정허용시간 As Integer)

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(346960)

            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(347002) & CStr(I_기사_원클릭_가배정허용시간) & StringTable.StringTable.GetResourceString(347042)

            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(347050) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(347086)

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                ' The global is changed only after the write succeeds. A failed save leaves the
                ' previous value, which the "No" path of OnOneClickTimeChanged restores into the
                ' textbox.
                AppGlobals.GlobalState.OneClickAllowTime = I_기사_원클릭_가배정허용시간
            Else
                Exit Sub
            End If

            Dim mod_prg As String = StringTable.StringTable.GetResourceString(347096)
            Dim log_gbn As String = CStr(I_기사_원클릭_가배정허용시간)
            Dim log_memo As String = StringTable.StringTable.GetResourceString(347120)
            Dim log_cigsa As Long = I_기사_원클릭_가배정허용시간
            Dim log_result As String = StringTable.StringTable.GetResourceString(347134)

            Call App.Configuration.RecordLoader.InsertLogEntry(mod_prg, log_gbn, log_memo, _driverCode, log_cigsa, log_result)

            I_기사_원클릭_가배정허용시간 = CInt(log_cigsa)

            Dim 변경시간 As String = ""
            변경시간 = Format(Now, StringTable.StringTable.GetResourceString(347154))

            Dim G_strUSER_ID_STATI As Long = AppGlobals.GlobalState.UserId
            Dim LogData As String = ""
            Dim LogMsg As String = ""

            LogData = StringTable.StringTable.GetResourceString(347196) + CStr(G_strUSER_ID_STATI)
            LogMsg = StringTable.StringTable.GetResourceString(347218) + CStr(G_strUSER_ID_STATI) + StringTable.StringTable.GetResourceString(347244) + 변경시간 + StringTable.StringTable.GetResourceString(347272)

            Mqtt.Bridge.MqttService.PublishStatusLog(LogData, LogMsg)
        End Sub


        ''' <summary>
        ''' On "Yes", the price input is parsed without thousands separators and saved. On "No", the
        ''' textbox is overwritten with the last stored global, which discards the edit.
        ''' </summary>
        Private Sub OnOneClickTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

            If MsgBox(StringTable.StringTable.GetResourceString(347284), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' The global is updated by the save once stored so that a later "No" at the prompt
                ' restores this value, not the older one.
                _oneClickTime = CInt(GetPriceInput().TextNoComma)

                ' CInt throws on text that is not numeric or that exceeds the Integer range, and
                ' nothing here catches it.
                Call 기사_원클릭가배정허용시간_저장하기(_oneClickTime)

            Else

                CType(GetPriceInput(), TextBox).Text = CStr(AppGlobals.GlobalState.OneClickAllowTime)

            End If

        End Sub

        ''' <summary>
        ''' Asks ReportBuilder for task 3 of the current driver. The account string starts empty and
        ''' xTitle starts at 0, and the result is judged only by what the account string holds after
        ''' the call.
        ''' </summary>
        Public Sub 기사_추가_출금_옵션읽어오기()

            Dim xTitle As Long
            Dim 조회된_계좌번호 As String = ""
            Dim i_업무 As Integer = 3
            xTitle = 0

            Call App.DataAccess.ReportBuilder.BuildReportText(DriverCode, i_업무, 조회된_계좌번호, xTitle)

            ' Text made only of spaces counts as empty because of Trim. In that case the note box
            ' is cleared and WithdrawalFee is left unchanged.
            If 조회된_계좌번호.Trim.Length > 0 Then
                GetNoteTextBox().Text = 조회된_계좌번호
                WithdrawalFee = xTitle
                ' The button caption combines a fixed label with xTitle in the resource format.
                ' For example, an xTitle of 500 appears in the caption in that format.
                GetDeleteButton().Text = StringTable.StringTable.GetResourceString(347454) & Format(xTitle, StringTable.StringTable.GetResourceString(347476))
            Else
                GetNoteTextBox().Text = ""
                GetDeleteButton().Text = StringTable.StringTable.GetResourceString(347502)
            End If

        End Sub

        ''' <summary>
        ''' Checking the master checkbox (GetCheckBox01) with an empty memo is refused. Every
        ''' dependent checkbox is unchecked and hidden, an error is shown, and focus moves to the
        ''' memo. The master checkbox is hidden while the message is up and shown again, unchecked,
        ''' afterward.
        ''' </summary>
        Private Sub OnOptionCheckMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

            If GetMemoTextBox().Text = "" And GetCheckBox01().Checked = True Then
                GetCheckBox01().Checked = False
                GetCheckBox02().Visible = False : GetCheckBox02().Checked = False
                GetCheckBox03().Visible = False : GetCheckBox03().Checked = False
                GetAvailableCheckBox().Visible = False : GetAvailableCheckBox().Checked = False
                LicenseCheckBox().Visible = False : LicenseCheckBox().Checked = False
                InsuredCheckBox().Visible = False : InsuredCheckBox().Checked = False
                GetCheckBox01().Visible = False

                MsgBox(StringTable.StringTable.GetResourceString(347516), MsgBoxStyle.Critical)

                GetCheckBox01().Visible = True
                GetCheckBox01().Checked = False
                GetMemoTextBox().Focus()
            Else

                ' BlockedFlag mirrors the master checkbox as 1 or 0, and the second block below
                ' sets the controls from that flag.
                If GetCheckBox01().Checked = True Then
                    BlockedFlag = 1
                Else
                    BlockedFlag = 0
                End If

                ' When checked, checkboxes 02 and 03 are shown and checked, the availability box
                ' is shown unchecked, and the license and insured boxes are shown with their
                ' checked state left as it was. When unchecked, 02 and 03 are cleared and the
                ' license and insured boxes are hidden.
                If GetCheckBox01().Checked = True Then

                    GetCheckBox02().Visible = True
                    GetCheckBox02().Checked = True
                    GetCheckBox03().Visible = True
                    GetCheckBox03().Checked = True
                    GetAvailableCheckBox().Visible = True
                    GetAvailableCheckBox().Checked = False

                    InsuredCheckBox().Visible = True
                    LicenseCheckBox().Visible = True

                Else
                    GetCheckBox02().Visible = True
                    GetCheckBox02().Checked = False
                    GetCheckBox03().Visible = True
                    GetCheckBox03().Checked = False
                    GetAvailableCheckBox().Visible = True
                    GetAvailableCheckBox().Checked = False

                    LicenseCheckBox().Visible = False
                    InsuredCheckBox().Visible = False

                End If

                ' Because this block reads BlockedFlag instead of the checkbox, the final state of
                ' all boxes, including the master, always matches the stored flag.
                If BlockedFlag = 1 Then

                    GetCheckBox01().Checked = True
                    GetCheckBox02().Visible = True
                    GetCheckBox02().Checked = True
                    GetCheckBox03().Visible = True
                    GetCheckBox03().Checked = True
                    GetAvailableCheckBox().Visible = True
                    GetAvailableCheckBox().Checked = False

                    LicenseCheckBox().Visible = True
                    InsuredCheckBox().Visible = True

                Else

                    GetCheckBox01().Checked = False
                    GetCheckBox02().Visible = True
                    GetCheckBox02().Checked = False
                    GetCheckBox03().Visible = True
                    GetCheckBox03().Checked = False
                    GetAvailableCheckBox().Visible = True
                    GetAvailableCheckBox().Checked = False

                    LicenseCheckBox().Visible = False
                    InsuredCheckBox().Visible = False

                End If

            End If

        End Sub

        ''' <summary>
        ''' The handler reads Checked after the click has toggled it, so the branch shows the state
        ''' the user is asking for. "Yes" saves 1 or 0. "No" returns the checkbox to its prior state
        ''' and sets the global directly, without writing to the database.
        ''' </summary>
        Private Sub OnDistanceToggleClick(ByVal sender As Object, ByVal e As System.EventArgs)

            If GetDestinationDistanceCheckBox().Checked = True Then

                If MsgBox(StringTable.StringTable.GetResourceString(347552), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    GetDestinationDistanceCheckBox().Checked = True

                    Call 기사_기사앱_목적지거리표시(1)

                Else

                    GetDestinationDistanceCheckBox().Checked = False
                    AppGlobals.GlobalState.DestinationDistanceMode = 0

                End If

            Else

                If MsgBox(StringTable.StringTable.GetResourceString(347656), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    GetDestinationDistanceCheckBox().Checked = False

                    Call 기사_기사앱_목적지거리표시(0)

                Else

                    GetDestinationDistanceCheckBox().Checked = True
                    AppGlobals.GlobalState.DestinationDistanceMode = 1

                End If

            End If

        End Sub


        ''' <summary>
        ''' The only test is for 1, so any other value, such as 2, takes the "off" branch and sets
        ''' DestinationDistanceMode to 0. The raw 2 is still what gets logged.
        ''' </summary>
        Public Sub 기사_기사앱_목적지거리표시(I_배달기사_목적지거리표시 As Integer)

            Dim log_gbn As String

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(347784)

            If I_배달기사_목적지거리표시 = 1 Then

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(347826)
                log_gbn = StringTable.StringTable.GetResourceString(347862)

            Else

                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(347868)
                log_gbn = StringTable.StringTable.GetResourceString(347902)

            End If

            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(347908) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(347944)

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                ' The global is set only when ExecuteSQL does not return -1. On failure, the
                ' checkbox that OnDistanceToggleClick has already set is left out of step with the
                ' global.
                AppGlobals.GlobalState.DestinationDistanceMode = If(I_배달기사_목적지거리표시 = 1, 1, 0)
            Else
                Exit Sub
            End If

            Dim mod_prg As String = StringTable.StringTable.GetResourceString(347954)
            Dim log_memo As String = StringTable.StringTable.GetResourceString(347974)
            Dim log_cigsa As Long = I_배달기사_목적지거리표시
            Dim log_result As String = StringTable.StringTable.GetResourceString(347988)

            Call App.Configuration.RecordLoader.InsertLogEntry(mod_prg, log_gbn, log_memo, _driverCode, log_cigsa, log_result)

            I_배달기사_목적지거리표시 = CInt(log_cigsa)

            Dim 변경시간 As String = ""
            변경시간 = Format(Now, StringTable.StringTable.GetResourceString(348014))

            Dim G_strUSER_ID_STATI As Long = AppGlobals.GlobalState.UserId
            Dim LogData As String = ""
            Dim LogMsg As String = ""

            LogData = StringTable.StringTable.GetResourceString(348056) + CStr(G_strUSER_ID_STATI)
            LogMsg = StringTable.StringTable.GetResourceString(348078) + CStr(G_strUSER_ID_STATI) + StringTable.StringTable.GetResourceString(348098) + 변경시간 + StringTable.StringTable.GetResourceString(348110)

            ' The MQTT publish runs last, so a status message goes out only after both the
            ' database write and the log insert have returned.
            Mqtt.Bridge.MqttService.PublishStatusLog(LogData, LogMsg)


        End Sub

    End Class

End Namespace
