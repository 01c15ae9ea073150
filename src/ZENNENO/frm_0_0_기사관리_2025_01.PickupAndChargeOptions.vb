' Handles the driver grid on this form: deleting or bulk-updating the selected rows, saving
' per-driver flags, and selecting or clearing every row. Each save builds its SQL in the shared
' AppGlobals.GlobalState.S_SQL string from StringTable fragments and runs it through
' Server01.ExecuteSQL. The flag saves also log the change through InsertLogEntry, and the pickup
' and wifi saves publish an MQTT message whose topic ends in N_기사번호. HasSelectedRow and
' AllSelected hold the selection state. The selection methods disable the detail panel, edit
' button, info panel and thumbnail while rows are checked, and the account combo box follows
' B_기사명수정금지.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows
Imports CefSharp
Imports CefSharp.WinForms
Imports MqttLib


Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ''' <summary>
    ''' Deletes every selected grid row after one confirmation, then reloads the grid with
    ''' 기사_기본자료읽기.
    ''' </summary>
    Private Sub 기사_삭제ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Goes on only while the account name combo box has focus; with focus anywhere else,
        ' nothing happens.
        If GetAccountNameComboBox().Focused = True Then
        Else
            Exit Sub
        End If


        ' IsUpdating is true for the whole delete loop, so a call made while it runs returns at
        ' once.
        If IsUpdating = True Then
            Exit Sub
        End If


        ''선택된 상태가 있음 
        If ResultsGrid.SelectedRows.Count > 0 And HasSelectedRow = True Then

            ' One prompt covers the whole selection. Answering No skips the deletes, but the grid
            ' is still reloaded and IsUpdating cleared.
            Dim mbs = MsgBox(StringTable.StringTable.GetResourceString(337238), vbYesNo)

            If mbs = MsgBoxResult.Yes Then
                IsUpdating = True

                ' From here on, a runtime error in any statement is skipped and execution goes on
                ' with the next statement.
                On Error Resume Next
                Dim i1 As Integer = 0
                Dim i2 As Integer = 0
                Dim i3 As Integer = 0
                ' The row count is read once, before any statement runs.
                i3 = ResultsGrid.RowCount
                For i1 = 0 To i3 - 1
                    If ResultsGrid.Rows(i1).Selected = True Then

                        ' Val reads the leading number of the id cell text, so "123" gives 123 and
                        ' text with no leading digits gives 0.
                        DriverId = Val(ResultsGrid.Rows(i1).Cells(StringTable.StringTable.GetResourceString(337292)).Value.ToString)

                        Dim I_리턴 As Integer = 0
                        AppGlobals.GlobalState.S_SQL = ""
                        ' Single quotes in the combo box text are doubled before it is placed
                        ' inside the quoted SQL literal, so O'Neil becomes O''Neil.
                        AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(337302) & Replace(GetAccountNameComboBox().Text, "'", "''") & StringTable.StringTable.GetResourceString(337358)

                        ' The row's DriverId is appended unquoted as the last part of the
                        ' statement.
                        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL &
                            StringTable.StringTable.GetResourceString(337368) & DriverId
                        ' Only a return value of -1 counts as failure. Any other count, including
                        ' 0, passes silently.
                        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL) <> -1 Then
                        Else
                            MsgBox(StringTable.StringTable.GetResourceString(337398), vbCritical)
                        End If
                    End If
                Next i1
            End If

            기사_기본자료읽기()
        End If

        ' Reached on every path past the two early exits, including when no row was selected.
        IsUpdating = False
    End Sub

    ''' <summary>
    ''' Runs after the check box has already changed. The user confirms the new state. On No, the
    ''' box and I_배달픽업강제여부 are put back to the previous state and nothing is saved or pushed.
    ''' </summary>
    Private Sub OnForcedPickupToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If D_기사픽업강제여부.Checked = True Then

            If MsgBox(StringTable.StringTable.GetResourceString(337438), vbYesNo) = vbYes Then

                D_기사픽업강제여부.Checked = True
                ' The global flag mirrors the box: 1 when checked, 0 when not.
                AppGlobals.GlobalState.I_배달픽업강제여부 = 1

                기사_픽업강제여부_저장하기(1)
            Else

                D_기사픽업강제여부.Checked = False
                AppGlobals.GlobalState.I_배달픽업강제여부 = 0
            End If
        Else
            If MsgBox(StringTable.StringTable.GetResourceString(337554), vbYesNo) = vbYes Then

                D_기사픽업강제여부.Checked = False
                AppGlobals.GlobalState.I_배달픽업강제여부 = 0

                기사_픽업강제여부_저장하기(0)

            Else
                D_기사픽업강제여부.Checked = True
                AppGlobals.GlobalState.I_배달픽업강제여부 = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the statement from a head fragment, one of two middle fragments and a tail carrying
    ''' the quote-escaped _driverCode. It then executes the statement, logs the change and pushes
    ''' the new setting to the driver over MQTT.
    ''' </summary>
    Public Sub 기사_픽업강제여부_저장하기(ByVal I_배달기사_픽업강제여부 As Integer)

        AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(337686)

        Dim S_변경내용 As String

        ' Only 1 picks the first fragment. Any other value, such as 2 or -1, is saved and logged
        ' the same way as 0.
        If I_배달기사_픽업강제여부 = 1 Then
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(337728)
            S_변경내용 = StringTable.StringTable.GetResourceString(337764)
        Else
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(337770)
            S_변경내용 = StringTable.StringTable.GetResourceString(337804)
        End If

        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(337810) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(337846)

        DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL)

        ' S_변경내용 was chosen in the same branch as the SQL fragment, so the log text always matches
        ' the value written. The numeric argument is fixed at 0 here.
        App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(337856), S_변경내용, StringTable.StringTable.GetResourceString(337876), _driverCode, 0, StringTable.StringTable.GetResourceString(337890))

        기사_픽업강제여부_PUSH(I_배달기사_픽업강제여부)
    End Sub

    ''' <summary>
    ''' Waits briefly for the MQTT connection, then publishes the setting on a topic built from the
    ''' global driver number.
    ''' </summary>
    Public Sub 기사_픽업강제여부_PUSH(ByVal I_설정 As Integer)

        Dim mySqlConn As SqlConnection
        Dim mySqlReader As SqlDataReader = Nothing
        mySqlConn = New SqlConnection

        ' Errors here are skipped, so a failed publish does not reach the caller.
        On Error Resume Next

        Dim S_메시지 As String
        Dim S_토픽 As String
        ' The driver number comes from the global N_기사번호, not from _driverCode used in the SQL.
        Dim S_기사번호 As String = CStr(AppGlobals.GlobalState.N_기사번호)
        Dim S_시간 As String
        Dim i1 As Integer = 0

        ' Checks the connection, then sleeps one second. i1 runs from 0 to 6, so the calling
        ' thread waits at most about six seconds, and Publish runs whether or not the connection
        ' came up.
        Do
            If Mqtt.Bridge.MqttService.IsConnected() Then Exit Do
            Thread.Sleep(1000)
            i1 = i1 + 1
        Loop While i1 <= 5

        ' The timestamp uses the local clock and a format string taken from the resource table.
        S_시간 = Format(Now, StringTable.StringTable.GetResourceString(337910))
        S_토픽 = ""
        S_메시지 = ""
        S_토픽 = StringTable.StringTable.GetResourceString(337952) & S_기사번호
        ' The message interleaves the driver number, the time and the setting value between fixed
        ' fragments.
        S_메시지 = StringTable.StringTable.GetResourceString(337974) & S_기사번호 & StringTable.StringTable.GetResourceString(337994) & S_시간 & StringTable.StringTable.GetResourceString(338006) & I_설정 & StringTable.StringTable.GetResourceString(338016)
        Mqtt.Bridge.MqttService.Publish(S_토픽, S_메시지)

        DataAccess2.ServerRegistry.Server01.CloseReader(mySqlConn, mySqlReader)
    End Sub

    ''' <summary>
    ''' Follows the same build, execute and log steps as the pickup save, but publishes nothing.
    ''' </summary>
    Public Sub 기사_상점충전여부_저장하기(ByVal I_배달기사_상점충전여부 As Integer)

        AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(338028)

        Dim S_변경내용 As String

        If I_배달기사_상점충전여부 = 1 Then
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338070)
            S_변경내용 = StringTable.StringTable.GetResourceString(338106)
        Else
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338112)
            S_변경내용 = StringTable.StringTable.GetResourceString(338146)
        End If

        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338152) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(338188)

        DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL)

        App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(338198), S_변경내용, StringTable.StringTable.GetResourceString(338218), _driverCode, 0, StringTable.StringTable.GetResourceString(338232))
    End Sub

    ''' <summary>
    ''' Applies one change to every selected row and then reloads the grid. BulkMode picks the
    ''' fragment, and the amount comes from the age input.
    ''' </summary>
    Public Sub 기사_일괄선택내용변경하기20160530()

        On Error Resume Next
        Dim i1 As Integer = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0
        i3 = ResultsGrid.RowCount
        For i1 = 0 To i3 - 1
            If ResultsGrid.Rows(i1).Selected = True Then

                DriverId = Val(ResultsGrid.Rows(i1).Cells(StringTable.StringTable.GetResourceString(338252)).Value.ToString)

                AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(338262)

                ' Only BulkMode = 1 selects the first fragment; any other value takes the second.
                If BulkMode = 1 Then
                    AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338304)
                Else
                    AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338332)
                End If

                ' Read again for each row, but every row gets the same value. Empty input gives 0,
                ' and "15000" gives 15000.
                ChargeAmount = Val(GetAgeInput().TextNoComma)

                AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338360) & ChargeAmount & StringTable.StringTable.GetResourceString(338390)
                AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338398) & DriverId

                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL) <> -1 Then
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(338428), vbCritical)
                End If
            End If
        Next i1

        기사_기본자료읽기()
    End Sub

    ''' <summary>
    ''' The message box is shown after the 2023 logger returns, whatever that call did.
    ''' </summary>
    Private Sub OnCallDelayLogButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        기사_콜지연시간_내용기록하기_2023()

        MsgBox(StringTable.StringTable.GetResourceString(339166), vbCritical)
    End Sub

    ''' <summary>
    ''' Clears every checked row and loads the data of the driver under the cursor.
    ''' </summary>
    Private Sub OnRiderKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

        ' Keys.ProcessKey is sent while an IME is composing input, so those key presses are
        ' ignored.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub


        HasSelectedRow = False


        ' Setting AllSelected to True makes 기사_전체기사선택20160328 take its clearing branch. All check
        ' cells and selections are cleared and the detail controls are re-enabled.
        AllSelected = True


        GetDetailPanel().Enabled = True
        D_btn_배달원수정.Enabled = True
        DriverInfoPanel.Enabled = True
        ThumbnailPictureBox.Enabled = True


        Call 기사_전체기사선택20160328()


        Call 기사_선택된_배달원자료_읽어오기()


        ' After the clear, the row under the cursor is selected again so the grid still shows one
        ' highlighted row.
        If ResultsGrid.CurrentRow IsNot Nothing Then ResultsGrid.CurrentRow.Selected = True
    End Sub


    ''' <summary>
    ''' Makes the grid selection mirror the check column in cell 0 and adjusts the controls for
    ''' editing several rows at once.
    ''' </summary>
    Public Sub 기사_선택수정일경우다른항목지우기()

        ' Layout is suspended while every row's selection changes and resumed at the end.
        ResultsGrid.SuspendLayout()

        HasSelectedRow = False


        Dim i1 As Integer = 0

        For i1 = 0 To ResultsGrid.RowCount - 1

            ' Checked rows are selected and all others deselected, so the selection matches the
            ' check column exactly.
            If ResultsGrid.Rows(i1).Cells(0).Value = True Then

                ResultsGrid.Rows(i1).Selected = True


                HasSelectedRow = True

            Else
                ResultsGrid.Rows(i1).Selected = False
            End If
        Next i1

        ' With no row checked, the enabled states are left as they were. With one or more checked,
        ' the detail controls are disabled and the name, address, age and account controls are
        ' enabled.
        If HasSelectedRow = True Then

            GetDetailPanel().Enabled = False
            D_btn_배달원수정.Enabled = False
            DriverInfoPanel.Enabled = False
            ThumbnailPictureBox.Enabled = False

            GetNameLabel().Enabled = True
            GetAddressLabel().Enabled = True
            GetAgeInput().Enabled = True
            GetAccountNameComboBox().Enabled = True
        End If

        ' The B_기사명수정금지 setting is applied last, so it overrides the enable just above.
        If AppGlobals.GlobalState.B_기사명수정금지 = True Then

            GetAccountNameComboBox().Enabled = False


        End If

        ResultsGrid.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Builds one multi-part statement from the removed driver's name, the server time, _driverCode
    ''' and the current user, and reports when ExecuteSQL returns -1.
    ''' </summary>
    Public Sub 기사_충전금액지우기(ByVal S_삭제배달원명 As String)

        ' The time comes from the database server, not the local clock, so the record carries
        ' server time.
        Dim S_현재 As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()

        AppGlobals.GlobalState.S_SQL = ""

        AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(338468)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338518)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338610)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338636) & Replace(S_삭제배달원명, "'", "''") & StringTable.StringTable.GetResourceString(338642)
        ' The server time string is inserted between fragments without quote doubling. The name,
        ' code and user are escaped.
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338650) & S_현재 & StringTable.StringTable.GetResourceString(338656)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338664)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338676)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338688)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338706)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338718) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(338724)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338732) & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(338738)
        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338746)

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL) <> -1 Then
        Else

            MsgBox(StringTable.StringTable.GetResourceString(338760), vbCritical)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the pickup save, but the flag value itself is logged as the numeric argument.
    ''' The MQTT message is published at once, without waiting for a connection.
    ''' </summary>
    Public Sub 기사_기사와이파이사용여부_저장하기(ByVal I_기사와이파이허용여부 As Integer)

        AppGlobals.GlobalState.S_SQL = StringTable.StringTable.GetResourceString(338818)

        Dim S_메시지 As String
        Dim S_토픽 As String
        Dim I_기사번호 As Long
        Dim S_변경내용 As String
        Dim S_시간 As String

        If I_기사와이파이허용여부 = 1 Then
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338860)
            S_변경내용 = StringTable.StringTable.GetResourceString(338900)
        Else
            AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338906)
            S_변경내용 = StringTable.StringTable.GetResourceString(338944)
        End If

        AppGlobals.GlobalState.S_SQL = AppGlobals.GlobalState.S_SQL & StringTable.StringTable.GetResourceString(338950) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(338986)

        DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.S_SQL)

        App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(338996), S_변경내용, StringTable.StringTable.GetResourceString(339020), _driverCode, I_기사와이파이허용여부, StringTable.StringTable.GetResourceString(339034))

        S_시간 = Format(Now, StringTable.StringTable.GetResourceString(339058))
        ' Here the driver number is held as a Long and comes from the global, not from
        ' _driverCode.
        I_기사번호 = AppGlobals.GlobalState.N_기사번호
        S_토픽 = ""
        S_메시지 = ""
        S_토픽 = StringTable.StringTable.GetResourceString(339100) & I_기사번호
        S_메시지 = StringTable.StringTable.GetResourceString(339122) & I_기사번호 & StringTable.StringTable.GetResourceString(339142) & S_시간 & StringTable.StringTable.GetResourceString(339154)
        Mqtt.Bridge.MqttService.Publish(S_토픽, S_메시지)
    End Sub

    ''' <summary>
    ''' Toggles between checking and selecting every row and clearing them all, and switches the
    ''' detail controls to match.
    ''' </summary>
    Public Sub 기사_전체기사선택20160328()

        ' On an empty grid, nothing changes, not even AllSelected.
        If ResultsGrid.RowCount < 1 Then Exit Sub

        Dim i1 As Integer = 0

        ' When going to all-selected, the sync routine runs first. Otherwise HasSelectedRow and
        ' AllSelected are both cleared.
        If AllSelected = False Then
            AllSelected = True
            Call 기사_선택수정일경우다른항목지우기()
        Else
            HasSelectedRow = False
            AllSelected = False
        End If

        ' Every row's check cell and selection are set to the new AllSelected value.
        For i1 = 0 To ResultsGrid.RowCount - 1

            ResultsGrid.Rows(i1).Cells(0).Value = AllSelected
            ResultsGrid.Rows(i1).Selected = AllSelected

        Next i1

        ' With everything selected, the detail controls are off and HasSelectedRow is true. On
        ' clearing, they are re-enabled and HasSelectedRow is false. The account combo box is
        ' enabled in both branches.
        If AllSelected = True Then

            GetDetailPanel().Enabled = False
            D_btn_배달원수정.Enabled = False
            DriverInfoPanel.Enabled = False
            ThumbnailPictureBox.Enabled = False

            GetAccountNameComboBox().Enabled = True

            HasSelectedRow = True

        Else

            GetDetailPanel().Enabled = True
            D_btn_배달원수정.Enabled = True
            DriverInfoPanel.Enabled = True
            ThumbnailPictureBox.Enabled = True

            GetAccountNameComboBox().Enabled = True

            HasSelectedRow = False
        End If

        ' As in the sync routine, this setting overrides the combo box enable from either branch.
        If AppGlobals.GlobalState.B_기사명수정금지 = True Then

            GetAccountNameComboBox().Enabled = False


        End If
    End Sub

End Class


End Namespace
