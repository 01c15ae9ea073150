Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the rows from the last successful load. The same table object is bound to OrderGrid
	''' here and to the OrderGrid of frm_2_택배전산접수_C, so both grids show one shared set of rows.
	''' </summary>
	Dim _driverTable2 As DataTable
	''' <summary>
	''' Passed to GetDatatable together with _driverTable2 on every load in 기사배정읽어오기_A.
	''' </summary>
	Dim _dataAdapter3 As SqlDataAdapter
	
	
	
	''' <summary>
	''' Loads the assignment rows and binds them to OrderGrid. It then copies selected columns into
	''' DealerGrid3 row by row, colours cell 1 of each row by its 수신여부 code, and counts each handled
	''' code for the summary labels.
	''' </summary>
	Public Sub 기사배정읽어오기_A()
		
		' One counter per handled 수신여부 code; they start at zero on every call, so the labels
		' reflect only this load.
		Dim int_긴급배차 As Integer = 0
		Dim int_비회원 As Integer = 0
		Dim int_회원 As Integer = 0
		Dim int_외상회원 As Integer = 0
		Dim int_고정회원 As Integer = 0
		Dim int_오픈 As Integer = 0
		
		
		' Continues only if at least one of IsAdmin, IsManager, ContentPanel2.Visible or
		' IsOperator is true; otherwise it returns before any grid, label or flag changes.
		If (AppGlobals.GlobalState.IsAdmin Or AppGlobals.GlobalState.IsManager Or ContentPanel2.Visible Or AppGlobals.GlobalState.IsOperator) = False Then Exit Sub
		
		Dim d1 As String = ""
		
		' From here a runtime error moves on to the next statement, so a missing column or failed
		' conversion in one row skips only that statement instead of ending the load.
		On Error Resume Next
		
		' Reference time against which each row's 기사입력일 is measured for 경과일.
		Dim sdate As String = ScriptTools.Helpers.FormatCurrentTimestamp()
		
		Dim strSQL As String
		Dim 기사SQL As String
		
		
		' The query is assembled from resource pieces in a fixed order; the highlight checkbox
		' inserts one extra piece here, and the filter and closing pieces below depend on
		' logQueries.
		strSQL = StringTable.StringTable.GetResourceString(705658)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(705678)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(705704)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(705882)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(705974)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706128)
		
		If GetHighlightCheckBox().Checked Then
			strSQL = strSQL & StringTable.StringTable.GetResourceString(706206)
		End If
		
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706372)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706412)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706438)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706598)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706682)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706764)
		strSQL = strSQL & StringTable.StringTable.GetResourceString(706798)
		
		기사SQL = ""
		' When up_x is set, 기사SQL limits rows to the 기사CODE in up_code; it is appended only in the
		' branch where logQueries is false.
		If AppGlobals.GlobalState.up_x Then
			기사SQL = " AND 기사CODE=" & AppGlobals.GlobalState.up_code & " "
		End If
		
		
		' With logQueries on, the filter value is _callGroupName when ItemTotal is 1. Otherwise it
		' is loginCode when every or no customer-grid row is selected and _selectedCodes is empty
		' (for example RowCount 10 with _selectedCount 10 or 0), and _branchCode2 in any other
		' case.
		If AppGlobals.GlobalState.logQueries Then
			If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
				strSQL = strSQL & StringTable.StringTable.GetResourceString(706878) & _callGroupName & StringTable.StringTable.GetResourceString(706918)
			Else
				If (GetCustomerGrid().RowCount = _selectedCount Or _selectedCount = 0) And _selectedCodes = "" Then
					strSQL = strSQL & StringTable.StringTable.GetResourceString(706930) & AppGlobals.GlobalState.loginCode & StringTable.StringTable.GetResourceString(707044)
				Else
					strSQL = strSQL & StringTable.StringTable.GetResourceString(707056) & _branchCode2 & StringTable.StringTable.GetResourceString(707096)
				End If
			End If
		Else
			strSQL = strSQL & StringTable.StringTable.GetResourceString(707108) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(707142) & 기사SQL
		End If
		
		strSQL = strSQL & StringTable.StringTable.GetResourceString(707150)
		
		' The closing piece is one of four, picked by both logQueries and the highlight checkbox.
		If AppGlobals.GlobalState.logQueries Then
			If GetHighlightCheckBox().Checked Then
				strSQL = strSQL & StringTable.StringTable.GetResourceString(707192)
			Else
				strSQL = strSQL & StringTable.StringTable.GetResourceString(707338)
			End If
		Else
			If GetHighlightCheckBox().Checked Then
				strSQL = strSQL & StringTable.StringTable.GetResourceString(707434)
			Else
				strSQL = strSQL & StringTable.StringTable.GetResourceString(707576)
			End If
		End If
		
		
		' On failure the full query text is logged with DatabaseName, SlipDate and branchName, and
		' the method returns without rebinding the grids.
		If DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, _dataAdapter3, _driverTable2) = False Then
			App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, StringTable.StringTable.GetResourceString(707668) & strSQL)
			Exit Sub
		End If
		
		' Both forms' OrderGrid bind the same table; DoEvents processes pending window messages
		' before RowCount is read.
		OrderGrid.DataSource = _driverTable2
		frm_2_택배전산접수_C.OrderGrid.DataSource = _driverTable2
		Application.DoEvents()
		Dim i As Integer
		Dim max_ssn As Integer = OrderGrid.RowCount
		
		' An empty result leaves DealerGrid3, the labels and _listLoaded as they were.
		If max_ssn < 1 Then Exit Sub
		
		
		' Column 0 receives 기사CODE and is shown with "f0", a fixed-point format with no decimals.
		DealerGrid3.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DealerGrid3.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DealerGrid3.Columns(0).DefaultCellStyle.Format = "f0"
		기사명_SIZE_조절하기_20240607()
		
		
		'초기화
		DealerGrid3.RowCount = max_ssn
		' The second form's DealerGrid3 is sized only when 접수처분리응답 is set; the per-row copies into
		' it use the same flag.
		If AppGlobals.GlobalState.접수처분리응답 Then
			frm_2_택배전산접수_C.DealerGrid3.RowCount = max_ssn
		End If
		
		' The loop counts from 1, so every grid access uses i - 1; the zero-based index i - 1 is
		' also what goes into DealerGrid3 column 3.
		For i = 1 To max_ssn
			
			Dim 접수상태 As Integer = 0
			' Most values are read by column name, but chulgo_ss and 로그색 are read by position 0
			' and 5, so they depend on the query's column order.
			Dim 기사번호 As String = OrderGrid.Rows(i - 1).Cells(StringTable.StringTable.GetResourceString(707706)).Value.ToString
			Dim chulgo_ss As String = OrderGrid.Rows(i - 1).Cells(0).Value.ToString
			Dim 기사CODE As String = OrderGrid.Rows(i - 1).Cells("기사CODE").Value.ToString
			Dim sang_ss As String = OrderGrid.Rows(i - 1).Cells("상점CODE").Value.ToString
			Dim s_chulbal As Integer = CInt(OrderGrid.Rows(i - 1).Cells("출고시간").Value)
			Dim 로그색 As String = CStr(OrderGrid.Rows(i - 1).Cells(5).Value)
			
			접수상태 = CInt(OrderGrid.Rows(i - 1).Cells("수신여부").Value)
			
			' Runs only on the first load of this form instance, because _listLoaded is set True
			' after the loop. Each row sends one statement built from its zero-based index and
			' s_chulbal, so the third row sends index 2. A result of -1 shows a critical message,
			' and the loop still continues.
			If _listLoaded = False Then
				If AppGlobals.GlobalState.logQueries Then
					strSQL = StringTable.StringTable.GetResourceString(707764)
					strSQL = strSQL & StringTable.StringTable.GetResourceString(707806) & CStr(i - 1) & StringTable.StringTable.GetResourceString(707832) & CStr(s_chulbal)
					If DataAccess2.ServerRegistry.Database.ExecuteSQL(strSQL) = -1 Then
						MsgBox(StringTable.StringTable.GetResourceString(707862), MsgBoxStyle.Critical)
					End If
				Else
					strSQL = StringTable.StringTable.GetResourceString(707918)
					strSQL = strSQL & StringTable.StringTable.GetResourceString(707960) & CStr(i - 1) & StringTable.StringTable.GetResourceString(707982) & CStr(s_chulbal)
					If DataAccess2.ServerRegistry.Database.ExecuteSQL(strSQL) = -1 Then
						MsgBox(StringTable.StringTable.GetResourceString(708012), MsgBoxStyle.Critical)
					End If
				End If
			End If
			
			' DealerGrid3 column layout: 0 code, 1 기사번호, 2 상점CODE, 3 row index, 4 출고시간, 5 로그색. The
			' second form receives the first three and puts 로그색 in its column 3.
			DealerGrid3.Rows(i - 1).Cells(1).Value = 기사번호
			DealerGrid3.Rows(i - 1).Cells(0).Value = 기사CODE
			DealerGrid3.Rows(i - 1).Cells(2).Value = sang_ss
			DealerGrid3.Rows(i - 1).Cells(3).Value = i - 1
			DealerGrid3.Rows(i - 1).Cells(4).Value = s_chulbal
			DealerGrid3.Rows(i - 1).Cells(5).Value = 로그색
			
			If AppGlobals.GlobalState.접수처분리응답 Then
				frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(1).Value = 기사번호
				frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(0).Value = 기사CODE
				frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(2).Value = sang_ss
				frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(3).Value = 로그색
			End If
			
			' 기사입력일 is reduced to a yyyy-MM-dd date string, and 경과일 is its DateDiff to sdate using
			' the interval given by the resource string.
			d1 = Format(OrderGrid.Rows(i - 1).Cells("기사입력일").Value, "yyyy-MM-dd")
			Dim 경과일 As Integer = CInt(DateDiff(StringTable.StringTable.GetResourceString(708122), d1, sdate))
			' Code 99 is pink and counted as 긴급. Codes 2 to 5 each get their own colour and
			' counter, in DealerGrid3 only. Any other value leaves the cell unstyled and
			' uncounted.
			Select Case 접수상태
				Case 99
					DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
					int_긴급배차 += 1
					
				Case 1
					' For example, 경과일 2 turns the row green, counts it as 일반 and keeps 수신여부 "1".
					' 경과일 3 or more turns it white, is not counted, and writes "0" back through
					' the bound OrderGrid cell.
					If 경과일 < 3 Then
						DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
						OrderGrid.Rows(i - 1).Cells("수신여부").Value = "1"
						frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
						int_비회원 += 1
					Else
						DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.White
						OrderGrid.Rows(i - 1).Cells("수신여부").Value = "0"
						frm_2_택배전산접수_C.DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.White
					End If
				Case 2
					int_회원 += 1
					DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.FromArgb(255, 193, 45)
				Case 3
					int_외상회원 += 1
					DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.Cyan
				Case 4
					int_고정회원 += 1
					DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.FromArgb(254, 255, 5)
					
				Case 5
					int_오픈 += 1
					DealerGrid3.Rows(i - 1).Cells(1).Style.BackColor = System.Drawing.Color.Gainsboro
					
					
				Case Else
					
					
					
			End Select
			
			
			
		Next 
		
		' Each label shows one counter followed by "건"; 일반 is the count of code-1 rows that are
		' under the 경과일 limit.
		GetHintLabel2().Text = "일반=" & CStr(int_비회원) & "건"
		GetTotalLabel().Text = "긴급=" & CStr(int_긴급배차) & "건"
		GetMemberLabel().Text = "회원=" & CStr(int_회원) & "건"
		GetFooterLabel().Text = "고정=" & CStr(int_고정회원) & "건"
		GetHeaderLabel3().Text = "외상=" & CStr(int_외상회원) & "건"
		GetTitleLabel4().Text = StringTable.StringTable.GetResourceString(708258) & CStr(int_오픈) & StringTable.StringTable.GetResourceString(708272)
		' Marks the list as loaded so later calls skip the per-row statements; this is set before
		' 선택기사접수현황보기 runs.
		_listLoaded = True
		Call 선택기사접수현황보기()
		
		
		If AppGlobals.GlobalState.접수처분리응답 Then
			frm_2_택배전산접수_C.DealerGrid3.ClearSelection()
		End If
		' When 상세보기연동 is set, every DealerGrid3 cell is copied by index into the detail form. The
		' loop follows DealerGrid3.ColumnCount, so the detail grid needs at least as many columns.
		' max_ssn is always positive here because of the earlier exit.
		If AppGlobals.GlobalState.상세보기연동 Then
			If max_ssn > 0 Then
				frm_2_택배전산접수_C_상세.DealerGrid3.RowCount = max_ssn
				Dim j As Integer
				Dim k As Integer
				For j = 0 To max_ssn - 1
					For k = 0 To DealerGrid3.ColumnCount - 1
						frm_2_택배전산접수_C_상세.DealerGrid3.Rows(j).Cells(k).Value = DealerGrid3.Rows(j).Cells(k).Value
					Next 
				Next 
			Else
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Reloads by calling 기사배정읽어오기 and then 기사배정읽어오기_갱신_20210109, in that order.
	''' </summary>
	Private Sub OnRefreshClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		
		Call 기사배정읽어오기()
		Call 기사배정읽어오기_갱신_20210109()
		
		
	End Sub
	
	''' <summary>
	''' Checking the highlight box first unchecks the mark and active checkboxes, so the reload
	''' never runs with them set together.
	''' </summary>
	Private Sub OnFilterCheckClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If GetHighlightCheckBox().Checked Then
			GetMarkCheckBox().Checked = False
			Me.GetActiveCheckBox10().Checked = False
		End If
		
		Call 기사배정읽어오기()
		Call 기사배정읽어오기_갱신_20210109()
		
		
	End Sub
	
	Private Sub OnNoOpEventA(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	Private Sub OnNoOpEventB(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	Private Sub OnNoOpEventC(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	''' <summary>
	''' When the highlight box is checked, both it and the mark box are cleared before the reload
	''' runs.
	''' </summary>
	Private Sub OnUncheckAndRefresh(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		If GetHighlightCheckBox().Checked Then
			GetMarkCheckBox().Checked = False
			GetHighlightCheckBox().Checked = False
		End If
		
		Call 기사배정읽어오기()
		Call 기사배정읽어오기_갱신_20210109()
		
	End Sub
	
	''' <summary>
	''' Rebuilds the agent time filters, clears the result grids, and runs the statistics steps in a
	''' fixed order. The filters stay empty unless EnabledCheckBox is checked and at least one of
	''' the four up-downs is nonzero.
	''' </summary>
	Public Sub 통계내용보기()
		
		Dim Date_String_conv As String = ""
		
		_agentFilterName = ""
		_agentFilterCode = ""
		
		If EnabledCheckBox.Checked = True Then
			If OffsetUpDown.Value = 0 And PageSizeUpDown.Value = 0 And LimitUpDown.Value = 0 And RateUpDown.Value = 0 Then
			Else
				' Mid(Str(100 + v).Trim(), 2, 2) zero-pads a value to two digits: 7 gives "107",
				' which gives "07". This holds for values 0 to 99.
				_agentFilterName = Me.FirstMaskedTextBox.Text & StringTable.StringTable.GetResourceString(708278) & Mid(Str(100 + Me.OffsetUpDown.Value).Trim(), 2, 2) & StringTable.StringTable.GetResourceString(708284) & Mid(Str(100 + Me.PageSizeUpDown.Value).Trim(), 2, 2)
				_agentFilterCode = Me.SecondMaskedTextBox.Text & StringTable.StringTable.GetResourceString(708290) & Mid(Str(100 + Me.LimitUpDown.Value).Trim(), 2, 2) & StringTable.StringTable.GetResourceString(708296) & Mid(Str(100 + Me.RateUpDown.Value).Trim(), 2, 2)
			End If
		End If
		
		
		
		GetContentGrid().Columns.Clear()
		DetailGrid.RowCount = 0
		ItemGrid.RowCount = 0
		Call 접수통계집계보기()
		Call 원본자료읽기_통계일자_20160426()
		' DealerGrid is sorted by CODE before 기사통계_20160426 and re-sorted by 구분 before
		' 상점통계_20160426; each step expects its own order.
		GetDealerGrid().Sort(GetDealerGrid().Columns("CODE"), System.ComponentModel.ListSortDirection.Ascending)
		Call 기사통계_20160426()
		GetDealerGrid().Sort(GetDealerGrid().Columns("구분"), System.ComponentModel.ListSortDirection.Ascending)
		Call 상점통계_20160426()
		
	End Sub
	
	Private Sub OnNoOpEventD(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	Private Sub OnOpenMessageDialog(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		' Opens the message dialog modally, so this form waits until it is closed.
		frm_1_메세지전송_240924.ShowDialog()
	End Sub
	
	Private Sub OnNoOpEventE(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	''' <summary>
	''' The picture appears on the third click, after which the counter resets: clicks 1 and 2 do
	''' nothing, and click 3 shows it.
	''' </summary>
	Private Sub OnClickCountReveal(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		_clickCount2 = _clickCount2 + 1
		If _clickCount2 > 2 Then
			_clickCount2 = 0
			GetBarcodePicture().Visible = True
		Else
		End If
	End Sub
	
	
	
	''' <summary>
	''' Resets the counter, so only clicks with no reset event between them add up toward the
	''' reveal.
	''' </summary>
	Private Sub OnResetClickCount(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		_clickCount2 = 0
	End Sub
End Class
End Namespace
