' Two separate jobs live in this part of the form: saving a cancel slip, and two draggable
' splitters whose layout is kept in a file. The save writes a zero-amount sales row and flags the
' partner in tSan. It then looks up the newest zero-amount keys for the dealer and the partner,
' records a cancellation request, and publishes a statement-cancel insert over MQTT. While
' dragging, the splitters widen DragPanel or HandlePanel. On release they reposition FooterPanel2
' and write six layout values plus a marker to a text file, which the reader restores.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
	Inherits Form

	''' <summary>
	''' A save proceeds only when this is 2; any other value shows a message and stops.
	''' </summary>
	Private _queryState As Integer
	''' <summary>
	''' Last mouse X seen during a left drag, so each move adds only the change since the previous
	''' event.
	''' </summary>
	Private _leftDragStartX As Integer
	Private _rightDragStartX As Integer

	Private Sub OnSaveSlipClick(ByVal sender As Object, ByVal e As EventArgs)
		' Any failing statement ends the save with a message, so a failed insert or parse does
		' stop the later inserts, the publish and the notification.
		On Error GoTo 저장오류
		' Monitoring is switched on before the checks below, so it stays on even when the save
		' stops early.
		_isMonitoring = True
		Call 감시상태변경()

		If _queryState <> 2 Then
			MsgBox("조회후 변경버튼을 클릭해 주세요", MsgBoxStyle.Critical)
			Exit Sub
		End If

		' Only a 7-character dealer code goes on; any other length returns without a message.
		If _dealerCode <> "" And _dealerCode.Length = 7 Then
		Else
			Exit Sub
		End If

		Dim 점_총금액 As Long
		Dim 사장님_총금액 As Long

		Dim Sql As String = ""

		' NowDate comes from the database server and stamps the notification, request and
		' statement rows, while 완료시간 uses the local clock for the sales row.
		Dim NowDate As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()

		Dim 완료시간 As String = Format(Now, "yyyy-MM-dd HH:mm:ss")

		Sql = "INSERT 전산매출 ( 완료일, "
		Sql += " 총수량,총금액,지급현금,지급카드,청구금액, "
		Sql += " 결제구분,거래처,거래처코드 ) VALUES( '" & 완료시간 & "', "
		Sql += " 1, 0, 0, 0 , 0, "
		Sql += " '기타'"
		Sql += " , "
		' 거래처 is the dealer code with the row name appended, and the dealer key lookup below
		' matches on this same concatenation.
		Sql += " '" & Replace(_dealerCode, "'", "''") & Replace(_selectedRowName, "'", "''") & "', "
		Sql += " '" & Replace(_dealerCode, "'", "''") & "' ) ; SELECT SCOPE_IDENTITY()"

		If DataAccess2.ServerRegistry.Server01.ExecuteSQL(Sql) = 1 Then
		Else
		End If

		DataAccess2.ServerRegistry.Server01.ExecuteSQL("UPDATE tSan SET 전산매출 = 1 WHERE 거래처코드='" & Replace(_partnerCode, "'", "''") & "' ")

		ItemNotification.ItemNotifier.NotifyItems(NowDate)

		' Sorting by sKey descending puts the most recent zero-amount row for this dealer and name
		' first.
		Dim 점_전산매출KEY As String
		점_전산매출KEY = "Select sKey from 전산매출 Where 총금액=0"
		점_전산매출KEY += " and 거래처코드='" & Replace(_dealerCode, "'", "''") & "' and 거래처='" & Replace(_dealerCode, "'", "''") & Replace(_selectedRowName, "'", "''") & "' order by sKey desc"
		점_총금액 = Long.Parse("" & DataAccess2.ServerRegistry.Server01.GetOneValue(점_전산매출KEY))

		' This lookup filters on partner code only, not on 거래처 or sort order.
		Dim 사장님_전산매출KEY As String
		사장님_전산매출KEY = "Select sKey from 전산매출 Where 총금액=0"
		사장님_전산매출KEY += " and 거래처코드='" & Replace(_partnerCode, "'", "''") & "'"
		사장님_총금액 = Long.Parse("" & DataAccess2.ServerRegistry.Server01.GetOneValue(사장님_전산매출KEY))

		' The request batch is built in shared global state, so it stays readable after this
		' method returns; it also repeats the tSan flag update.
		AppGlobals.GlobalState.RequestSql = ""
		AppGlobals.GlobalState.RequestSql += "INSERT ARS접수( "
		AppGlobals.GlobalState.RequestSql += " 접수,입력,완료시간,거래처코드,거래처,수금담당자, "
		AppGlobals.GlobalState.RequestSql += " 총금액,전산매출Key ) Values ( "
		AppGlobals.GlobalState.RequestSql += " '취소',0,'" & NowDate & "',"
		AppGlobals.GlobalState.RequestSql += " '" & Replace(_partnerCode, "'", "''") & "',"
		AppGlobals.GlobalState.RequestSql += " '" & Replace(_selectedRowName, "'", "''") & "',"
		AppGlobals.GlobalState.RequestSql += " '" & Replace(RowRemarkText, "'", "''") & "',"
		AppGlobals.GlobalState.RequestSql += " 0,"
		AppGlobals.GlobalState.RequestSql += " 0 )"
		AppGlobals.GlobalState.RequestSql += " ;"
		AppGlobals.GlobalState.RequestSql += " UPDATE tSan SET 전산매출 = 1 WHERE 거래처코드='" & Replace(_partnerCode, "'", "''") & "' "
		AppGlobals.GlobalState.RequestSql += " ; SELECT SCOPE_IDENTITY()"

		If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.RequestSql) = -1 Then

		Else

		End If

		' The topic is tSan followed by the channel number, so channel 3 gives tSan3.
		Dim Reqtbl格 As String = "tSan" & CStr(AppGlobals.GlobalState.ChannelNo)


		' The partner key goes into 전산KEY and the dealer key into 금액.
		Dim 거래명세취소Sql As String = ""

		거래명세취소Sql = "INSERT 거래명세 ( 구분,전산KEY,금액,처리일 ) VALUES ( '취소', " & 사장님_총금액 & ", " & 점_총금액 & ", '" & NowDate & "' )"

		' The statement insert is sent as the message body, not executed on Server01.
		Mqtt.Bridge.MqttService.Publish(Reqtbl格, 거래명세취소Sql)

		' This is cleared only when the save reaches this point; an error leaves it unchanged.
		_callWaitState = 0

		전표가들어왔을경우_2023()
		Exit Sub

저장오류:
		MsgBox(Err.Description, MsgBoxStyle.Critical)

	End Sub

	Private Sub OnLeftSplitterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

		' A drag starts only with the left button within 10 pixels of the right edge; with width
		' 200, e.X 207 starts one and e.X 215 does not.
		If e.Button = MouseButtons.Left AndAlso Math.Abs(e.X - DragPanel.Width) <= 10 Then
			_isResizingLeft = True
			_leftDragStartX = e.X
		End If

	End Sub

	Private Sub OnLeftSplitterMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

		If Math.Abs(e.X - DragPanel.Width) <= 5 Then
			DragPanel.Cursor = Cursors.SizeWE
		Else
			DragPanel.Cursor = Cursors.Default
		End If

		If _isResizingLeft Then
			' With start 200 and e.X 212 the panel grows by 12 and the start becomes 212.
			Dim Delta As Integer = e.X - _leftDragStartX
			DragPanel.Width += Delta
			_leftDragStartX = e.X
		End If

	End Sub

	Private Sub OnLeftSplitterMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		_isResizingLeft = False

		' HandlePanel moves only on release, 3 pixels past DragPanel's right edge.
		HandlePanel.Left = DragPanel.Left + DragPanel.Width + 3

		FooterPanel2.Left = DragPanel.Left + DragPanel.Width + HandlePanel.Width + 5
		' FooterPanel2 takes the remaining width: tab 1000, handle 300, drag 200 gives
		' 1000-300-200-21 = 479.
		FooterPanel2.Width = MainTabControl.Width - HandlePanel.Width - DragPanel.Width - 21

		기사_상점_대리점입출내역_위치저장()

	End Sub

	Private Sub OnRightSplitterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

		' Same edge test as the left splitter, measured against HandlePanel's width.
		If e.Button = MouseButtons.Left AndAlso Math.Abs(e.X - HandlePanel.Width) <= 10 Then
			_isResizingRight = True
			_rightDragStartX = e.X
		End If

	End Sub

	Private Sub OnRightSplitterMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

		If Math.Abs(e.X - HandlePanel.Width) <= 5 Then
			HandlePanel.Cursor = Cursors.SizeWE
		Else
			HandlePanel.Cursor = Cursors.Default
		End If

		If _isResizingRight Then
			Dim Delta As Integer = e.X - _rightDragStartX
			HandlePanel.Width += Delta
			_rightDragStartX = e.X
		End If

	End Sub

	Private Sub OnRightSplitterMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		_isResizingRight = False

		' A right drag moves only FooterPanel2; DragPanel and HandlePanel positions stay as they
		' are.
		FooterPanel2.Left = DragPanel.Left + DragPanel.Width + HandlePanel.Width + 5
		FooterPanel2.Width = MainTabControl.Width - HandlePanel.Width - DragPanel.Width - 21

		기사_상점_대리점입출내역_위치저장()

	End Sub

#Region " 기사_상점_대리점입출내역크기 "

	Public Sub 기사_상점_대리점입출내역_위치읽기()
		' Errors are skipped, so a missing or short file leaves the panels at their designer
		' positions.
		On Error Resume Next
		FileOpen(1, My.Application.Info.DirectoryPath & "\기사_상점_대리점입출내역_위치크기.txt", OpenMode.Input)

		Dim Set改() As Integer
		ReDim Set改(10)

		' Values are read in the order the save writes them; the stored FooterPanel2 width is read
		' but recomputed from the tab width instead.
		For Idx As Integer = 0 To 6
			Input(1, Set改(Idx))
		Next
		FileClose(1)

		' The layout is applied only when the seventh value equals the marker the save writes
		' last.
		If Set改(6) = "20241113" Then
			DragPanel.Left = Val(Set改(0))
			DragPanel.Width = Val(Set改(1))
			HandlePanel.Left = Val(Set改(2))
			HandlePanel.Width = Val(Set改(3))
			FooterPanel2.Left = Val(Set改(4))
			FooterPanel2.Width = MainTabControl.Width - HandlePanel.Width - DragPanel.Width - 21

		End If

	End Sub

	Public Sub 기사_상점_대리점입출내역_위치저장()
		On Error Resume Next
		' Output mode replaces the file on each save with comma-separated values that Input reads
		' back.
		FileOpen(1, My.Application.Info.DirectoryPath & "\기사_상점_대리점입출내역_위치크기.txt", OpenMode.Output)

		Dim sys몇번째 As Integer

		Write(1, DragPanel.Left)
		Write(1, DragPanel.Width)
		Write(1, HandlePanel.Left)
		Write(1, HandlePanel.Width)
		Write(1, FooterPanel2.Left)
		Write(1, FooterPanel2.Width)

		sys몇번째 = 20241113
		Write(1, sys몇번째)
		FileClose(1)

	End Sub

#End Region


End Class
End Namespace
