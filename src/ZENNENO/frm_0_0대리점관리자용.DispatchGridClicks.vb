' Handles two grid events that drive driver dispatch. The cell-click handler reads the branch, car
' number and dispatcher from DealerGrid3's current row, then, by the slip's status, runs a
' multi-row forced dispatch, assigns a driver, or asks to change the driver. The mouse-down
' handler syncs the account grid's current cell and selection, records the selected rows' keys in
' _keyColumnIndexes, and opens the row context menu. _slipNumber, _driverStatus and the selection
' these handlers leave behind are shared with the dispatch routines they call.
Imports System.Security.Permissions
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private Sub HandleDispatchCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim iTEMCNT As Integer


        ' _isLocked blocks new clicks while an earlier double-click assignment is still being
        ' processed.
        If _isLocked = True Then
            MsgBox("이미 더블클릭으로 기사배정처리후 처리에 대한 처리가 완료되지 않은 상황입니다.잠시후 다시 시도해주세요." & vbNewLine & vbNewLine & "계속 동일하면 9.11 NICE까지 전화바랍니다.", vbCritical)
            Exit Sub
        End If

        ' _assignSucceeded works as a re-entry guard: it is set here, and every exit after this
        ' point clears it again.
        If _assignSucceeded = True Then
            Exit Sub
        End If
        _assignSucceeded = True

        Dim tCarno As String

        tCarno = ""
        iTEMCNT = 2

        ' Any missing key cell in the current row ends the click, so the ToString calls below
        ' never run on Nothing.
        If DealerGrid3.CurrentRow Is Nothing OrElse DealerGrid3.CurrentRow.Cells("배차담당").Value Is Nothing OrElse DealerGrid3.CurrentRow.Cells("찾을때_지사").Value Is Nothing OrElse DealerGrid3.CurrentRow.Cells("찾을때_차량번호").Value Is Nothing Then
            _assignSucceeded = False
            Exit Sub
        End If

        _defaultAgentCode = DealerGrid3.CurrentRow.Cells("배차담당").Value.ToString
        Dim tFacno As String
        tFacno = DealerGrid3.CurrentRow.Cells("찾을때_지사").Value.ToString

        tCarno = DealerGrid3.CurrentRow.Cells("찾을때_차량번호").Value.ToString

        ' When several account rows are selected, the multi-row forced dispatch runs whatever the
        ' slip's status is.
        If GetAccountGrid().SelectedRows.Count > 1 Then
            다중강제배차처리하기()
            _isAssigning = False
            _assignSucceeded = False
            Exit Sub
        End If

        iTEMCNT = 2

        ' A zero slip number is rejected with a beep before any database query.
        If _slipNumber = 0 Then
            Beep()
            _assignSucceeded = False
            Exit Sub
        End If
        _isAssigning = True
        Select Case Me.DriverCount
            Case "배차대기중", "배차기사변경요청건"
                Dim t배차로우 As String

                ' Any row for this slip that is not '미배차' and not deleted counts as already
                ' dispatched, so a non-zero count ends the click silently.
                t배차로우 = DataAccess2.ServerRegistry.Server01.GetOneValue("Select count(*) from 운행정보 where 전표번호=" & _slipNumber & "  and 배차완료여부 <> '미배차' and 선택삭제여부='0' ")
                If t배차로우 <> "0" Then
                    _assignSucceeded = False
                    _isAssigning = False
                    Exit Sub
                End If

                ' For confirmed slips, only the account rows whose trimmed car number equals
                ' _branchCode stay selected. For example, with three rows where only the second
                ' matches, only the second is selected before the multi-row forced dispatch runs.
                If _driverStatus = "배차후확정" Or _driverStatus = "확정후확정" Then
                    For i = 0 To GetAccountGrid().RowCount - 1
                        Dim t선택차량번호 As String
                        t선택차량번호 = ""
                        If GetAccountGrid().Rows(i).Cells("찾을때_차량번호").Value Is Nothing Then
                            t선택차량번호 = ""
                        Else
                            t선택차량번호 = GetAccountGrid().Rows(i).Cells("찾을때_차량번호").Value.ToString.Trim
                        End If

                        If _branchCode = t선택차량번호 Then
                            GetAccountGrid().Rows(i).Selected = True
                        Else
                            GetAccountGrid().Rows(i).Selected = False
                        End If
                    Next
                    다중강제배차처리하기()
                Else
                    기사배정하기_20230626(iTEMCNT, tCarno, tFacno)

                End If
            Case "배차확인중", "배차완료건"
                If _driverStatus = "배차후확정" Or _driverStatus = "확정후확정" Then
                    MsgBox("배차확정된 건은 강제배차처리 및 기사변경 확정후 배정만 가능합니다.확정취소후 처리해주십시요.", vbCritical)
                    _assignSucceeded = False
                    _isAssigning = False

                    Exit Sub
                End If
                ' The car number and dispatcher are published to AppGlobals.GlobalState before the
                ' driver change, so the change routine can read them there.
                tCarno = DealerGrid3.CurrentRow.Cells("찾을때_차량번호").Value.ToString
                AppGlobals.GlobalState.selectedCarNumber = tCarno
                _defaultAgentCode = DealerGrid3.CurrentRow.Cells(5).Value.ToString
                AppGlobals.GlobalState.dispatcherCode = _defaultAgentCode

                Dim t배차차량번호 As String = DataAccess2.ServerRegistry.Server01.GetOneValue("Select 배차차량번호 from 운행정보 where 전표번호=" & _slipNumber & "")


                ' Choosing the car that is already dispatched on this slip is treated as no
                ' change, and the click ends quietly.
                If tCarno = t배차차량번호 Then
                    _assignSucceeded = False
                    _isAssigning = False
                    Exit Sub
                End If
                If AppGlobals.GlobalState.branchName = tCarno Then
                    Beep()
                    _assignSucceeded = False
                    _isAssigning = False
                    Exit Sub
                End If

                ' The driver change only runs after the user confirms. Answering No clears both
                ' flags and ends the click.
                If MsgBox(tCarno & "으로 기사변경요청을 하시겠습니까?", vbYesNo) = vbYes Then
                    iTEMCNT = 2
                    기사변경하기(iTEMCNT, tCarno)
                Else
                    _assignSucceeded = False
                    _isAssigning = False
                    Exit Sub
                End If
            ' Any other status only beeps, then falls through to the flag reset below.
            Case Else
                Beep()

        End Select


        _isAssigning = False
        _assignSucceeded = False
        Exit Sub


    End Sub

    Private Sub HandleGridMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim m_SameOkFlag As Boolean

        ' A click on a header row (negative index) clears monitoring and does nothing else.
        If e.RowIndex < 0 Then
            _isMonitoring = False
            Exit Sub
        End If

        ' _skipNextSelection is one-shot: it swallows a single mouse-down and then resets.
        If _skipNextSelection = True Then
            _skipNextSelection = False
            _isMonitoring = False
            Exit Sub
        End If

        If e.ColumnIndex >= 0 Then
            GetAccountGrid().CurrentCell = GetAccountGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If

        _includeHidden = False


        _currentRow = e.RowIndex
        ' _isMonitoring is forced true while the selection is pruned and restored afterward.
        m_SameOkFlag = _isMonitoring
        If GetAccountGrid().SelectedRows.Count > 1 Then
            _isMonitoring = True
            _hasMultipleSelection = True


            ' Each outer pass deselects at most one row whose 교육센타번호 is non-empty. The outer bound
            ' is fixed at the starting count, so by the end every such row is dropped, unless
            ' _selectedStatusCode is 1, which keeps them all.
            For i = 0 To GetAccountGrid().SelectedRows.Count - 1
                For j = 0 To GetAccountGrid().SelectedRows.Count - 1
                    If GetAccountGrid().SelectedRows(j).Cells("교육센타번호").Value = "" Or _selectedStatusCode = 1 Then
                    Else
                        GetAccountGrid().SelectedRows(j).Selected = False
                        Exit For
                    End If
                Next
            Next

            ' _keyColumnIndexes must be longer than the remaining selection.
            For i = 0 To GetAccountGrid().SelectedRows.Count - 1
                _keyColumnIndexes(i + 1) = GetAccountGrid().SelectedRows(i).Cells("교육센타번호").Value
            Next

            ' Index 0 holds the count and indexes 1 onward hold the keys. For example, two
            ' remaining rows give (0)=2, with their keys at (1) and (2).
            _keyColumnIndexes(0) = GetAccountGrid().SelectedRows.Count


            _isMonitoring = m_SameOkFlag
        Else
            _hasMultipleSelection = False
            _keyColumnIndexes(0) = 0
        End If


        If e.Button = MouseButtons.Right Then
            Me.toolMenu_설정하기_20230623(e.RowIndex)
        End If

        ' Both branches pass on the selected slip's data, load the penalty lists on a right click,
        ' clear _isMonitoring, and then show the row context menu.
        If AppGlobals.GlobalState.logQueries Then
            Me.선택전표내용접수내용자료전달하기20141112()
            If e.Button = MouseButtons.Right Then
                Me.패널티적용기사읽기()
                Me.패널티해제기사읽기()
            End If

            Me._isMonitoring = False

            GridContextMenus.GridContextMenuHelper.ShowRowContextMenu(sender, e, Me.GetAccountGrid(), Me.GridContextMenu)
        Else
            Dim toolStripMenuItem1 As ToolStripMenuItem = CType(Me.GridContextMenu.Items("강제배차처리하기"), ToolStripMenuItem)

            Me.선택전표내용접수내용자료전달하기20141112()
            If e.Button = MouseButtons.Right Then
                Me.패널티적용기사읽기()
                Me.패널티해제기사읽기()
            End If
            Me._isMonitoring = False

            GridContextMenus.GridContextMenuHelper.ShowRowContextMenu(sender, e, Me.GetAccountGrid(), Me.GridContextMenu)
        End If
    End Sub

End Class
End Namespace
