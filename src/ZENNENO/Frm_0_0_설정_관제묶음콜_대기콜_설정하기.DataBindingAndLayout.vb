' Partial form code that registers three database servers, filters and binds a dispatch call grid,
' colours status cells, arranges the map and grid panels, and saves window and panel positions
' when the form closes. Each DBconnection method overwrites the same GlobalState connection fields
' and then passes them straight to its own ServerRegistry entry, so after any call GlobalState
' holds that last server's values. The agency combo box changes the filter text and starts a poll
' timer. The map resize buttons nudge the movable panels by 15 pixels and restart a shared timer.
Imports System.IO
Imports AppGlobals

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Filter text that is restored when the combo box shows the special entry read from the string
	''' table.
	''' </summary>
	Private _initialFilterText As String
	Private _isGridLayoutPending As Boolean
	''' <summary>
	''' Table that BindDispatchGrid attaches to the binding source behind CallListGrid.
	''' </summary>
	Private _dispatchTable As DataTable

	''' <summary>
	''' Timer restarted by every map resize button, so its tick comes only after the clicks stop for
	''' a full interval.
	''' </summary>
	Public WithEvents Tim_지도크기변경2초 As System.Windows.Forms.Timer

	''' <summary>
	''' The address and database name are each joined from string-table pieces. The ID and password
	''' are not set here; they are read from GlobalState as they already are.
	''' </summary>
	Public Sub DBconnection_관제()
		GlobalState.ConStr_mssql_port = 1433
		GlobalState.ConStr_mssql_address = ""

		Dim addressPart1 As Object = StringTable.StringTable.GetResourceString(471180)
		Dim addressPart2 As Object = StringTable.StringTable.GetResourceString(471188)
		Dim addressPart3 As Object = StringTable.StringTable.GetResourceString(471196)
		GlobalState.ConStr_mssql_address = CStr(addressPart1 & addressPart2 & addressPart3)

		Dim dbPart1 As Object = StringTable.StringTable.GetResourceString(471206)
		Dim dbPart2 As Object = StringTable.StringTable.GetResourceString(471218)
		Dim dbPart3 As Object = StringTable.StringTable.GetResourceString(471234)
		Dim dbPart4 As Object = StringTable.StringTable.GetResourceString(471248)
		GlobalState.ConStr_mssql_db = CStr(dbPart1 & dbPart2 & dbPart3 & dbPart4)

		' The port is 1433 by default and becomes 5606 only when the file at the string-table path
		' exists.
		If File.Exists(StringTable.StringTable.GetResourceString(471258)) Then GlobalState.ConStr_mssql_port = 5606

		DataAccess2.ServerRegistry.Server19.SetServer(GlobalState.ConStr_mssql_address, GlobalState.ConStr_mssql_db, GlobalState.ConStr_mssql_ID, GlobalState.ConStr_mssql_password, GlobalState.ConStr_mssql_port)

	End Sub

	''' <summary>
	''' The filter is rebuilt only when the combo text differs from the last value stored in
	''' _defaultDispatchKey. The poll timer starts on every call, even when nothing changed.
	''' </summary>
	Private Sub OnSearchTextChanged(sender As Object, e As EventArgs)
		If _defaultDispatchKey <> AgencyComboBox.Text Then
			If AgencyComboBox.Text = StringTable.StringTable.GetResourceString(471278) Then
				_filterText = _initialFilterText
			Else
				' The combo text is placed between two string-table fragments to form the filter
				' expression.
				_filterText = StringTable.StringTable.GetResourceString(471290) & AgencyComboBox.Text & StringTable.StringTable.GetResourceString(471296)
			End If
			_defaultDispatchKey = AgencyComboBox.Text
		End If
		GetPollTimer().Start()
	End Sub

	''' <summary>
	''' This follows the same steps as DBconnection_관제 but uses different string-table entries and
	''' registers Server20.
	''' </summary>
	Public Sub DBconnection_기사()
		GlobalState.ConStr_mssql_port = 1433
		GlobalState.ConStr_mssql_address = ""

		Dim addressPart1 As Object = StringTable.StringTable.GetResourceString(471304)
		Dim addressPart2 As Object = StringTable.StringTable.GetResourceString(471312)
		Dim addressPart3 As Object = StringTable.StringTable.GetResourceString(471320)
		GlobalState.ConStr_mssql_address = CStr(addressPart1 & addressPart2 & addressPart3)

		Dim dbPart1 As Object = StringTable.StringTable.GetResourceString(471330)
		Dim dbPart2 As Object = StringTable.StringTable.GetResourceString(471342)
		Dim dbPart3 As Object = StringTable.StringTable.GetResourceString(471358)
		Dim dbPart4 As Object = StringTable.StringTable.GetResourceString(471372)
		GlobalState.ConStr_mssql_db = CStr(dbPart1 & dbPart2 & dbPart3 & dbPart4)

		If File.Exists(StringTable.StringTable.GetResourceString(471382)) Then GlobalState.ConStr_mssql_port = 5606

		DataAccess2.ServerRegistry.Server20.SetServer(GlobalState.ConStr_mssql_address, GlobalState.ConStr_mssql_db, GlobalState.ConStr_mssql_ID, GlobalState.ConStr_mssql_password, GlobalState.ConStr_mssql_port)

	End Sub

	''' <summary>
	''' This follows the same steps again and registers Server22.
	''' </summary>
	Public Sub DBconnection_전표()
		GlobalState.ConStr_mssql_port = 1433
		GlobalState.ConStr_mssql_address = ""

		Dim addressPart1 As Object = StringTable.StringTable.GetResourceString(471402)
		Dim addressPart2 As Object = StringTable.StringTable.GetResourceString(471410)
		Dim addressPart3 As Object = StringTable.StringTable.GetResourceString(471418)
		GlobalState.ConStr_mssql_address = CStr(addressPart1 & addressPart2 & addressPart3)

		Dim dbPart1 As Object = StringTable.StringTable.GetResourceString(471428)
		Dim dbPart2 As Object = StringTable.StringTable.GetResourceString(471440)
		Dim dbPart3 As Object = StringTable.StringTable.GetResourceString(471456)
		Dim dbPart4 As Object = StringTable.StringTable.GetResourceString(471470)
		GlobalState.ConStr_mssql_db = CStr(dbPart1 & dbPart2 & dbPart3 & dbPart4)

		If File.Exists(StringTable.StringTable.GetResourceString(471480)) Then GlobalState.ConStr_mssql_port = 5606

		DataAccess2.ServerRegistry.Server22.SetServer(GlobalState.ConStr_mssql_address, GlobalState.ConStr_mssql_db, GlobalState.ConStr_mssql_ID, GlobalState.ConStr_mssql_password, GlobalState.ConStr_mssql_port)

	End Sub

	Private Sub BindDispatchGrid()
		CallListGrid.VirtualMode = True
		App.Configuration.RecordLoader.SetGridInternalProperty(CallListGrid, True)
		_dispatchBindingSource.DataSource = _dispatchTable
		' The filter is cleared so that every row in the table is shown, whatever _filterText
		' holds.
		_dispatchBindingSource.Filter = ""
		CallListGrid.DataSource = _dispatchBindingSource

		' Row refresh is skipped when the grid is empty.
		If CallListGrid.RowCount < 1 Then Exit Sub


		RefreshGridRows()
	End Sub

	''' <summary>
	''' Returns an empty string for Nothing or when ToString throws. Otherwise it returns the
	''' trimmed text, so "  A1 " gives "A1".
	''' </summary>
	Private Function ToTrimmedString(ByVal e As Object) As String
		Dim s As String
		Try
			If e Is Nothing Then Return "" ' 처리

			s = e.ToString().Trim()
			Return s ' 처리

		Catch ex As Exception
		End Try

		Return ""

	End Function



	''' <summary>
	''' DateTime is a value type, so Nothing here returns DateTime.MinValue. DBNull, Nothing, blank
	''' text and text that CDate cannot parse all give that value, and callers must compare against
	''' DateTime.MinValue to detect a missing date.
	''' </summary>
	Private Function ParseDateOrMinimum(ByVal value As Object) As DateTime
		Try
			If IsDBNull(value) OrElse value Is Nothing OrElse Trim(value.ToString()) = "" Then Return Nothing
			Return CDate(value)
		Catch ex As Exception
		End Try

		Return Nothing
	End Function


	''' <summary>
	''' Maps status codes 0 to 5 to colours. Boo matters only for status 1, where False gives white,
	''' the same colour as an unknown code. For example, Val=4 gives a bright yellow and Val=9 gives
	''' white.
	''' </summary>
	Private Sub ApplyStatusColor(ByRef cell As DataGridViewCell, ByVal Val As Integer, ByVal Boo As Boolean)
		Try
			Select Case Val
				Case 0
					cell.Style.BackColor = Color.FromArgb(255, 192, 192)
				Case 1
					cell.Style.BackColor = If(Boo, Color.FromArgb(192, 255, 192), Color.White)
				Case 2
					cell.Style.BackColor = Color.FromArgb(255, 193, 45)
				Case 3
					cell.Style.BackColor = Color.Cyan
				Case 4
					cell.Style.BackColor = Color.FromArgb(254, 255, 5)
				Case 5
					cell.Style.BackColor = Color.Gainsboro
				Case Else
					cell.Style.BackColor = Color.White
			End Select
		Catch ex As Exception
			Debug.WriteLine("ERR1: " & ex.Message)
		End Try
	End Sub


	Private Sub OnTopPanelMoved(sender As Object, e As System.EventArgs)
		Dim mp As MovablePanel = CType(sender, MovablePanel)
	End Sub

	Private Sub OnBottomPanelMoved(sender As Object, e As System.EventArgs)
		Dim mp As MovablePanel = CType(sender, MovablePanel)
	End Sub
	Private Sub SaveWindowLayout(sender As Object, e As FormClosingEventArgs)

		' The active flags are cleared before the file write, so they stay cleared even if saving
		' fails.
		_isFormActive = False
		GlobalState.관제묶음콜_화면에보여진_조회중 = False

		Dim strFileName As String
		' The file is overwritten on each close because the writer's append argument is False.
		strFileName = Application.StartupPath & "\프로그램종료시위치.txt"

		Try

			Dim writer As New StreamWriter(strFileName, False, System.Text.Encoding.UTF8)
			' Each line has the form label_left:L_top:T_width:W_height:H. For example, a form at
			' 10,20 sized 800x600 gives "센터 위치 설정_left:10_top:20_width:800_height:600". On the
			' third line, the left value follows the label's colon directly.
			writer.WriteLine("센터 위치 설정_left:" & Me.Left & "_top:" & Me.Top & "_width:" & Me.Width & "_height:" & Me.Height)
			writer.WriteLine("대기콜_left:" & GetMovablePanelFirst().Left & "_top:" & GetMovablePanelFirst().Top & "_width:" & GetMovablePanelFirst().Width & "_height:" & GetMovablePanelFirst().Height)
			writer.WriteLine("관제화면 스프릿터:" & GetMovablePanelSecond().Left & "_top:" & GetMovablePanelSecond().Top & "_width:" & GetMovablePanelSecond().Width & "_height:" & GetMovablePanelSecond().Height)
			writer.WriteLine("관제화면 스프릿터_3컨트롤_left:" & GetMovablePanelThird().Left & "_top:" & GetMovablePanelThird().Top & "_width:" & GetMovablePanelThird().Width & "_height:" & GetMovablePanelThird().Height)
			writer.WriteLine("관제화면 스프릿터_4컨트롤_left:" & GetMovablePanelFourth().Left & "_top:" & GetMovablePanelFourth().Top & "_width:" & GetMovablePanelFourth().Width & "_height:" & GetMovablePanelFourth().Height)
			writer.Close()

		Catch ex As Exception
			' A failure is only reported. The FormClosingEventArgs is not touched, so the form
			' still closes.
			MsgBox("오류가 발생하였습니다." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
		End Try

	End Sub

	''' <summary>
	''' Nothing gives 0, and text that does not parse also gives 0. Parsing uses the invariant
	''' culture's number format (a point as the decimal mark).
	''' </summary>
	Private Function ParseDoubleOrZero(ByVal strStartPoint As String) As Double
		Try
			Return Convert.ToDouble(strStartPoint, Globalization.CultureInfo.InvariantCulture)
		Catch ex As Exception
			Return 0
		End Try
	End Function


	''' <summary>
	''' Two one-shot flags each trigger a layout pass and are cleared afterwards. Later calls do
	''' nothing until a flag is set again.
	''' </summary>
	Private Sub ArrangePanels()
		If _isPopupEnabled Then

			' 지도 크기 변경시 초기화
			GetRightPanel().Left = ClientSize.Width - GetRightPanel().Width
			GetRightPanel().Top = 0
			GetRightPanel().Height = ClientSize.Height


			GetPanelGroupTwo().Top = 50
			GetPanelGroupTwo().Left = 0
			GroupCallGrid.Width = GetPanelGroupTwo().Width

			_isPopupEnabled = False

			GetPanelButtons().Left = 0
			GetPanelButtons().Top = GetPanelGroupTwo().Bottom
			GetPanelButtons().Width = GetRightPanel().Left
			GetPanelButtons().Height = ClientSize.Height - GetPanelGroupTwo().Height + 10

			' The map browser takes the buttons panel's size, so it must be set after that panel.
			GetMapBrowser().Top = 0
			GetMapBrowser().Width = GetPanelButtons().Width
			GetMapBrowser().Height = GetPanelButtons().Height

			' The map info panel is centred on the normalised global map centre coordinates.
			LayoutHelpers.BrowserScriptHelper.ShowInfoPanel(GetMapBrowser(), CStr(MAPNormalizeCoordinates(GlobalState.지도중심_X)), CStr(MAPNormalizeCoordinates(GlobalState.지도중심_Y)), "", "", "", False, False, "")

		End If
		If _isGridLayoutPending Then
			GroupCallGrid.Top = 0
			' The grid is kept 3 pixels narrower than its container.
			GroupCallGrid.Width = GetPanelGroupTwo().Width - 3
			_isGridLayoutPending = False
		End If

	End Sub

	Private Sub ExpandMapHeight(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Tim_지도크기변경2초.Stop()
		' Moving the top up by 15 while adding 15 to the height keeps the second panel's bottom
		' edge fixed, and the first panel gives up the same 15 pixels.
		GetMovablePanelSecond().Top = GetMovablePanelSecond().Top - 15
		GetMovablePanelSecond().Height = GetMovablePanelSecond().Height + 15
		GetMovablePanelFirst().Height = GetMovablePanelFirst().Height - 15
		Tim_지도크기변경2초.Start()
	End Sub

	Private Sub ShrinkMapHeight(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Tim_지도크기변경2초.Stop()
		' This is the reverse of ExpandMapHeight: the second panel's bottom edge stays fixed while
		' the first panel grows by 15.
		GetMovablePanelSecond().Top = GetMovablePanelSecond().Top + 15
		GetMovablePanelSecond().Height = GetMovablePanelSecond().Height - 15
		GetMovablePanelFirst().Height = GetMovablePanelFirst().Height + 15
		Tim_지도크기변경2초.Start()
	End Sub

	Private Sub NarrowMapWidth(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Tim_지도크기변경2초.Stop()
		GetMovablePanelSecond().Width = GetMovablePanelSecond().Width - 15
		GetMovablePanelFirst().Width = GetMovablePanelFirst().Width - 15
		' The third panel moves left by 15 and widens by 15, so its right edge stays fixed while
		' it fills the space freed by the other two panels.
		GetMovablePanelThird().Left = GetMovablePanelThird().Left - 15
		GetMovablePanelThird().Width = GetMovablePanelThird().Width + 15
		Tim_지도크기변경2초.Start()
	End Sub

	Private Sub WidenMapWidth(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Tim_지도크기변경2초.Stop()
		GetMovablePanelSecond().Width = GetMovablePanelSecond().Width + 15
		GetMovablePanelFirst().Width = GetMovablePanelFirst().Width + 15
		' This is the reverse of NarrowMapWidth: the third panel shrinks from the left by the same
		' 15 pixels the other two gain.
		GetMovablePanelThird().Left = GetMovablePanelThird().Left + 15
		GetMovablePanelThird().Width = GetMovablePanelThird().Width - 15
		Tim_지도크기변경2초.Start()
	End Sub

End Class
End Namespace
