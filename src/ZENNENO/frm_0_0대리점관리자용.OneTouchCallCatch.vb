Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form
	
	
	Private Sub ProcessSelectedRows(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		GlobalState.m_화면암호 = ""
		frm_사용자암호입력.ShowDialog()
		
		Dim strUserPassword As String = ServerRegistry.Database.GetOneValue("Select 대리점관리자 From TALMETRA_M_USER Where 아이디='" & Replace(GlobalState.DatabaseName, "'", "''") & "'")
		
		If GlobalState.m_User_Authorized Then
			
			If GlobalState.m_화면암호 = strUserPassword Then
			Else
				MsgBox("잘못된 암호 입니다.", MsgBoxStyle.Critical)
				Exit Sub
			End If
		Else
			If GlobalState.m_화면암호 = strUserPassword Then
			Else
				MsgBox("잘못된 암호 입니다.", MsgBoxStyle.Critical)
				Exit Sub
			End If
		End If
		
		If MsgBox("선택 계정의 암호를 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			
			
			Dim I As Integer
			
			For I = 0 To GetGridResults().RowCount - 1
				If GetGridResults().Rows(I).Selected Then
					
					_selectedDriverId2 = Val(GetGridResults().Rows(I).Cells("관리코드").Value.ToString)
					
					Dim objReader As SqlDataReader = Nothing
					Dim objConn As New SqlClient.SqlConnection
					
					On Error Resume Next
					
					Dim strTime As String = Format(Now, "yyyy-MM-dd HH:mm:ss")
					Dim strResetUser As String = "Update talmetra_m_user set 사용자암호='<RESET_PASSWORD>',로그실패횟수='0' Where 사용자코드='" & _selectedDriverId2 & "'"
					
					MqttService.MqttSend_Report("DB", strResetUser)
					
					Dim I2 As Integer
					For I2 = 0 To 5
						If MqttService.MqttRcvReport() Then
							Exit For
						Else
							Call System.Threading.Thread.Sleep(1000)
						End If
					Next 
					
					Dim strsql As String = ""
					strsql = "insert into [TALMETRA_I_USERLOG] ([발생시각],[log_id],[작업내용]) values ('" & strTime & "','" & Replace(GlobalState.DatabaseName, "'", "''") & "','사용자 비밀번호 초기화 [SERVER(" & _selectedDriverId2 & ")]')"
					
					strsql = strsql & " insert into [TALMETRA_I_USERLOG_SVR] ([발생시각],[log_id],[작업내용],[차량번호],[순번]) values ('" & strTime & "','" & Replace(GlobalState.DatabaseName, "'", "''") & "','사용자 비밀번호 초기화',''," & _selectedDriverId2 & ")"
					
					If ServerRegistry.Database.ExecuteSQL(strsql) = -1 Then
					End If
					
					
					
				End If
			Next I
			
		Else
		End If
		
	End Sub
	
	Private Sub ResetSettingsRecord(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		GlobalState.m_화면암호 = ""
		frm_사용자암호입력.ShowDialog()
		
		Dim strUserPassword As String = ServerRegistry.Database.GetOneValue("Select 대리점관리자 From TALMETRA_M_USER Where 아이디='" & Replace(GlobalState.DatabaseName, "'", "''") & "'")
		
		If GlobalState.m_User_Authorized Then
			
			If GlobalState.m_화면암호 = strUserPassword Then
			Else
				MsgBox("잘못된 암호 입니다.", MsgBoxStyle.Critical)
				Exit Sub
			End If
		Else
			If GlobalState.m_화면암호 = strUserPassword Then
			Else
				MsgBox("잘못된 암호 입니다.", MsgBoxStyle.Critical)
				Exit Sub
			End If
		End If
		
		If MsgBox("모든 사용자의 암호를 변경 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			
			Dim objReader As SqlDataReader = Nothing
			Dim objConn As New SqlClient.SqlConnection
			
			On Error Resume Next
			
			
			Dim strTime As String = Format(Now, "yyyy-MM-dd HH:mm:ss")
			
			Dim strResetUser As String = "Update talmetra_m_user set 사용자암호='<RESET_PASSWORD>',로그실패횟수='0' where 사용자코드='" & Trim(GlobalState.XID_VALUE) & "'"
			
			MqttService.MqttSend_Report("DB", strResetUser)
			
			Dim I2 As Integer
			For I2 = 0 To 5
				If MqttService.MqttRcvReport() Then
					Exit For
				Else
					Call System.Threading.Thread.Sleep(1000)
				End If
			Next 
			
			Dim strsql2 As String = ""
			strsql2 = "insert into [TALMETRA_I_USERLOG] ([발생시각],[log_id],[작업내용]) values ('" & strTime & "','" & Replace(GlobalState.DatabaseName, "'", "''") & "','사용자 비밀번호 초기화 [SERVER(" & Trim(GlobalState.XID_VALUE) & ")]')"
			
			strsql2 = strsql2 & " insert into [TALMETRA_I_USERLOG_SVR] ([발생시각],[log_id],[작업내용],[차량번호],[순번]) values ('" & strTime & "','" & Replace(GlobalState.DatabaseName, "'", "''") & "','사용자 비밀번호 초기화',''," & Trim(GlobalState.XID_VALUE) & ")"
			
			If ServerRegistry.Database.ExecuteSQL(strsql2) = -1 Then
			Else
				Exit Sub
			End If
		End If
		
	End Sub
	
	Private Sub OpenPerCallDeductionSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frm_13_비회원_상점별_콜당차감설정_2024.ShowDialog()
		
	End Sub
	
	Private Sub HandleNoOp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	
	Private Sub OnCallCatchCheckedChanged(sender As Object, e As EventArgs)
		If CheckBox5.Checked = True Then
			Opt_PushGet_NO.Checked = False
			CallCatchSetting = 1
		Else
			CallCatchSetting = 0
		End If
	End Sub
	
	Public Sub 기사_원터치콜잡기사용여부_PUSH(I_설정 As Integer)
		
		Dim objReader As SqlDataReader = Nothing
		Dim objConn As New SqlClient.SqlConnection
		
		On Error Resume Next
		
		Dim strDriverCode As String = GlobalState.XID_VALUE
		
		
		Dim I2 As Integer
		
		
		Dim strTime As String = Format(Now, "yyyy-MM-dd hh:mm:ss")
		
		Dim strSaveSQL As String = ""
		
		strSaveSQL = "Update TALMETRA_M_COMPANY_DRIVER set 콜잡기여부 = '" & I_설정 & "' Where 일련번호='" & strDriverCode & "'"
		
		MqttService.MqttSend_Report("DB", strSaveSQL)
		
		For I2 = 0 To 5
			If MqttService.MqttRcvReport() Then
				Exit For
			Else
				Call System.Threading.Thread.Sleep(1000)
			End If
		Next 
		
		ServerRegistry.Database.CloseReader(objConn, objReader)
		
	End Sub
	
	
	Private Sub ConfirmSaveCallCatch(sender As Object, e As EventArgs)
		
		If MsgBox("대환장 콜 밀어넣기(원터치콜잡기)PUSH 응답여부 설정을 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			기사_원터치콜잡기여부_저장하기(CallCatchSetting)
			GlobalState.Call_Spare_Get_Resp_Push = CallCatchSetting
		Else
			CallCatchSetting = GlobalState.Call_Spare_Get_Resp_Push
			Select Case CallCatchSetting
				Case 1, 2
					CheckBox5.Checked = True
					Opt_PushGet_NO.Checked = False
				Case Else
					Opt_PushGet_NO.Checked = True
					CheckBox5.Checked = False
			End Select
		End If
		
	End Sub
	
End Class
End Namespace
