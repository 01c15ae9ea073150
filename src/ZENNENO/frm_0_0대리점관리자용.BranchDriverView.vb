Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2
Imports Mqtt.Bridge
Imports ScriptTools

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

#Region " FORM INITIALIZE MODULE "

	Public Sub 기사배정읽어오기_갱신_20210109()

		Dim i_행번호 As Integer = 0
		Dim 전화번호 As Integer = 0
		Dim i_전화번호 As Integer = 0

		Dim d_내부번호 As Integer = 0
		Dim i As Integer = 0

		Dim bi As Integer

		Dim sSQL As String = ""

		Dim strNumberList As String

		Dim nRowCount As Integer
		Dim strNow As String
		Dim strCOMD3_NEW As String

		'초기화면
		If (기사대기추가_화면활성화 = True) Or (주간Call_화면활성화 = True) Or (ContentPanel2.Visible = True) Or (기사대기추가_거리콜_화면활성화 = True) Then
		Else
			'콜표시창 비활성화
			Exit Sub
		End If

		strNumberList = ""

		On Error Resume Next

		strNow = Helpers.FormatCurrentTimestamp()

		sSQL = StringTable.StringTable.GetResourceString(662790)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(662810)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(662836)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663014)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663106)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663260)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663338)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663504)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663544)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663570)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663764)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663848)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663930)
		sSQL = sSQL & StringTable.StringTable.GetResourceString(663964)

		strCOMD3_NEW = ""
		If g_추가조건사용 Then
			strCOMD3_NEW = StringTable.StringTable.GetResourceString(664008) & g_추가조건 & StringTable.StringTable.GetResourceString(664036)
		End If

		If logQueries Then
			If ((GetCustomerGrid().RowCount = _selectedCount) Or (_selectedCount = 0)) And (_selectedCodes = "") Then
				If ReportBuilder.ItemTotal = 1 Then
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664044)
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664086)
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664152)
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664202)
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664248) & ReportBuilder.ItemRemark & StringTable.StringTable.GetResourceString(664292)
				Else
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664304) & gstrUsing_Centers_GisaBoard & StringTable.StringTable.GetResourceString(664418)
				End If
			Else
				sSQL = sSQL & StringTable.StringTable.GetResourceString(664430) & _branchCode2 & StringTable.StringTable.GetResourceString(664470)
			End If
		Else
			sSQL = sSQL & StringTable.StringTable.GetResourceString(664482) & DatabaseName & StringTable.StringTable.GetResourceString(664516) & strCOMD3_NEW
		End If

		sSQL = sSQL & StringTable.StringTable.GetResourceString(664524)

		If logQueries Then
			If GetMarkCheckBox().Checked Then
				sSQL = sSQL & StringTable.StringTable.GetResourceString(664566)
			ElseIf GetHighlightCheckBox().Checked Then
				If GetActiveCheckBox10().Checked Then
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664814)
				Else
					sSQL = sSQL & StringTable.StringTable.GetResourceString(664964)
				End If
			Else
				If GetActiveCheckBox10().Checked Then
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665110)
				Else
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665206)
				End If
			End If
		Else
			If GetMarkCheckBox().Checked Then
				sSQL = sSQL & StringTable.StringTable.GetResourceString(665302)
			ElseIf GetHighlightCheckBox().Checked Then
				If GetActiveCheckBox10().Checked Then
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665540)
				Else
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665684)
				End If
			Else
				If GetActiveCheckBox10().Checked Then
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665826)
				Else
					sSQL = sSQL & StringTable.StringTable.GetResourceString(665920)
				End If
			End If
		End If

		If Not ServerRegistry.Server01.GetDatatable(sSQL, _dataAdapter3, _driverTable2) Then
			RecordLoader.InsertLogEntry(DatabaseName, SlipDate, branchName, StringTable.StringTable.GetResourceString(666012) & sSQL)
			Exit Sub
		End If

		OrderGrid.DataSource = _driverTable2
		My.Forms.frm_DriverBoard.OrderGrid.DataSource = _driverTable2

		'읽은 기사수
		nRowCount = OrderGrid.RowCount

		If nRowCount < 1 Then
			DealerGrid3.RowCount = 0
			If gCoopMode Then
				My.Forms.frm_DriverBoard.DealerGrid3.RowCount = 0
			End If
			Exit Sub
		End If

		DealerGrid3.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DealerGrid3.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DealerGrid3.Columns(0).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(666020)

		기사명_SIZE_조절하기_20240607()

		'DataGridView 행을 배정한다
		DealerGrid3.RowCount = nRowCount

		If gCoopMode Then
			My.Forms.frm_DriverBoard.DealerGrid3.RowCount = nRowCount
		End If

		읽은기사_표시하기_20201103()

	End Sub

	Private Sub Frm_0_0대리점관리자용_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub OnPlaceholderClick22(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

#End Region

	Public Sub 기사_지역지사_기사보기고정(ByVal I_기사_지역지사_기사보기고정 As Integer)

		gstrSQL = StringTable.StringTable.GetResourceString(666280)

		Dim sFlag As String

		If I_기사_지역지사_기사보기고정 = 1 Then
			gstrSQL = gstrSQL & StringTable.StringTable.GetResourceString(666322)
			sFlag = StringTable.StringTable.GetResourceString(666362)
		Else
			gstrSQL = gstrSQL & StringTable.StringTable.GetResourceString(666368)
			sFlag = StringTable.StringTable.GetResourceString(666406)
		End If

		gstrSQL = gstrSQL & StringTable.StringTable.GetResourceString(666412) & DatabaseName & StringTable.StringTable.GetResourceString(666448)

		If Not ServerRegistry.Server01.ExecuteSQL(gstrSQL) = -1 Then
		Else
			Exit Sub
		End If

		Dim txt4 As String = StringTable.StringTable.GetResourceString(666458)
		Dim txt5 As String = sFlag
		Dim txt6 As String = StringTable.StringTable.GetResourceString(666496)
		Dim txt7 As String = DatabaseName
		Dim txt8 As Long = I_기사_지역지사_기사보기고정
		Dim txt9 As String = StringTable.StringTable.GetResourceString(666510)

		RecordLoader.InsertLogEntry(txt4, txt5, txt6, txt7, txt8, txt9)
		I_기사_지역지사_기사보기고정 = CInt(txt8)

		Dim sNow As String
		sNow = Format(Now, StringTable.StringTable.GetResourceString(666548))

		Dim nCompanycode As Long = gintAuthorizationCode

		Dim sWhere As String = ""
		Dim sUpdate As String = ""
		sWhere = StringTable.StringTable.GetResourceString(666590) & nCompanycode
		sUpdate = StringTable.StringTable.GetResourceString(666612) & nCompanycode & StringTable.StringTable.GetResourceString(666632) & sNow & StringTable.StringTable.GetResourceString(666644)
		MqttService.UPDATE_tUser_Coop_Date_Recent(sWhere, sUpdate)

	End Sub

	Private Sub OnPlaceholderClick3(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub ToggleBranchDriverView(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Dim Confirm_Answer As Boolean

		If GetCheckBox42().Checked Then
			Confirm_Answer = MsgBox(StringTable.StringTable.GetResourceString(666050), MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes
			If Confirm_Answer Then
				GetCheckBox42().Checked = True
				g_기사목록순번설정 = 1

				'변경처리한다.
				기사_지역지사_기사보기고정(1)

			Else
				GetCheckBox42().Checked = False
				g_기사목록순번설정 = 0
			End If
		Else
			Confirm_Answer = MsgBox(StringTable.StringTable.GetResourceString(666162), MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes
			If Confirm_Answer Then
				GetCheckBox42().Checked = False
				g_기사목록순번설정 = 0

				'변경처리한다.
				기사_지역지사_기사보기고정(0)
			Else
				GetCheckBox42().Checked = True
				g_기사목록순번설정 = 1
			End If
		End If
	End Sub

	Private Sub OpenDeliveryTimeSettings(ByVal sender As Object, ByVal e As System.EventArgs)

		g_기사배달시간변경됨 = False

		My.Forms.Frm_0_설정_1_기사배달시간일괄설정.ShowDialog()

		If g_기사배달시간변경됨 Then
			기사_기본자료읽기()
			기사_패널티PUSH_2023()
		End If

	End Sub

	Private Sub OpenSurchargeSettings(ByVal sender As Object, ByVal e As System.EventArgs)

		GetPanelThree().Visible = False
		Application.DoEvents()

		My.Forms.Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정.ShowDialog()

	End Sub

	Private Sub OnPlaceholderClick42(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub OnPlaceholderClick52(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub OnPlaceholderClick6(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub OnDealerSurchargeClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Call 배달요금_대리점추가할증()
	End Sub
End Class
End Namespace
