' Drives the form's map view and its per-driver slip list. 기사_전체기사_위치_지도표시하기_20250625__상점보기조건
' walks GroupCallGrid and tests each row against the new-key, distance, selection and check-box
' rules. It marks nearby rows in WaitingCallGrid, passes each matching row to the map routine, and
' gathers any non-blank S_선택상점 text into its ByRef output. The status filter click handler sets
' _agencyIndex, unchecks competing boxes, refreshes the rows, stops the refresh timer and redraws
' the map. 해당기사_진행_전표_읽어오기 loads one driver's slips into CallGrid and tallies them into the form's
' counters.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form

    ''' <summary>
    ''' Upper bound for the truncated haversine result when a waiting call is tagged as near a group
    ''' call; a result of 0 is never tagged.
    ''' </summary>
    Private _maxTravelMinutes As Integer

    ''' <summary>
    ''' Holds the rows from the slip query; it is both bound to CallGrid and iterated for the
    ''' counters.
    ''' </summary>
    Private _agencyTable As System.Data.DataTable

    ''' <summary>
    ''' Passed to GetDatatable together with _agencyTable when the slip query runs.
    ''' </summary>
    Private _agencyAdapter As System.Data.SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Gate for the map refresh: when no selection or busy flag is set, nothing is drawn unless
    ''' this is above zero.
    ''' </summary>
    Private _checkedCallCount As Integer

	Public Sub 기사_전체기사_위치_지도표시하기_20250625__상점보기조건(ByRef S_상점위치 As String)
        ' The output is cleared first, so an early exit returns an empty string rather than stale
        ' text.
        S_상점위치 = ""

        If GroupCallGrid.RowCount < 1 Then
            Exit Sub
        End If

        대기콜_채크선택갯수_파악하기()

        Dim S_선택상점 As String = ""

        Dim S_시작GPS경도 As String = ""
        Dim S_시작GPS위도 As String = ""

        If Me.IsRowSelectionBusy = True Then

        Else
            If Me._isAllDriversSelected = True Or Me.IsGridSelecting = True Then

            Else
                ' A positive checked count lets the refresh proceed even with no selection or busy
                ' flag set.
                If _checkedCallCount > 0 Then   '채택한 콜이 존재하기만하면은 ...
                Else
                    Exit Sub
                End If
            End If
        End If

        Dim 행_검색됨 As Boolean = False

        ' In manual mode every waiting call row is first reset to "Ⅹ" before any row is drawn.
        If GetManualCallCheckBox().Checked = True Then
            For 인덱스 = 0 To WaitingCallGrid.RowCount - 1
                WaitingCallGrid.Rows.Item(인덱스).Cells("지도표시토글보기").Value = "Ⅹ"
            Next
        End If

        Dim S_거리숫자 As Integer

        Dim S_기본GPS경도 As String = ""

        Dim S_최대순번 As String = Me._lastCallKey

        For 줄번호 = 0 To GroupCallGrid.RowCount - 1
            ' Fix truncates the distance text, so for example "3.9" is treated as 3.
            S_거리숫자 = Fix(GroupCallGrid.Rows(줄번호).Cells("거리숫자").Value.ToString.Trim)

            행_검색됨 = False

            ' Keys are compared as text, not numbers; a row whose key is above _lastCallKey counts
            ' as new, and the largest key seen is kept so the next refresh treats only later rows
            ' as new.
            If GroupCallGrid.Rows(줄번호).Cells("순번").Value.ToString.Trim > Me._lastCallKey Then
                행_검색됨 = True
                If GroupCallGrid.Rows(줄번호).Cells("순번").Value.ToString.Trim > S_최대순번 Then
                    S_최대순번 = GroupCallGrid.Rows(줄번호).Cells("순번").Value.ToString.Trim
                End If
                ' Among the new rows, _agencyPhoneText keeps the largest 등록일시24 text.
                If GroupCallGrid.Rows(줄번호).Cells("등록일시24").Value.ToString.Trim > Me._agencyPhoneText Then
                    Me._agencyPhoneText = GroupCallGrid.Rows(줄번호).Cells("등록일시24").Value.ToString.Trim
                End If
            Else
            End If


            If GetEnableCheckBox().Checked = True Then
                ' Min and max both 0 means no distance limit. Otherwise the range is inclusive:
                ' with min 2 and max 5, distance 5 matches and 6 does not.
                If Fix(GetMinDistanceInput().TextNoComma) = 0 And Fix(GetMaxDistanceInput().TextNoComma) = 0 Then
                    행_검색됨 = True
                Else
                    If S_거리숫자 <= Fix(GetMaxDistanceInput().TextNoComma) And S_거리숫자 >= Fix(GetMinDistanceInput().TextNoComma) Then
                        행_검색됨 = True
                    End If
                End If
            Else
            End If


            ' Runs for each group row, so a waiting call is tagged if any group row's start point
            ' is within range.
            If Me.GroupingEnabled = True And Fix(GetWaitingCallCountInput().TextNoComma) > 0 Then

                S_시작GPS경도 = GroupCallGrid.Rows(줄번호).Cells("출-경도").Value.ToString.Trim
                S_시작GPS위도 = GroupCallGrid.Rows(줄번호).Cells("출-위도").Value.ToString.Trim
                Dim S_기사기준거리시간 As String = ""
                For 인덱스 = 0 To WaitingCallGrid.RowCount - 1
                    Dim S_시작GPS경도200 As String = WaitingCallGrid.Rows.Item(인덱스).Cells("대기호출지경도").Value.ToString.Trim
                    Dim S_시작GPS위도200 As String = WaitingCallGrid.Rows.Item(인덱스).Cells("대기호출지위도").Value.ToString.Trim

                    ' Waiting calls with a blank coordinate get "-" and are never tagged.
                    If S_시작GPS경도200.Trim = "" Or S_시작GPS위도200.Trim = "" Then
                        S_기사기준거리시간 = "-"
                    Else
                        S_기사기준거리시간 = "" & Fix(ScriptTools.Helpers.HaversineDistance(MAPNormalizeCoordinates(S_시작GPS경도), MAPNormalizeCoordinates(S_시작GPS위도), MAPNormalizeCoordinates(S_시작GPS경도200), MAPNormalizeCoordinates(S_시작GPS위도200)))
                    End If
                    If S_기사기준거리시간 <> "-" Then
                        If Fix(S_기사기준거리시간) <= Me._maxTravelMinutes And Fix(S_기사기준거리시간) > 0 Then
                            WaitingCallGrid.Rows.Item(인덱스).Cells("자동분배_시간분").Value = StringTable.StringTable.GetResourceString(496988)
                        End If
                    End If
                Next
            End If

            ' A busy row-selection pass forces every row onto the map.
            If Me.IsRowSelectionBusy = True Then
                행_검색됨 = True
            Else
            End If

            Dim S_상점출력 As Boolean = False
            If GroupCallGrid.Rows(줄번호).Selected = True Or Me.SelectedCallNumber <> "" Or Me.SelectedAgencyCode <> "" Or Me.SelectedIconKey.Trim <> "" Then

                ' An icon key match on 대표번호 comes first; store-name and branch-name matches count
                ' only when no icon key is set.
                If Me.SelectedIconKey.Trim <> "" And GroupCallGrid.Rows(줄번호).Cells("대표번호").Value.ToString.Trim = Me.SelectedIconKey Then
                    행_검색됨 = True
                    S_상점출력 = True
                Else
                    If GroupCallGrid.Rows(줄번호).Cells("상점명").Value.ToString.Trim = Me.SelectedCallNumber And Me.SelectedIconKey.Trim = "" Then
                        행_검색됨 = True
                        S_상점출력 = True
                    Else
                        If GroupCallGrid.Rows(줄번호).Cells("지점명").Value.ToString.Trim = Me.SelectedAgencyCode And Me.SelectedIconKey.Trim = "" Then
                            행_검색됨 = True
                            S_상점출력 = True
                        End If
                    End If
                End If
            End If

            ' Column 0 is a check-box cell; a checked row is always drawn and flagged for store
            ' output.
            If GroupCallGrid.Rows(줄번호).Cells(0).Value = True Then
                행_검색됨 = True
                S_상점출력 = True
            End If

            If 행_검색됨 = True Then
                지도표시_상점_목적지_대기콜_20250625(줄번호, S_선택상점, S_거리숫자, S_상점출력)
                ' S_상점위치 is concatenated with no separator, in grid row order.
                If S_선택상점.Trim <> "" Then S_상점위치 = S_상점위치 & S_선택상점
            Else
            End If
        Next

        ' _lastCallKey is raised only after the loop, so every row in this pass is compared
        ' against the same starting key.
        If S_최대순번 > Me._lastCallKey Then
            Me._lastCallKey = S_최대순번
        End If

        ' The icon key, busy flag and agency code apply to one pass only and are cleared here;
        ' SelectedCallNumber stays set.
        Me.SelectedIconKey = ""
        Me.IsRowSelectionBusy = False
        Me.SelectedAgencyCode = ""
    End Sub

	''' <summary>
	''' The four movable panels share one hover pattern: cyan on enter, back to RGB 230,255,230 on
	''' leave.
	''' </summary>
	Private Sub OnFirstPanelMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelFirst().BackColor = Color.Cyan
	End Sub
	
	Private Sub OnFirstPanelMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelFirst().BackColor = Color.FromArgb(230, 255, 230)
	End Sub
	
	Private Sub OnSecondPanelMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelSecond().BackColor = Color.Cyan
	End Sub
	
	Private Sub OnSecondPanelMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelSecond().BackColor = Color.FromArgb(230, 255, 230)
	End Sub
	
	Private Sub OnThirdPanelMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelThird().BackColor = Color.Cyan
	End Sub
	
	Private Sub OnThirdPanelMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelThird().BackColor = Color.FromArgb(230, 255, 230)
	End Sub
	
	Private Sub OnFourthPanelMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelFourth().BackColor = Color.Cyan
	End Sub
	
	Private Sub OnFourthPanelMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelFourth().BackColor = Color.FromArgb(230, 255, 230)
	End Sub
	
	Private Sub OnStatusFilterClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		' Late-bound access to Name, so the sender must expose a Name property.
		Dim S_컨트롤명 As String = sender.Name
		
		' Each known control name stores its own _agencyIndex (3, 2, 1, 0 or 9) and unchecks a set
		' of the other status and auto-assign boxes. An unknown name changes nothing here but
		' still runs the refresh below.
		Select Case S_컨트롤명
            Case "가가가까까_가"
                _agencyIndex = 3
                PriorityCheckBox.Checked = False
                ReserveCheckBox.Checked = False
                GetAutoAssignCheckBox2().Checked = False
                AutoAssignCheckBox.Checked = False
			Case "나나나우우_가"
                _agencyIndex = 2
                HoldCheckBox.Checked = False
                ReserveCheckBox.Checked = False
                GetAutoAssignCheckBox2().Checked = False
                AutoAssignCheckBox.Checked = False
			Case "다다나나나_가"
                _agencyIndex = 1
                HoldCheckBox.Checked = False
                PriorityCheckBox.Checked = False
                GetAutoAssignCheckBox2().Checked = False
                AutoAssignCheckBox.Checked = False
			Case "마마라라라_가"
                _agencyIndex = 0
                HoldCheckBox.Checked = False
                PriorityCheckBox.Checked = False
                ReserveCheckBox.Checked = False
                AutoAssignCheckBox.Checked = False
            Case "마마라라라_가패배자"
                _agencyIndex = 9
                HoldCheckBox.Checked = False
                PriorityCheckBox.Checked = False
                ReserveCheckBox.Checked = False
                GetAutoAssignCheckBox2().Checked = False
			Case Else
		End Select
		
		RefreshGridRows()
		
		' The refresh timer is stopped after a manual filter change, then the map is redrawn once
		' with an empty argument.
		GetRefreshTimer().Stop()
		
        기사_전체기사_위치_지도표시하기_20250625("")
	End Sub

    Private Sub HideFourthPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetMovablePanelFourth().Visible = False
    End Sub

	Public Sub 해당기사_진행_전표_읽어오기(ByVal S_기사명 As String)
		' A blank driver name leaves CallGrid and the counters untouched.
		If S_기사명.Trim = "" Then
			Exit Sub
		End If
		
		
		Dim SB_명령문 As String = ""
		
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497128)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497148)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497174)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497204)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497264)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497324)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497384)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497444)
		SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497482)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497518)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497544)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497568)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497594)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497616)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497644)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497688)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497730)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497798)
        SB_명령문 = SB_명령문 & StringTable.StringTable.GetResourceString(497822)
		' Single quotes in the name are doubled so the name stays inside the SQL string literal.
		SB_명령문 = SB_명령문 & "기사명='" & S_기사명.Replace("'", "''") & "' "

		SB_명령문 = SB_명령문 & "ORDER BY 순번 ASC "
		
		' DBconnection_전표 runs before the query; if GetDatatable returns False, the method returns
		' before CallGrid is rebound.
		DBconnection_전표()
		If DataAccess2.ServerRegistry.Server19.GetDatatable(SB_명령문, _agencyAdapter, _agencyTable) = False Then
			Exit Sub
		End If
		
		Try
			CallGrid.VirtualMode = True
			App.Configuration.RecordLoader.SetGridInternalProperty(CallGrid, True)
			
			_agencyBindingSource.DataSource = _agencyTable
			_agencyBindingSource.Filter = ""
			' Binding goes through _agencyBindingSource with its filter cleared, so every loaded
			' row is shown.
			CallGrid.DataSource = _agencyBindingSource
			
		Catch ex As Exception
			
		Finally
			' Any exception during binding is swallowed, and _isBusy is cleared either way.
			_isBusy = False
		End Try
		
		CallGrid.Columns.Item("도착일시").Width = 80
		
		' The "#,###" format adds thousands separators, so 12345 shows as 12,345 and 0 shows as
		' empty.
		CallGrid.Columns.Item("순번").DefaultCellStyle.Format = "#,###"
			
		CallGrid.Columns.Item("순번").Width = 70
		CallGrid.Columns.Item(StringTable.StringTable.GetResourceString(498094)).Width = 300
		
		CallGrid.Columns.Item("진행일시").Visible = False
		
		CallGrid.ClearSelection()

		' The four counters are reset before counting, so they reflect only this driver's current
		' rows.
		_groupOneEnabled = 0
		_assignedCount = 0
		_completedCount = 0
		_groupFourEnabled = 0
		
		Dim R_DR As DataRow
		For Each R_DR In _agencyTable.Rows
			
			Dim S_진행상태 As String
			Dim S_배차방식 As String
			
			S_진행상태 = R_DR("진행상태").ToString.Trim
			S_배차방식 = R_DR("소속명").ToString.Trim
			
			' Only an exact, trimmed "완료" status is counted.
			Select Case S_진행상태
				Case "완료"
					
					_groupFourEnabled = _groupFourEnabled + 1
			End Select
			
			
			' Each slip adds to at most one affiliation counter, chosen by its trimmed 소속명; other
			' values are not counted.
			Select Case S_배차방식
				Case "SNB"
					
					_groupOneEnabled = _groupOneEnabled + 1
				Case "SAFE"
					
					_assignedCount = _assignedCount + 1
				Case "KARA"
					
					_completedCount = _completedCount + 1
			End Select
			
		Next
	End Sub
End Class
End Namespace
