' Looks up map coordinates for a typed address, switches the form from search mode to map view,
' and loads dealer status and surcharge state for the current commission process mode.
' 지역설정_지도검색하기20150515 splits the global region list on commas and tries each region in turn until
' one yields coordinates, then shows the map, the resolved dong and lot text and the fees. 대리점상태읽기
' loads route or dealer data according to ProcessMode, sets _isAutoSave, recomputes the surcharge
' and reloads address favorites when that surcharge changed. 할증상태점검하기상점방식_2021 computes the mode 1
' and 3 surcharge from _currentRouteInfo. ScriptInterface receives calls from map script running
' in the form's browser controls.
Imports System.Runtime.InteropServices

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Public Sub 지역설정_지도검색하기20150515()

        Dim B_좌표찾기성공 As Boolean
        Dim array_지역문자_갯수 As Integer
        Dim I_지역문자_순서 As Integer
        Dim S_번지결과 As String
        Dim S_배열분리지역문자 As String
        Dim S_수정된주소 As String
        Dim S_최종주소 As String = ""

        '지도검색 버튼을 누르면 입력된 주소로 위치 정보를 찾아 온다.
        On Error Resume Next
        ' Because of On Error Resume Next, failing calls in this method fall through silently; the
        ' Err.Number test after the map is drawn is the only point where an error stops the
        ' search.
        S_수정된주소 = ""
        S_번지결과 = ""

        ' Clearing the result fields first means an early exit or a failed search leaves no stale
        ' dong or lot text behind.
        ResultDongText = ""
        ResultLotNumber = ""

        Dim array_검색단위문자() As String '주소의 지역문자를 배열로 변환
        Dim S_전체주소 As String = Trim(AppGlobals.GlobalState.RegionNameList)

        B_좌표찾기성공 = False

        Dim S_전체주소문자열 As String = S_전체주소
        Dim lat As String
        Dim lng As String
        Dim lat_lng As String
        Dim S_검색후주소 As String
        Dim S_지역설명 As String
        Dim S_지역설명2 As String

        '콤마[,]로 문자열 분리
        array_검색단위문자 = S_전체주소문자열.Split(","c)

        ' Split always returns at least one element, so an empty region list still gives one pass,
        ' with an empty region string.
        array_지역문자_갯수 = array_검색단위문자.Length

        ' The checkbox state set here later decides whether SearchAddress is rewritten from the
        ' resolved address.
        If AppGlobals.GlobalState.AdminDongConversion = 0 Then
            ActiveCheckBox().Checked = True
        Else
            ActiveCheckBox().Checked = False
        End If

        S_검색후주소 = GetRegionSelector().Text

        S_수정된주소 = S_검색후주소

        ' With no lot number typed, the method returns before any lookup and before the failure
        ' message, leaving the result fields empty.
        If CType(GetRegionInput(), TextBox).Text = "" Then '입력된 지번 번호가 없을 때는 검색하지 않는다.

            Exit Sub

        End If

        I_지역문자_순서 = 0
        S_배열분리지역문자 = ""

        For I_지역문자_순서 = 0 To array_지역문자_갯수 - 1

            S_배열분리지역문자 = array_검색단위문자(I_지역문자_순서)

            ' The prefix form is used only when UseRegionPrefix is on and the selector has text;
            ' the first character of the input, compared against a resource-defined range or a
            ' single resource character, picks which of three address shapes is used.
            If AppGlobals.GlobalState.UseRegionPrefix And Not (S_수정된주소 = "") Then

                If Mid(CType(GetRegionInput(), TextBox).Text.Trim(), 1, 1) >= StringTable.StringTable.GetResourceString(1269400) And Mid(CType(GetRegionInput(), TextBox).Text.Trim(), 1, 1) <= StringTable.StringTable.GetResourceString(1269406) Then
                    AppGlobals.GlobalState.SearchAddress = S_수정된주소 & StringTable.StringTable.GetResourceString(1269412) & CType(GetRegionInput(), TextBox).Text.Trim()
                ElseIf Mid(CType(GetRegionInput(), TextBox).Text.Trim(), 1, 1) = StringTable.StringTable.GetResourceString(1269418) Then
                    AppGlobals.GlobalState.SearchAddress = GetRegionSelector().Text & StringTable.StringTable.GetResourceString(1269424) & CType(GetRegionInput(), TextBox).Text.Trim()
                Else
                    AppGlobals.GlobalState.SearchAddress = CType(GetRegionInput(), TextBox).Text.Trim()
                End If

                S_지역설명 = ""
                AddressTools.DataEntryHelpers.ResolveCodeDescription(AppGlobals.GlobalState.DatabaseName, S_수정된주소, S_배열분리지역문자, S_지역설명)
                ' The query sent for coordinates is the current region item, a separator, and the
                ' search address with a resource substring removed.
                S_최종주소 = S_배열분리지역문자 & StringTable.StringTable.GetResourceString(1269430) & Replace(AppGlobals.GlobalState.SearchAddress, StringTable.StringTable.GetResourceString(1269436), "")
            Else
                AppGlobals.GlobalState.SearchAddress = CType(GetRegionInput(), TextBox).Text.Trim()
                S_지역설명2 = ""
                AddressTools.DataEntryHelpers.ResolveCodeDescription(AppGlobals.GlobalState.DatabaseName, S_수정된주소, S_배열분리지역문자, S_지역설명2)
                S_최종주소 = S_배열분리지역문자 & StringTable.StringTable.GetResourceString(1269442) & Replace(AppGlobals.GlobalState.SearchAddress, StringTable.StringTable.GetResourceString(1269448), "")
            End If

            ' Keeps the address as built, so it can be restored when the checkbox is on but no
            ' dong is resolved.
            LastSearchAddress = AppGlobals.GlobalState.SearchAddress

            lat = ""
            lng = ""
            lat_lng = ""

            ' A region counts as found only when both lat and lng come back non-empty; otherwise
            ' the loop moves on to the next region item.
            App.Configuration.RecordLoader.ParseResponseFields(lat, lng, S_최종주소, 0)

            If Not (lat = "") And Not (lng = "") Then

                ' Clearing Err here makes the later Err.Number test reflect only the steps of this
                ' successful pass.
                Err.Clear()

                ' The converted coordinates in DetailAddress and DestinationCoordinate feed both
                ' ComputeDistanceText and the popup navigation below.
                DetailAddress = CStr(MAPCoordinate520(lat))

                DestinationCoordinate = CStr(MAPCoordinate520(lng))

                ComputeDistanceText()

                ' Val turns a non-numeric DistanceText into 0 rather than raising.
                AppGlobals.GlobalState.MapZoomLevel = CLng(Val(DistanceText))

                IsLocationShown = True

                ' Hiding the search controls and showing the activate and header panels puts the
                ' form into map-result mode.
                GetLocationGrid2().Visible = False
                GetAddressSearchButton().Visible = False
                GetDealerPanel().Visible = False

                '검색했다가 다시 검색창을 사용하지 않을 때 데이터 처리를 가능하게 함
                GetActivatePanel().Visible = True
                HeaderPanel().Visible = True

                '버튼이 가려지지 않게끔 앞으로 불러냄
                HeaderPanel().BringToFront()

                ' On a failed lookup only the status label is cleared; ResolvedAddress is not
                ' reset here, and it is still copied into ResultDongText below.
                If ContentLookup.ContentFetcher.TryLookupByMode(S_최종주소, ContentLookup.ContentFetcher.LookupMode.Address, ResolvedAddress, S_번지결과) Then

                    ' A specific resource value returned by the lookup is treated as no dong and
                    ' blanked.
                    If ResolvedAddress = StringTable.StringTable.GetResourceString(1269454) Then
                        ResolvedAddress = ""
                    End If

                    StatusLabel().Text = ResolvedAddress

                    ' With the checkbox on, SearchAddress becomes the selector text plus the
                    ' resolved dong, or falls back to the address kept in LastSearchAddress when
                    ' nothing was resolved.
                    If ActiveCheckBox().Checked Then
                        If ResolvedAddress = "" Then
                            AppGlobals.GlobalState.SearchAddress = LastSearchAddress
                        Else
                            AppGlobals.GlobalState.SearchAddress = S_수정된주소 & StringTable.StringTable.GetResourceString(1269466) & ResolvedAddress
                        End If
                    End If
                Else
                    StatusLabel().Text = ""
                End If

                ResultLotNumber = S_번지결과
                ResultDongText = ResolvedAddress

                ' Order matters: the map is positioned, shown, overlaid with the store's excluded
                ' areas and navigated before fees are shown for the found address.
                wwwmap지도위치정하기(0)

                GetMapBrowser().Visible = True
                Call 해당상점예외지역_전체그리기()

                LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetMapBrowser(), ProvinceCode, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)

                Call 지도검색결과_동번지내_요금_표시하기20150515(S_수정된주소)

                ' PendingHomeReset is consumed once; returning here skips both the input lock and
                ' the failure message.
                If PendingHomeReset Then
                    PendingHomeReset = False
                    Call 초기화면버턴누른효과(0, 1)
                    Exit Sub
                End If

                ' An error here leaves B_좌표찾기성공 False, so the failure branch runs even though the
                ' map was already shown.
                If Err.Number <> 0 Then Exit For

                B_좌표찾기성공 = True
                Exit For
            End If
        Next

        ' Success locks the input box; failure warns the user, clears input and status, and
        ' re-enables the input to match the form.
        If B_좌표찾기성공 Then
            GetRegionInput().Enabled = False
        Else
            MessageBox.Show(StringTable.StringTable.GetResourceString(1269472))
            IsLocationShown = False
            CType(GetRegionInput(), TextBox).Text = ""
            StatusLabel().Text = ""
            GetRegionInput().Enabled = Me.Enabled
        End If

    End Sub

    Public Sub 대리점상태읽기()

        Dim INT_대리점아이디 As Integer
        Dim SW_대리점정보존재여부 As Boolean
        Dim B_대리점정보읽기여부 As Boolean = False
        Dim S_대리점정보(25) As String

        INT_대리점아이디 = 0

        SW_대리점정보존재여부 = _isAutoSave

        Dim S_현재시간 As String
        Dim Con As String

        ' Modes 1 and 3 load route data into _currentRouteInfo, modes 0 and 2 read fields into a
        ' 26-slot array (indices 0 to 25), and any other mode queries DelayLevel by dealer id and
        ' copies commission tier counts into the two fee fields.
        Select Case AppSession.CommissionState.ProcessMode

            Case 1, 3
                Call App.Configuration.RecordLoader.LoadRecord(_currentRouteInfo, _
                                      B_대리점정보읽기여부, _
                                      AppGlobals.GlobalState.DatabaseName, _
                                      AppGlobals.GlobalState.SlipDate)

            Case 0, 2

                Call App.Configuration.RecordLoader.ReadRecordFields(S_대리점정보, B_대리점정보읽기여부)
            Case Else

                Con = StringTable.StringTable.GetResourceString(1269528)
                Con = Con & StringTable.StringTable.GetResourceString(1269592) & AppGlobals.GlobalState.DealerId & StringTable.StringTable.GetResourceString(1269622)
                Con &= StringTable.StringTable.GetResourceString(1269630)

                ' The server value is appended to a resource prefix before CLng, so a non-numeric
                ' result raises here.
                AppGlobals.GlobalState.DelayLevel = CLng(StringTable.StringTable.GetResourceString(1269676) & DataAccess2.ServerRegistry.Server01.GetOneValue(Con))

                Call AppSession.CommissionState.LoadSettingsFromDatabase(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate)

                DeliveryBaseFee = AppSession.CommissionState.TierOneCount
                DeliveryExtraFee = AppSession.CommissionState.ActiveSalesCount

        End Select

        Dim B_전달메뉴읽기여부 As Boolean
        Dim B_전달메뉴읽어여부2021 As Boolean
        Dim B_전달메뉴읽어여부 As Boolean

        ' Both values 0 turns auto-save on, either one equal to 1 turns it off, and any other
        ' combination leaves _isAutoSave unchanged.
        If AppGlobals.GlobalState.DelayLevel = 0 And AppGlobals.GlobalState.TerminalViewMode = 0 Then

            _isAutoSave = True

        ElseIf AppGlobals.GlobalState.DelayLevel = 1 Or AppGlobals.GlobalState.TerminalViewMode = 1 Then

            _isAutoSave = False

        End If

        S_현재시간 = ""

        ' This time string is compared as text against the route's window bounds in the 2021
        ' surcharge check.
        S_현재시간 = Format(Now, StringTable.StringTable.GetResourceString(1269682))

        ' Each mode recomputes its surcharge, then reloads favorites when ReloadFavorites is set
        ' or the recompute reported a change.
        Select Case AppSession.CommissionState.ProcessMode
            Case 0, 2

                B_전달메뉴읽기여부 = False

                Call AppSession.CommissionState.UpdateAccrualFlag(S_현재시간, 1, B_전달메뉴읽기여부, DeliveryBaseFee, DeliveryExtraFee)

                If AppGlobals.GlobalState.ReloadFavorites = True Or B_전달메뉴읽기여부 = True Then

                    Call 가나다_주소즐겨찾기_읽어오기(SelectedInitialCode)

                End If

            Case 1, 3

                B_전달메뉴읽어여부2021 = False

                Call 할증상태점검하기상점방식_2021(S_현재시간, 1, B_전달메뉴읽어여부2021)

                If AppGlobals.GlobalState.ReloadFavorites = True Or B_전달메뉴읽어여부2021 = True Then

                    Call 가나다_주소즐겨찾기_읽어오기(SelectedInitialCode)

                End If

            Case Else

                B_전달메뉴읽어여부 = False

                Call AppSession.CommissionState.ComputeDailyPayout(B_전달메뉴읽어여부, DeliveryBaseFee, DeliveryExtraFee)

                If AppGlobals.GlobalState.ReloadFavorites = True Or B_전달메뉴읽어여부 = True Then

                    Call 가나다_주소즐겨찾기_읽어오기(SelectedInitialCode)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Snapshots the previous flag and amount, resets them, adds the weekend, rank and time-window
    ''' parts, and sets PB_동읽기 True on a change; it never sets it False, so callers start it at
    ''' False.
    ''' </summary>
    Public Sub 할증상태점검하기상점방식_2021(S_현재시간 As String, I_금액계산 As Integer, ByRef PB_동읽기 As Boolean)

        Dim I_이전할증적용 As Integer
        Dim I_이전기간 As Integer
        Dim I_이전판매량 As Integer = 0
        Dim L_이전할증금액 As Long = 0

        I_이전할증적용 = 0
        I_이전기간 = 0

        I_이전할증적용 = AppSession.CommissionState.ChangeFlag
        I_이전기간 = AppSession.CommissionState.PeriodDays
        I_이전판매량 = AppSession.CommissionState.SalesVolume
        L_이전할증금액 = AppSession.CommissionState.ChangeAmount

        AppSession.CommissionState.ChangeFlag = 0
        AppSession.CommissionState.TierFlag = 0
        AppSession.CommissionState.ChangeAmount = 0

        Dim I_요일 As Integer

        '주말 할증
        If _currentRouteInfo.Category = 1 Then

            AppSession.CommissionState.ChangeFlag = 1

            ' DayOfWeek is 0 for Sunday, 1 for Monday and 6 for Saturday, giving a window from
            ' Saturday 07:00 to Monday before 07:00; Saturday 06:30 gets no bonus, Monday 06:59
            ' does.
            I_요일 = DateTime.Now.DayOfWeek

            If I_요일 = 6 Then
                If DateTime.Now.Hour >= 7 Then
                    ' The weekend part is assigned rather than added, since it is the first
                    ' contribution after the reset.
                    AppSession.CommissionState.ChangeAmount = CInt(_currentRouteInfo.BonusAmount)
                End If
            ElseIf I_요일 = 0 Then
                AppSession.CommissionState.ChangeAmount = CInt(_currentRouteInfo.BonusAmount)
            ElseIf I_요일 = 1 Then
                If DateTime.Now.Hour < 7 Then
                    AppSession.CommissionState.ChangeAmount = CInt(_currentRouteInfo.BonusAmount)
                End If
            End If

        End If

        If _currentRouteInfo.Rank = 1 Then
            AppSession.CommissionState.ChangeFlag = 1
            ' Rank 1 adds BaseAmount; with BonusAmount 1000 and BaseAmount 500 on a Sunday the
            ' amount becomes 1500.
            AppSession.CommissionState.ChangeAmount = CInt(AppSession.CommissionState.ChangeAmount + _currentRouteInfo.BaseAmount)
        End If

        '시간대 할증
        If _currentRouteInfo.TimeWindowEnabled = 1 Then

            ' CustomerName acts as the window start and RegionCode as its end; with start 22:00
            ' and end 06:00 the first branch applies, so 23:30 and 05:00 both qualify.
            If _currentRouteInfo.RegionCode < _currentRouteInfo.CustomerName Then

                If S_현재시간 >= _currentRouteInfo.CustomerName Or S_현재시간 < _currentRouteInfo.RegionCode Then
                    AppSession.CommissionState.TierFlag = 1
                    AppSession.CommissionState.ChangeFlag = 1
                    AppSession.CommissionState.ChangeAmount = CInt(AppSession.CommissionState.ChangeAmount + _currentRouteInfo.Total)
                End If

            Else

                If S_현재시간 >= _currentRouteInfo.CustomerName And S_현재시간 < _currentRouteInfo.RegionCode Then
                    AppSession.CommissionState.TierFlag = 1
                    AppSession.CommissionState.ChangeFlag = 1
                    AppSession.CommissionState.ChangeAmount = CInt(AppSession.CommissionState.ChangeAmount + _currentRouteInfo.Total)
                End If

            End If

        End If

        ' A change is reported when ChangeFlag or ChangeAmount differs from the snapshot; TierFlag
        ' is not compared.
        If Not (AppSession.CommissionState.ChangeFlag = I_이전할증적용) Or Not (I_이전할증적용 = AppSession.CommissionState.ChangeFlag) Or Not (L_이전할증금액 = AppSession.CommissionState.ChangeAmount) Then
            PB_동읽기 = True
        End If

    End Sub

    ''' <summary>
    ''' ComVisible lets a WebBrowser expose this object to page script through ObjectForScripting,
    ''' so the wwwCallBack methods can be called from JavaScript.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Public Sub New()
        End Sub

        Public Sub wwwCallBackPostDaumResult(sOkFlag01 As String, sXmlResult As String)

            ' The flag is compared with a resource value; either way, posting is reset and the
            ' result fields are parsed.
            If sOkFlag01 = StringTable.StringTable.GetResourceString(1269696) Then

                AppGlobals.GlobalState.PolygonXmlStoreTemp = ""

                AppGlobals.GlobalState.PolygonXmlUse = True
            Else
                AppGlobals.GlobalState.PolygonXmlUse = False

            End If

            AppGlobals.GlobalState.PolygonXmlPosting = 0
            ' DoEvents lets pending window messages run before parsing, so other handlers may run
            ' here and already see PolygonXmlPosting as 0.
            Application.DoEvents()

            ' Each value is pulled from the script's result text by a resource-defined marker,
            ' whether or not the flag matched.
            AppGlobals.GlobalState.PolygonXmlStoreTemp = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1269702)))

            AppGlobals.GlobalState.PolygonLeft = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1269730)))
            AppGlobals.GlobalState.PolygonTop = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1269756)))
            AppGlobals.GlobalState.PolygonRight = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1269768)))

            ' Reaches the form through its My.Forms default instance, so the browser and results
            ' shown are those of that instance.
            My.Forms.frm_대리점_상점_주문위치변경_2016통합.GetReportBrowser().Visible = False

            My.Forms.frm_대리점_상점_주문위치변경_2016통합.직접검색_명칭검색_결과표시하기()

        End Sub

        Public Sub wwwCallBackCenterPos(sCenterLat As String, sCenterLng As String, sZoom As String)
        End Sub

        Public Sub wwwCallBackClickXml(sXml As String)
            ' Keeps the raw clicked XML from the map script on the form for later use.
            frm_대리점_상점_주문위치변경_2016통합.sPolygonXmlStore = sXml
        End Sub

        Public Sub wwwCallBackClick(sCenterLat As String, sCenterLng As String)
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub
    End Class

End Class
End Namespace
