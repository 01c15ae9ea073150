Option Strict Off
Option Explicit On

Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
	Inherits System.Windows.Forms.Form
	
	Dim PickupLongitude As String
	Dim ExtraText1 As String
	Dim ExtraText2 As String
	Dim MemoText As String
	
	Public Sub Q_심부름_퀵_Q_도착지_지도표시_20230602(ByVal I_검색종류 As Int32)
		Dim i_거리 As Int32
		Dim s_거리 As String
		Select Case I_검색종류
			Case 0
				PreviewBrowser().Visible = False
				Call PreviewBrowser().Navigate(GS_GOOGLE_ADD_URL & "" & "web00_20230225.html?category=search" _
												  & "&sx=" & MAPNormalizeCoordinates(DeliveryPhone) _
												  & "&sy=" & MAPNormalizeCoordinates(PickupLongitude) _
												   & "&view_control=0" & "&map_width=" & (PreviewBrowser().Width - 20) & "&map_height=" & (PreviewBrowser().Height - 25))
				
				Call PreviewBrowser().BringToFront()
				PreviewBrowser().Visible = True
			Case 1
				GetSenderMapBrowser().Visible = False
				Call GetPickupLocationBrowser().Navigate(GS_GOOGLE_ADD_URL & "" & "web00_20230225.html?category=search" _
												  & "&sx=" & MAPNormalizeCoordinates(DestinationLatitude) _
												  & "&sy=" & MAPNormalizeCoordinates(DestinationLongitude) _
												   & "&view_control=0" & "&map_width=" & (GetPickupLocationBrowser().Width - 20) & "&map_height=" & (GetPickupLocationBrowser().Height - 25))
				
				
				Call GetPickupLocationBrowser().BringToFront()
				GetPickupLocationBrowser().Visible = True
			Case 2
				GetPreviewBrowser().Visible = False
				i_거리 = 0
				If DestinationLatitude <> "" And DestinationLongitude <> "" And DestinationLongitude2 <> "" And ContactPhone <> "" Then
					DistanceText = "" & Fix(MapGetDistance(MAPNormalizeCoordinates(DestinationLatitude), MAPNormalizeCoordinates(DestinationLongitude), MAPNormalizeCoordinates(DestinationLongitude2), MAPNormalizeCoordinates(ContactPhone)))
					i_거리 = Val(DistanceText)
					s_거리 = Format((i_거리 / 1000), "0.00")
					Call LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetDestinationLocationBrowser(), DestinationLatitude, DestinationLongitude, DestinationLongitude2, ContactPhone, s_거리, True)
				Else
					Call GetDestinationLocationBrowser().Navigate(GS_GOOGLE_ADD_URL & "" & "web00_20230225.html?category=search" _
													  & "&sx=" & MAPNormalizeCoordinates(DestinationLongitude2) _
													  & "&sy=" & MAPNormalizeCoordinates(ContactPhone) _
													   & "&view_control=0" & "&map_width=" & (GetDestinationLocationBrowser().Width - 20) & "&map_height=" & (GetDestinationLocationBrowser().Height - 25))
					
				End If
				Call GetDestinationLocationBrowser().BringToFront()
				GetDestinationLocationBrowser().Visible = True
				If i_거리 > 0 Then
					Call 거리요금산정하기(i_거리)
				End If
				
		End Select
		
	End Sub
	
	
	Sub 거리요금산정하기(ByVal I_목적지까지거리 As Int32)
		Dim i_요금 As Int64
		Dim i_거리 As Int64
		Dim i_추가요금 As Int64
		
		i_거리 = 0
		i_추가요금 = 0
		
		i_거리 = I_목적지까지거리 - BaseDistance
		If i_거리 < 0 Then i_거리 = 0
		
		i_추가요금 = 0
		If i_거리 > 0 Then
			If CountValue17 > 0 Then
				i_추가요금 = Int(((i_거리 + CountValue17 - 1) / CountValue17)) * CountValue18
			End If
		Else
			
		End If
		
		i_요금 = BaseFare + i_추가요금
		
		If i_요금 > 0 Then
			GetDeliveryFeeInput().Text = i_요금
		End If
	End Sub
	
	Public Sub Q_콜내용변경2023(ByVal S_전화 As String)
		Call 출발지_심부름퀵_고객관리변경(S_전화)
		Call 도착지_심부름퀵_고객관리변경(S_전화)
		Dim S_SQL As String = ""
		Dim i_SQL_RET As Int32
		Dim i_배송종류 As Int32
		Dim S_부가정보 As String
		Dim S_메모 As String
		Dim S_주소 As String
		
		i_SQL_RET = 0
		i_배송종류 = 0
		S_부가정보 = ""
		S_부가정보 = "" & CallId
		
		AppGlobals.GlobalState.IsConfirmed2 = False '안드로이드 콜중복실행 방지
		S_SQL = ""
		S_SQL = S_SQL & "" & Replace(CustomerName, "'", "''") & ""
		S_메모 = MemoText
		If AreaFilter.Trim() <> "" Then S_메모 = S_메모 & "" & AreaFilter.Trim() & ""
		If DeliveryMemo.Trim() <> "" Then S_메모 = S_메모 & "" & DeliveryMemo.Trim() & ""
		If ExtraFilterText.Trim() <> "" Then S_메모 = S_메모 & ExtraFilterText
		If DetailFilter.Trim() <> "" Then S_메모 = S_메모 & DetailFilter
		S_SQL = S_SQL & "" & S_메모 & ""
		S_SQL = S_SQL & "" & CallId & ""
		S_SQL = S_SQL & "" & CallId & ""
		S_SQL = S_SQL & "" & DestinationLongitude2 & ""
		S_SQL = S_SQL & "" & ContactPhone & ""
		S_SQL = S_SQL & "" & S_부가정보 & ""
		S_SQL = S_SQL & ""
		S_SQL = S_SQL & "" & CallRecordKey & ""
		S_주소 = PickupAddress
		If NoteInput.Text.Trim() <> "" Then S_전화 = S_전화 & "" & CargoWeight & ""
		If PickupInput.Text.Trim() <> "" Then S_전화 = S_전화 & "" & DeliveryLocation & ""
		S_SQL = S_SQL & "" & S_주소 & ""
		S_SQL = S_SQL & "" & ExtraText1 & ExtraText2 & "" & ClientName & CargoSize & ""
		S_SQL = S_SQL & "" & AppGlobals.GlobalState.DatabaseName & "" & CountValue13 & ""
		
		If DataAccess2.ServerRegistry.Server01.ExecuteSQL(S_SQL) <> -1 Then
		Else
			MsgBox("콜등록시 DB오류가 발생했습니다.", MsgBoxStyle.Critical, Nothing)
		End If
		Dim st_등록일시 As String
		Call DataAccess2.ServerRegistry.Server01.ExecuteSQL("select " & GL_DBServer_NowDateTimeString)
		st_등록일시 = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()
		'접수:기사
		CountValue10 = 0
		Call 담당기사_REC검색(CallRecordKey, CountValue10)
		Call ItemNotification.ItemNotifier.NotifyItemsWithValue(st_등록일시, CountValue10)
		FlagValue18 = False
		Call Q_출발도착지_고객DB_읽어오기()
		
		Call 고객명_고객전화로_이전콜검사하기()
	End Sub
	
	Public Function 해당고객존재검사() As Boolean
		Dim S_SQL As String
		Dim l_고객수 As Int64
		S_SQL = ""
		S_SQL = "select count(*) from 고객관리"
		S_SQL = S_SQL & " where 고객전화='" & Replace(GetInputTextBox01().Text, "'", "''") & "' and 출발지_지점명='" & AppGlobals.GlobalState.DatabaseName & "'"
		l_고객수 = Val("" & DataAccess2.ServerRegistry.Server01.GetOneValue(S_SQL))
		If l_고객수 > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	
	Public Sub 출발지_심부름퀵_고객관리변경(ByVal S_전화 As String)
		Dim S_SQL As String
		
		S_SQL = ""
		S_SQL = "update 고객관리 set "
		S_SQL = S_SQL & "" & ClientName & ""
		S_SQL = S_SQL & "" & CargoWeight & ""
		S_SQL = S_SQL & ",고객전화='" & Replace(S_전화, "'", "''") & "'"
		S_SQL = S_SQL & "" & CargoSize & ""
		S_SQL = S_SQL & ",고객명='" & Replace(AreaFilter, "'", "''") & "'"
		S_SQL = S_SQL & ",출발지_주소='" & Replace(DestinationLatitude, "'", "''") & "'"
		S_SQL = S_SQL & ",출발지_상호='" & Replace(DestinationLongitude, "'", "''") & "'"
		S_SQL = S_SQL & ",출발지_전화='" & Replace(GetInputTextBox01().Text, "'", "''") & "'"
		S_SQL = S_SQL & "" & CallRecordKey & ""
		S_SQL = S_SQL & ",출발지_세부주소='" & Replace(FeeSummary, "'", "''") & "'"
		S_SQL = S_SQL & ""
		S_SQL = S_SQL & "" & AppGlobals.GlobalState.CurrentUser & ""
		S_SQL = S_SQL & " where 출발지_지점명='" & AppGlobals.GlobalState.DatabaseName & "' and 고객관리번호=" & CountValue13 & ""
		If DataAccess2.ServerRegistry.Server01.ExecuteSQL(S_SQL) = -1 Then
			MsgBox("고객관리에 업데이트 실패했습니다.", MsgBoxStyle.Critical, Nothing)
		End If
	End Sub
	
	Public Sub 도착지_심부름퀵_고객관리변경(ByVal S_전화 As String)
		Dim S_SQL As String
		
		S_SQL = ""
		
		DropoffCompany = ""
		S_SQL = "update 고객관리 set "
		S_SQL = S_SQL & "고객메모='" & Replace(DeliveryTime, "'", "''") & "'"
		S_SQL = S_SQL & "" & DeliveryLocation & ""
		S_SQL = S_SQL & ",고객전화='" & Replace(S_전화, "'", "''") & "'"
		S_SQL = S_SQL & "" & MemoText & ""
		S_SQL = S_SQL & ",도착지_주소='" & Replace(ContactName, "'", "''") & "'"
		S_SQL = S_SQL & ",도착지_위도='" & Replace(DestinationLongitude2, "'", "''") & "'"
		S_SQL = S_SQL & ",도착지_경도='" & Replace(ContactPhone, "'", "''") & "'"
		S_SQL = S_SQL & ",도착지_전화='" & Replace(GetInputTextBox01().Text, "'", "''") & "'"
		S_SQL = S_SQL & ",도착지_세부주소='" & Replace(DropoffContactName, "'", "''") & "',도착지_지역명='" & Replace(DropoffPlace, "'", "''") & "'"
		S_SQL = S_SQL & "" & CallRecordKey & ""
		S_SQL = S_SQL & "" & FeeSummary & ""
		S_SQL = S_SQL & ""
		S_SQL = S_SQL & "" & AppGlobals.GlobalState.CurrentUser & ""
		S_SQL = S_SQL & " where 도착지_지점명='" & AppGlobals.GlobalState.DatabaseName & "' and 고객관리번호='" & CountValue13 & "'"
		If DataAccess2.ServerRegistry.Server01.ExecuteSQL(S_SQL) = -1 Then
			MsgBox("고객관리에 업데이트 실패했습니다.", MsgBoxStyle.Critical, Nothing)
		End If
	End Sub
End Class
End Namespace
