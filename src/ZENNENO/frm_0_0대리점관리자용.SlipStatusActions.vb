' Handles the slip actions that the form's grid context menu offers: confirming or releasing an
' assignment, registering a call, updating a status and cancelling a pending slip. Each action
' reads shared form state (_selectedStatusCode, _accountLevel, _branchCode, _slipNumber, _amount).
' It sets _isMonitoring and calls 감시상태변경 after each change. For level-2 accounts it builds SQL
' from StringTable fragments, with the branch code passed through SqlText, and runs it with
' ExecuteSQL. It then sends ItemNotifier.NotifyItems a timestamp taken before the updates. A
' completed action ends by zeroing _callWaitState and calling 전표가들어왔을경우_2023. The right-click
' handler first sets menu visibility through 메뉴설정_20241027 and then shows the menu at the cursor.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2.ServerRegistry.Database
Imports ItemNotification

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. AB'C
    ''' becomes AB''C and still reads back as one literal.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' 배정취소
    ''' </summary>
    Private Sub ConfirmSlipAssignment(ByVal e As System.Object, ByVal g As System.EventArgs)
        Dim mLcmd As String
        Dim SysNow As String

        ' Answering No turns monitoring off and leaves before any state changes. Only Yes goes on
        ' to the checks and updates below.
        If MsgBox(StringTable.StringTable.GetResourceString(723448) & GlobalState.branchName & StringTable.StringTable.GetResourceString(723464) & RowRemarkText & StringTable.StringTable.GetResourceString(723484), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If

        ' From here a runtime error skips to the next statement, so a failed query or notification
        ' does not stop the handler from reaching the reset and refresh at the end.
        On Error Resume Next
        ' Monitoring is switched on while the action runs. Each validation exit below switches it
        ' back off, and 감시상태변경 is called after every change to the flag.
        _isMonitoring = True
        Call 감시상태변경()

        ' Only a selected status code of 2 can proceed; like the level check, this exit resumes
        ' monitoring.
        If _selectedStatusCode <> 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(723532), MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If
        ' Accounts below level 2 are refused, so only level 2 and higher reach the Select below.
        If _accountLevel < 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(723600), MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If
        mLcmd = ""
        ' The timestamp is captured before any update runs, so NotifyItems later receives a time
        ' from just before the changes.
        SysNow = GetSqlDateTime2()

        ' Levels above 2 hand the work to 전표를_대기콜_설정_취소하기 with one resource argument. Level 2
        ' calls it with a different argument and also updates the branch rows directly.
        Select Case _accountLevel
            Case 1, Is > 2

                Call 전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(723678))
            Case 2

                Call 전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(723684))

                ' Only a branch code of exactly 7 characters produces the branch update. Any other
                ' length skips straight to the unconditional notification.
                If _branchCode.Length = 7 Then

                    mLcmd = StringTable.StringTable.GetResourceString(723690)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(723730)
                    ' The escaped branch code appears twice, once in each part of the composed
                    ' statement.
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(723778) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(723922)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(723930)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(723962)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(723998) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(724038)
                    ' The return value is compared with 1, but both arms are empty, so a failed or
                    ' zero-row update takes the same path as a successful one.
                    If ExecuteSQL(mLcmd) = 1 Then

                    Else

                    End If

                    Call ExecuteSQL(StringTable.StringTable.GetResourceString(724092))
                    Call ItemNotifier.NotifyItems(SysNow)
                Else

                End If

                ' This notification runs whatever the branch-code length. A 7-character code
                ' therefore sends two notifications carrying the same SysNow.
                Call ItemNotifier.NotifyItems(SysNow)

            Case Else

                Exit Sub

        End Select
        ' Clearing the wait state before 전표가들어왔을경우_2023 lets that refresh start from state 0. The
        ' Case Else exit above skips both.
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
    End Sub

    ''' <summary>
    ''' 배정취소
    ''' </summary>
    Private Sub ReleaseSlipAssignment(ByVal e As System.Object, ByVal g As System.EventArgs)
        Dim cancelMode As Integer
        Dim mLcmd As String
        Dim SysNow As String

        ' The same confirm-then-validate pattern as ConfirmSlipAssignment, with its own message
        ' fragments.
        If MsgBox(StringTable.StringTable.GetResourceString(724254) & GlobalState.branchName & StringTable.StringTable.GetResourceString(724270) & RowRemarkText & StringTable.StringTable.GetResourceString(724290), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If

        On Error Resume Next
        _isMonitoring = True
        Call 감시상태변경()

        If _selectedStatusCode <> 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(724338), MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If
        If _accountLevel < 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(724406), MsgBoxStyle.Critical)
            _isMonitoring = False
            Call 감시상태변경()
            Exit Sub
        End If
        mLcmd = ""
        SysNow = GetSqlDateTime2()

        Select Case _accountLevel
            Case 1, Is > 2

                ' cancelMode is never assigned, so 전표배정취소저장하기 receives the Integer default of 0.
                Call 전표배정취소저장하기(cancelMode)
            Case 2

                mLcmd = StringTable.StringTable.GetResourceString(724484)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724524)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724570)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724620)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724650)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724686)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724714)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724764)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724840) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(724980)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(724988)
                ' The statement targets both the escaped branch code and _slipNumber. _slipNumber
                ' is appended as it stands.
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725020) & _slipNumber & StringTable.StringTable.GetResourceString(725060)
                If ExecuteSQL(mLcmd) = 1 Then

                Else

                End If

                ' The Trim test rejects a code of seven spaces, which passes the length check but
                ' trims to an empty string.
                If _branchCode.Length = 7 And (_branchCode.Trim <> "") Then

                    mLcmd = StringTable.StringTable.GetResourceString(725068)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725108)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725156) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(725294)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725302)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725334)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725366) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(725406)
                    If ExecuteSQL(mLcmd) = 1 Then

                    Else

                    End If

                    Call ExecuteSQL(StringTable.StringTable.GetResourceString(725498))

                    Call ItemNotifier.NotifyItems(SysNow)
                Else

                End If
                ' As in ConfirmSlipAssignment, a qualifying branch code leads to two NotifyItems
                ' calls with the same timestamp.
                Call ItemNotifier.NotifyItems(SysNow)
            Case Else

                Exit Sub

        End Select
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
    End Sub

    ''' <summary>
    ''' There is no confirmation prompt or level check here. The early exits below leave
    ''' _isMonitoring True, unlike the prompted actions.
    ''' </summary>
    Private Sub RegisterSlipCall(ByVal e As System.Object, ByVal g As System.EventArgs)
        Dim SysNow As String

        On Error Resume Next
        _isMonitoring = True
        Call 감시상태변경()

        If _selectedStatusCode <> 2 Then
            Exit Sub
        End If
        If _branchCode.Length = 7 Then

        Else
            Exit Sub
        End If
        ' A 7-character code is never empty, so this test cannot trigger once the length check has
        ' passed.
        If _branchCode = "" Then
            Exit Sub
        End If
        Dim mLcmd As String = ""
        ' The length is checked again together with _driverStatus, which must compare greater than
        ' the resource value for the call to be registered.
        If _branchCode.Length = 7 And _driverStatus > StringTable.StringTable.GetResourceString(725660) Then

        Else
            Exit Sub
        End If

        mLcmd = StringTable.StringTable.GetResourceString(725676)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725716)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725742)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725774)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725802)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725832)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(725882)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726088) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(726126)
        If ExecuteSQL(mLcmd) = 1 Then

        Else

        End If

        ' Val reads only the leading numeric part of _amount and CLng rounds it: "1500abc" logs
        ' 1500 and an empty string logs 0.
        Call RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(726208), StringTable.StringTable.GetResourceString(726224), StringTable.StringTable.GetResourceString(726244), StringTable.StringTable.GetResourceString(726260), CLng(Val(_amount)), StringTable.StringTable.GetResourceString(726276))
        SysNow = GetSqlDateTime2()
        ' The fixed statement runs after the log entry and the timestamp, and before the
        ' notification that uses that timestamp.
        Call ExecuteSQL(StringTable.StringTable.GetResourceString(726292))
        Call ItemNotifier.NotifyItems(SysNow)
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
    End Sub

    Private Sub UpdateSlipStatus(ByVal e As System.Object, ByVal g As System.EventArgs)
        On Error Resume Next
        _isMonitoring = True
        Call 감시상태변경()

        ' This action needs status 1, where the assignment actions need 2. A refusal shows a
        ' message but leaves monitoring on.
        If _selectedStatusCode <> 1 Then
            MsgBox(StringTable.StringTable.GetResourceString(726454), MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim mLcmd As String = ""
        ' SysNow is taken before the branch check, so it is computed even when the method then
        ' exits.
        Dim SysNow As String = GetSqlDateTime2()
        If _branchCode <> "" And _branchCode.Length = 7 Then

        Else
            Exit Sub
        End If

        mLcmd = StringTable.StringTable.GetResourceString(726522)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726562)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726608)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726658)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726686)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726722)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726750)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726800)
        ' Both the branch filter and the later clause use the escaped branch code. The statement
        ' is built the same way for every account level.
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(726876) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(727016)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727024)
        mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727056) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(727094)
        If ExecuteSQL(mLcmd) = 1 Then

        Else

        End If
        Call ItemNotifier.NotifyItems(SysNow)
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
    End Sub

    Private Sub CancelPendingSlip(ByVal e As System.Object, ByVal g As System.EventArgs)
        ' This first status check runs before monitoring is switched on and before the error trap.
        ' Exiting here leaves _isMonitoring unchanged.
        If _selectedStatusCode <> 1 Then
            MsgBox(StringTable.StringTable.GetResourceString(727176), MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim mLcmd As String = ""
        Dim SysNow As String = GetSqlDateTime2()
        If _branchCode <> "" And _branchCode.Length = 7 Then

        Else
            Exit Sub
        End If

        On Error Resume Next
        _isMonitoring = True
        Call 감시상태변경()

        ' The status is checked again after monitoring is switched on. The same condition already
        ' passed above.
        If _selectedStatusCode <> 1 Then
            MsgBox(StringTable.StringTable.GetResourceString(727244), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' There is no level check before this Select, so level 1 takes the first case. Levels 0
        ' and below fall to Case Else, which exits without resetting _callWaitState or refreshing.
        Select Case _accountLevel
            Case 1, Is > 2
                Call 전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(727312))
            Case 2

                mLcmd = StringTable.StringTable.GetResourceString(727318)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727358)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727404)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727454)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727482)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727518)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727546)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727596)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727672) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(727812)
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727820)
                ' The final clause carries _amount as it stands, while the branch code in the same
                ' statement goes through SqlText.
                mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727852) & _amount & StringTable.StringTable.GetResourceString(727892)
                If ExecuteSQL(mLcmd) = 1 Then

                Else

                End If

                ' The same two-part branch update used by the release action runs only for a
                ' non-blank 7-character code.
                If (_branchCode.Length = 7) And (_branchCode.Trim <> "") Then

                    mLcmd = StringTable.StringTable.GetResourceString(727900)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727940)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(727988) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(728132)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(728140)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(728172)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(728200)
                    mLcmd = mLcmd & StringTable.StringTable.GetResourceString(728232) & SqlText(_branchCode) & StringTable.StringTable.GetResourceString(728272)
                    If ExecuteSQL(mLcmd) = 1 Then

                    Else

                    End If
                    Call ExecuteSQL(StringTable.StringTable.GetResourceString(728364))
                    Call ItemNotifier.NotifyItems(SysNow)
                Else

                End If
                ' With a qualifying branch code this is the second notification using the same
                ' SysNow.
                Call ItemNotifier.NotifyItems(SysNow)
            Case Else
                Exit Sub
        End Select
        _callWaitState = 0
        Call 전표가들어왔을경우_2023()
    End Sub

    Private Sub OnGridCellMouseDown2(ByVal e As Object, ByVal g As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Dim dgvCell As DataGridViewCell
        Dim pointoo As System.Drawing.Point

        ' A row or column index of -1 means a header was clicked. That only switches monitoring
        ' off, and no menu is shown.
        If g.RowIndex < 0 Or g.ColumnIndex < 0 Then
            _isMonitoring = False
        Else
            ' Left clicks on cells do nothing. Only a right click prepares and shows the context
            ' menu.
            If g.Button = Windows.Forms.MouseButtons.Right Then
                Call 메뉴설정_20241027(g.RowIndex)
                ' Reads the sender's indexed properties late-bound: first by row index, then by
                ' column index on that result, giving the clicked cell.
                dgvCell = CType(CallByName(CallByName(e, StringTable.StringTable.GetResourceString(728526), CallType.Get, g.RowIndex), StringTable.StringTable.GetResourceString(728538), CallType.Get, g.ColumnIndex), DataGridViewCell)
                ' Making the clicked cell current ties the menu actions to the row under the
                ' mouse.
                SummaryGrid3.CurrentCell = dgvCell
                ' Cursor.Position is in screen coordinates. Converting it to the grid's client
                ' coordinates places the menu at the pointer.
                pointoo = SummaryGrid3.PointToClient(Windows.Forms.Cursor.Position)
                GetGridContextMenu().Show(SummaryGrid3, pointoo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the add and remove menu items together, depending only on whether _dealerCode
    ''' is exactly 7 characters. A 7-character code is never empty, so the length test alone decides
    ''' the outcome.
    ''' </summary>
    Public Sub 메뉴설정_20241027(ByVal Ierow As Integer)
        If _dealerCode <> "" And _dealerCode.Length = 7 Then
            GetContextRemoveMenuItem().Visible = True
            GetContextAddMenuItem().Visible = True
        Else
            GetContextRemoveMenuItem().Visible = False
            GetContextAddMenuItem().Visible = False
        End If
    End Sub


End Class
End Namespace
