' Builds text fragments from two grids and passes them to scripts in a map browser document. The
' store method reads one group-call row and wraps its values in resource-string templates,
' choosing which ones from the two checkboxes, row-selection state and whether the row is the
' selected store. The result is returned through a ByRef string. The driver method runs under
' IsLocked: it collects wait-call text from a helper, one fragment for each eligible waiting-call
' row and extra pickup fragments for checked or selected rows, then invokes two map scripts.
' Afterwards it clears the selection state, releases the lock and restarts the refresh timer.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set on every run of the driver map method from the wait-call count input, truncated with
    ''' Fix.
    ''' </summary>
    Private i_현재_대기콜_건수 As Integer
    ''' <summary>
    ''' Decides where the wait-call text goes in the driver map output: after the driver fragments
    ''' when greater than zero, and at the front otherwise.
    ''' </summary>
    Private i_대기콜_표시건수 As Integer

    ''' <summary>
    ''' 대기콜 상점, 목적지 위치 지도표시하기 20250625
    ''' </summary>
    Public Sub 지도표시_상점_목적지_대기콜_20250625(ByVal i_선택라인 As Integer, ByRef S_상점XML As String, ByVal i_경과시간 As Integer, ByVal B_선택상점인가 As Boolean)

        ' The two exits below return before S_상점XML is cleared, so on these paths the caller keeps
        ' whatever string it passed in.
        If GroupCallGrid.RowCount <= 0 Then Exit Sub
        ' Returns only when both checkboxes are unchecked, no row selection is in progress and
        ' this is not the selected store; any one of these lets the method build output.
        If EnableCheckBox.Checked = False And ShowAllCheckBox.Checked = False Then If IsRowSelectionBusy = False And B_선택상점인가 = False Then Exit Sub
        Dim B_픽업완료 As Boolean = False


        Dim S_상점 As String = ""
        Dim S_위경도 As String = ""
        Dim S_상점배정사무실 As String = ""
        Dim S_주소3 As String = ""
        Dim S_운행기사_번호목록 As String = ""
        S_상점XML = ""
        Dim S_앱구분 As String = ""
        Dim S_상점목적지교착코드 As String
        Dim S_서비스종류 As String


        ' All six cells come from row i_선택라인. Only an empty grid is guarded above, so the index
        ' must be within the current row count.
        S_상점목적지교착코드 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492030)).Value.ToString.Trim
        S_상점배정사무실 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492044)).Value.ToString.Trim
        S_주소3 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492060)).Value.ToString.Trim
        S_상점 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492076)).Value.ToString.Trim
        S_위경도 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492090)).Value.ToString.Trim
        S_운행기사_번호목록 = GroupCallGrid.Rows(i_선택라인).Cells.Item(StringTable.StringTable.GetResourceString(492104)).Value.ToString.Trim

        S_서비스종류 = ""

        ' The selector is the constant 5, so only Case 5 runs and S_서비스종류 always takes resource
        ' 492190.
        Select Case 5
            Case 1
                S_서비스종류 = StringTable.StringTable.GetResourceString(492118)
            Case 2
                S_서비스종류 = StringTable.StringTable.GetResourceString(492136)
            Case 3
                S_서비스종류 = StringTable.StringTable.GetResourceString(492154)
            Case 4
                S_서비스종류 = StringTable.StringTable.GetResourceString(492172)
            Case 5
                S_서비스종류 = StringTable.StringTable.GetResourceString(492190)
            Case 6
                S_서비스종류 = StringTable.StringTable.GetResourceString(492208)
            Case Else
                S_서비스종류 = StringTable.StringTable.GetResourceString(492226)
        End Select

        S_앱구분 = ""

        ' Store block: runs when both checkboxes are checked or the row is the selected store.
        ' SelectedIconKey chooses between two template sets, and only the set without an icon key
        ' adds S_서비스종류.
        If (EnableCheckBox.Checked = True And ShowAllCheckBox.Checked = True) Or B_선택상점인가 = True Then

            If SelectedIconKey <> "" Then

                S_앱구분 &= StringTable.StringTable.GetResourceString(492244)
                S_앱구분 &= StringTable.StringTable.GetResourceString(492260)

                S_앱구분 &= StringTable.StringTable.GetResourceString(492298) & S_상점 & StringTable.StringTable.GetResourceString(492314) & S_위경도 & StringTable.StringTable.GetResourceString(492344)
                S_앱구분 &= StringTable.StringTable.GetResourceString(492362) & S_상점배정사무실 & StringTable.StringTable.GetResourceString(492378) & S_주소3 & StringTable.StringTable.GetResourceString(492408)

                S_앱구분 &= StringTable.StringTable.GetResourceString(492426)

                ' The row number is shown 1-based, so grid row 0 appears as 1 and row 4 as 5.
                If B_선택상점인가 = True Then S_앱구분 &= StringTable.StringTable.GetResourceString(492474) & i_경과시간 & StringTable.StringTable.GetResourceString(492694) & i_선택라인 + 1 & StringTable.StringTable.GetResourceString(492704)

                S_앱구분 &= StringTable.StringTable.GetResourceString(492764)

            Else

                S_앱구분 &= StringTable.StringTable.GetResourceString(492782)
                S_앱구분 &= StringTable.StringTable.GetResourceString(492798)

                S_앱구분 &= StringTable.StringTable.GetResourceString(492836) & S_상점 & StringTable.StringTable.GetResourceString(492852) & S_위경도 & StringTable.StringTable.GetResourceString(492882)
                S_앱구분 &= StringTable.StringTable.GetResourceString(492900) & S_상점배정사무실 & StringTable.StringTable.GetResourceString(492916) & S_주소3 & StringTable.StringTable.GetResourceString(492946)

                S_앱구분 &= StringTable.StringTable.GetResourceString(492964) & S_서비스종류 & StringTable.StringTable.GetResourceString(492982)

                If B_선택상점인가 = True Then S_앱구분 &= StringTable.StringTable.GetResourceString(493002) & i_경과시간 & StringTable.StringTable.GetResourceString(493222) & i_선택라인 + 1 & StringTable.StringTable.GetResourceString(493232)

                S_앱구분 &= StringTable.StringTable.GetResourceString(493292)

            End If

        End If

        ' Destination block: the S_상점목적지교착코드 fragment comes in three forms. The selected store and
        ' a busy row selection both add elapsed time and row number, and the plain form adds
        ' elapsed time only.
        If EnableCheckBox.Checked = True Or IsRowSelectionBusy = True Or B_선택상점인가 = True Then

            S_앱구분 &= StringTable.StringTable.GetResourceString(493310)
            S_앱구분 &= StringTable.StringTable.GetResourceString(493326)

            If B_선택상점인가 = True Then
                S_앱구분 &= StringTable.StringTable.GetResourceString(493364) & S_상점목적지교착코드 & StringTable.StringTable.GetResourceString(493580)

                S_앱구분 &= StringTable.StringTable.GetResourceString(493656) & i_경과시간 & StringTable.StringTable.GetResourceString(493876) & i_선택라인 + 1 & StringTable.StringTable.GetResourceString(493886)

            Else
                If IsRowSelectionBusy = True Then
                    S_앱구분 &= StringTable.StringTable.GetResourceString(493946) & S_상점목적지교착코드 & StringTable.StringTable.GetResourceString(494162)

                    S_앱구분 &= StringTable.StringTable.GetResourceString(494238) & i_경과시간 & StringTable.StringTable.GetResourceString(494458) & i_선택라인 + 1 & StringTable.StringTable.GetResourceString(494468)

                Else

                    S_앱구분 &= StringTable.StringTable.GetResourceString(494528) & S_상점목적지교착코드 & StringTable.StringTable.GetResourceString(494544)
                    S_앱구분 &= StringTable.StringTable.GetResourceString(494606) & i_경과시간 & StringTable.StringTable.GetResourceString(494832)

                End If

            End If

            S_앱구분 &= StringTable.StringTable.GetResourceString(494890) & S_상점 & StringTable.StringTable.GetResourceString(494904) & S_위경도 & StringTable.StringTable.GetResourceString(494930)
            S_앱구분 &= StringTable.StringTable.GetResourceString(494946)

            S_앱구분 &= StringTable.StringTable.GetResourceString(495002)

        End If

        ' Driver-list block: runs when show-all is checked or this is the selected store, and
        ' embeds the row's S_운행기사_번호목록 with the office and S_주소3 values.
        If ShowAllCheckBox.Checked = True Or B_선택상점인가 = True Then

            S_앱구분 &= StringTable.StringTable.GetResourceString(495020)
            S_앱구분 &= StringTable.StringTable.GetResourceString(495036)

            S_앱구분 &= StringTable.StringTable.GetResourceString(495074) & S_운행기사_번호목록 & StringTable.StringTable.GetResourceString(495090)

            If B_선택상점인가 = True Then
                S_앱구분 &= StringTable.StringTable.GetResourceString(495128) & i_경과시간 & StringTable.StringTable.GetResourceString(495348) & i_선택라인 + 1 & StringTable.StringTable.GetResourceString(495358)
            End If

            S_앱구분 &= StringTable.StringTable.GetResourceString(495418) & S_상점배정사무실 & StringTable.StringTable.GetResourceString(495432) & S_주소3 & StringTable.StringTable.GetResourceString(495458)
            S_앱구분 &= StringTable.StringTable.GetResourceString(495474)

            S_앱구분 &= StringTable.StringTable.GetResourceString(495542)

        End If

        ' The three blocks are independent, so the result may contain zero, one, two or all three
        ' of them in this fixed order.
        S_상점XML = S_앱구분

    End Sub


    ''' <summary>
    ''' Stops the status timer and clears _isAllDriversSelected; it does not touch IsLocked or
    ''' restart any timer.
    ''' </summary>
    Private Sub OnRefreshTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GetStatusTimer().Stop()
        _isAllDriversSelected = False

    End Sub

    ''' <summary>
    ''' 기사_전체기사_위치_지도표시하기 20250625
    ''' </summary>
    Public Sub 기사_전체기사_위치_지도표시하기_20250625(ByVal S_기사상점구분 As String)

        ' An empty grid clears IsLocked even if another run set it, then returns without drawing
        ' anything.
        If WaitingCallGrid.RowCount < 1 Then

            IsLocked = False
            Exit Sub
        End If

        ' Re-entry guard: this check and the assignment happen before the Try, so a call that
        ' returns here never reaches the Finally and leaves the other run's lock alone.
        If IsLocked = True Then Exit Sub
        IsLocked = True
        Try
        Dim S_전체위경도갱신용 As String = ""
        Dim B_매입폴사용안함 As Boolean = False

        If GetCheckBoxWaitCall().Checked = True Then
            GroupingEnabled = True
        Else
            GroupingEnabled = False
        End If

        ' Fix converts the text to a number and truncates it. Text that is not numeric raises an
        ' error, and the Finally below then releases the lock.
        i_현재_대기콜_건수 = Fix(GetWaitingCallCountInput().TextNoComma)

        Dim S_대기콜XML As String = ""
        기사_전체기사_위치_지도표시하기_20250625__상점보기조건(S_대기콜XML)

        ' Ordering rule: with a display count of zero or less, the wait-call text becomes the
        ' start of the output. With a count above zero it is held back and appended after both row
        ' loops.
        If S_대기콜XML <> "" Then
            If i_대기콜_표시건수 > 0 Then
            Else
                S_전체위경도갱신용 = S_대기콜XML
            End If
        End If


        For i1 As Integer = 0 To WaitingCallGrid.RowCount - 1

            '--------여기 20231215 추가 ----여기---------------------------------------------------------------------------------------------------------
            Dim S_대기기사이름 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495560)).Value.ToString.Trim
            Dim S_대기기사위경도 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495568)).Value.ToString.Trim
            Dim S_SS1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495580)).Value.ToString.Trim
            Dim B_선택 As Boolean = WaitingCallGrid.Rows(i1).Cells.Item(0).Value
            Dim i_SS2 As Integer = Fix(WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495592)).Value.ToString.Trim)
            Dim S_SSTT1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495608)).Value.ToString
            Dim S_SS5 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495616)).Value.ToString
            ' Str puts a leading space before non-negative numbers, which Trim removes, so cells
            ' "2" and "3" give "5".
            Dim S_대기행번호 As String = Str(Fix(S_SSTT1) + Fix(S_SS5)).Trim
            Dim S_SSS1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495624)).Value.ToString.Trim
            Dim x1 As Integer = 0
            '--------여기 20231215 추가 ----여기끝---------------------------------------------------------------------------------------------------------

            If S_대기기사위경도.Trim = "" Or S_SS1.Trim = "" Or i_SS2 > 3 Or (WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(495642)).Value = StringTable.StringTable.GetResourceString(495656)) Then Continue For

            ' Leaves out the driver whose position is being picked on the map, so the marker being
            ' moved is not drawn twice.
            If IsMapSelecting = True And AppGlobals.GlobalState.S_위경도_갱신할기사명 = S_대기기사이름 Then Continue For

            S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(495662)
            S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(495678)
            S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(495716) & S_대기기사이름 & StringTable.StringTable.GetResourceString(495942)
            S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496026) & S_대기기사위경도 & StringTable.StringTable.GetResourceString(496040) & S_SS1 & StringTable.StringTable.GetResourceString(496066)

            ' Rows from another group get their icon text from 아이콘_이름구하기 through _agencyCodeText,
            ' with a default when it comes back empty. Rows of the selected group use
            ' ProgressIconName or WaitIconName, depending on S_대기행번호.
            If SelectedGroupName <> S_SSS1 Then

                아이콘_이름구하기(SelectedGroupName, S_SSS1, _agencyCodeText, _agencyRegionText)

                If _agencyCodeText = "" Then _agencyCodeText = StringTable.StringTable.GetResourceString(496082)

                ' This compares two strings, not two numbers, so the result follows text ordering
                ' under the module's Option Compare setting.
                If S_대기행번호 > StringTable.StringTable.GetResourceString(496110) Then
                    S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496116) & _agencyCodeText & StringTable.StringTable.GetResourceString(496132)
                Else
                    S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496150)
                End If

            Else

                If S_대기행번호 > StringTable.StringTable.GetResourceString(496204) Then
                    S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496210) & ProgressIconName & StringTable.StringTable.GetResourceString(496226)
                    S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496244) & S_대기행번호 & StringTable.StringTable.GetResourceString(496462)
                Else
                    S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496496) & WaitIconName & StringTable.StringTable.GetResourceString(496512)
                End If

            End If

            S_전체위경도갱신용 &= StringTable.StringTable.GetResourceString(496530)

        Next

        ' _receiptRowLimit starts at 0 on each run and becomes 1 only when the grid has a selected
        ' row, which decides whether the pending script is flushed below.
        _receiptRowLimit = 0
        For i1 As Integer = 0 To WaitingCallGrid.RowCount - 1


            Dim S_대기기사이름 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496548)).Value.ToString.Trim
            Dim S_대기기사위경도 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496556)).Value.ToString.Trim
            Dim S_SS1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496568)).Value.ToString.Trim
            Dim B_선택 As Boolean = WaitingCallGrid.Rows(i1).Cells.Item(0).Value
            Dim i_SS2 As Integer = Fix(WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496580)).Value.ToString.Trim)
            Dim S_SSTT1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496596)).Value.ToString
            Dim S_SS5 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496604)).Value.ToString
            Dim S_대기행번호 As String = Str(Fix(S_SSTT1) + Fix(S_SS5)).Trim
            Dim S_SSS1 As String = WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496612)).Value.ToString.Trim

            ' Outer filter: extra pickup fragments are built only if some grid row is selected,
            ' AnyDriverSelected is positive, or this row's status cell matches resource 496644.
            If WaitingCallGrid.SelectedRows.Count > 0 Or AnyDriverSelected > 0 Or WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496630)).Value = StringTable.StringTable.GetResourceString(496644) Then

                If WaitingCallGrid.SelectedRows.Count > 0 Then

                    _receiptRowLimit = 1
                    _hasPendingScript = True

                End If

                ' Inner filter: for each row, only a checked first cell, a selected row or the
                ' matching status cell triggers the pickup helper.
                If WaitingCallGrid.Rows(i1).Cells.Item(0).Value = True Or WaitingCallGrid.Rows(i1).Selected = True Or WaitingCallGrid.Rows(i1).Cells.Item(StringTable.StringTable.GetResourceString(496650)).Value = StringTable.StringTable.GetResourceString(496664) Then

                    Dim S_라인기사위경도문자열 As String = ""
                    Dim i_운행중기사 As Integer = 0
                    If SelectedGroupName <> S_SSS1 Then
                        ' Flag passed to the helper: 1 for drivers outside SelectedGroupName, 0
                        ' for the selected group.
                        i_운행중기사 = 1

                        아이콘_이름구하기(SelectedGroupName, S_SSS1, _agencyCodeText, _agencyRegionText)

                    End If

                    전표에서_선택기사_배정_픽업_위치표시하기(i1, S_라인기사위경도문자열, S_대기행번호, i_운행중기사)

                    If S_라인기사위경도문자열.Trim <> "" Then
                        ' Helper output is appended only when it is non-blank, so rows with no
                        ' pickup data add nothing.
                        S_전체위경도갱신용 &= S_라인기사위경도문자열
                    End If

                End If

            End If

        Next

        If S_대기콜XML <> "" And i_대기콜_표시건수 > 0 Then

            S_전체위경도갱신용 &= S_대기콜XML

        End If

        If S_전체위경도갱신용.Trim <> "" Then

            ' The first script runs only when a pending flag is set and no grid row was selected
            ' on this run. It receives the text before the prefix is added on the next step.
            If _hasPendingScript = True And _receiptRowLimit = 0 Then

                _hasPendingScript = False

                GetMapBrowser().Document.InvokeScript(StringTable.StringTable.GetResourceString(496670), New String() {S_전체위경도갱신용})

            End If
            ' The prefix is added only for the second script call, so the two calls get different
            ' text.
            S_전체위경도갱신용 = StringTable.StringTable.GetResourceString(496694) & S_전체위경도갱신용

            GetMapBrowser().Document.InvokeScript(StringTable.StringTable.GetResourceString(496806), New String() {S_전체위경도갱신용})

            ' 위치그리기_20250625_PS_XML runs at most once while _isChangingSettings stays True. This
            ' method sets the flag and never clears it.
            If _isChangingSettings = False Then
                _isChangingSettings = True
                위치그리기_20250625_PS_XML(9, "", "", "", "", "", "", "", "", "")
            End If

            ' Handles pending window messages so the browser can process the script calls before
            ' the timer restarts.
            Application.DoEvents()

        End If

        ' Selection state is reset only when the run reaches this point. The lock is released
        ' before the refresh timer restarts, and also when the run ends early on an error.
        IsMapSelecting = False
        ' Cleared together with IsMapSelecting so the next run stops skipping the driver excluded
        ' at the top of the first loop.
        AppGlobals.GlobalState.S_위경도_갱신할기사명 = ""
        IsLocked = False
        GetRefreshTimer().Start()
        Finally
            IsLocked = False
        End Try

    End Sub

End Class
End Namespace
