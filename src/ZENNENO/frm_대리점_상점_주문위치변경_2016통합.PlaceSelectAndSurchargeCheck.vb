' Drives the order-location panel of the dealer form: picking a place from the location grid,
' showing its fee, measuring the route distance, launching a map search and rechecking surcharges.
' A double-click on a grid row either selects a dong in the combo box or copies the place's name,
' address and coordinate into form state, matches a dong, then plots the destination.
' IsComboUpdating is shared with ResetDeliverySelection so that a combo change made in code skips
' that method's reset once. The surcharge check rebuilds the CommissionState surcharge fields and
' reports through a ByRef flag whether they changed.
Imports System.Web
Imports AppGlobals
Imports AppSession
Imports AddressTools
Imports RouteDistance

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only in the double-click handler, where 0 together with ListMode 1 turns on matching
    ''' the row's 말자 text against the combo items.
    ''' </summary>
    Private Int_지명선택방식 As Integer
    ''' <summary>
    ''' First coordinate handed to both distance routines in ComputeDistanceText.
    ''' </summary>
    Private Str_출발지WGSX As String

    Public Sub DbG동선택후_지명_더블클릭선택()
        Dim Li_행 As Integer

        ' A "동선택" row selects a dong instead of a place: the matching combo item is the one equal
        ' to the row's 콤보박스 value once "()동" is removed from the item.
        If GetLocationGrid2().CurrentRow.Cells("동명").Value.ToString = "동선택" Then
            ' False lets ResetDeliverySelection run its full reset for this code-driven combo
            ' change instead of skipping it.
            IsComboUpdating = False

            For Li_행 = 0 To cbo동구분().Items.Count - 1
                If cbo동구분().Items(Li_행).ToString.Replace("()동", "") = GetLocationGrid2().CurrentRow.Cells("콤보박스").Value.ToString Then
                    cbo동구분().Text = cbo동구분().Items(Li_행).ToString
                    Exit For
                End If
            Next
            _isBilled = True
            Exit Sub
        End If

        txt출발지_상호().Enabled = False

        StatusLabel().Text = ""
        Call wwwmap지도위치정하기(0)

        pnl도로명선택().Visible = True
        GetDealerPanel().Visible = False
        If GetSummaryPanel().Visible = True Then GetSummaryPanel().Visible = False
        HeaderPanel().Visible = True

        HeaderPanel().BringToFront()

        pnl상점명검색().Visible = False
        LocationInput().Visible = True
        CodeLabel().Visible = True

        txt출발지_상호().Text = GetLocationGrid2().CurrentRow.Cells("명칭").Value.ToString
        GlobalState.strCallSangHo = txt출발지_상호().Text

        ' DetailAddress and DestinationCoordinate later become the third and fourth arguments of
        ' the distance calls in ComputeDistanceText.
        DetailAddress = GetLocationGrid2().CurrentRow.Cells("출발지주소").Value.ToString
        DestinationCoordinate = GetLocationGrid2().CurrentRow.Cells("출발지_주소구분").Value.ToString

        ResultLotNumber = GlobalState.strCallSangHo
        ResultDongText = GlobalState.strCallSangHo
        Dim Bl_동이름검사 As Boolean
        Bl_동이름검사 = False

        If Int_지명선택방식 = 0 And ListMode = 1 Then
            Dim Str_말자 = GetLocationGrid2().CurrentRow.Cells("말자").Value.ToString
            Dim st_호 As Integer
            Dim Int_호길이 As Integer
            st_호 = 0
            Int_호길이 = 0
            ' The trimmed length is taken before the suffixes are stripped, and the digit test
            ' below reads the character at that same position.
            Int_호길이 = Len(Trim(Str_말자))
            Str_말자 = Str_말자.Replace("고지", "")
            Str_말자 = Str_말자.Replace("외길", "")
            Str_말자 = Str_말자.Replace("가길", "")
            Str_말자 = Str_말자.Replace("가도", "")
            Str_말자 = Str_말자.Replace("번길", "")
            Str_말자 = Str_말자.Replace("동", "")
            Str_말자 = Str_말자.Replace("블럭", "")
            Str_말자 = Str_말자.Replace("블락", "")
            Str_말자 = Str_말자.Replace("층", "")
            Str_말자 = Str_말자.Replace("실", "")
            Str_말자 = Str_말자.Replace("호", "")
            Str_말자 = Str_말자.Replace("번지", "")
            Str_말자 = Str_말자.Replace("(지)", "")
            Str_말자 = Str_말자.Replace("(통)", "")
            ' When the character at the pre-strip position is a digit, the text is cut to one
            ' character fewer before the combo items are searched.
            If Mid(Str_말자, Int_호길이, 1) = "0" Or Mid(Str_말자, Int_호길이, 1) = "1" Or Mid(Str_말자, Int_호길이, 1) = "2" Or Mid(Str_말자, Int_호길이, 1) = "3" Or Mid(Str_말자, Int_호길이, 1) = "4" Or Mid(Str_말자, Int_호길이, 1) = "5" Or Mid(Str_말자, Int_호길이, 1) = "6" Or Mid(Str_말자, Int_호길이, 1) = "7" Or Mid(Str_말자, Int_호길이, 1) = "8" Or Mid(Str_말자, Int_호길이, 1) = "9" Then
                st_호 = Int_호길이 - 1
                Str_말자 = Mid(Str_말자, 1, st_호)
            End If
            For Li_행 = 0 To cbo동구분().Items.Count - 1
                ' Any item that contains the text counts, and the loop stops at the first one, so
                ' the combo's item order decides which dong wins.
                If cbo동구분().Items(Li_행).ToString.IndexOf(Str_말자) >= 0 Then
                    ' True makes ResetDeliverySelection clear the flag and skip its reset, so
                    ' setting Text here leaves the copied place data in place.
                    IsComboUpdating = True
                    cbo동구분().Text = cbo동구분().Items(Li_행).ToString
                    Bl_동이름검사 = True
                    Exit For
                End If
            Next
        Else
            ' Without dong matching the row is accepted as it stands and goes straight to
            ' plotting.
            Bl_동이름검사 = True
        End If

        ' With no matching dong the user only sees a message; the name and address fields set
        ' above stay filled.
        If Bl_동이름검사 = False Then
            MsgBox("상호를 클릭한 주소에서 동을 인식하지 못했습니다." & vbCrLf & "좀더 정확한 지번주소로 검색해주세요.", vbCritical)
        Else
            Call 목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        End If
    End Sub

    Public Sub 지도검색결과_요금_표시하기()
        pnl도로명선택().Visible = True
        GetDealerPanel().Visible = False
        Call 선택된_동이름에_별표_추가할증이_있는지검사한다()

        ' "#,##0" adds thousands separators, so 12500 shows as "12,500".
        AddressLabel().Text = Format(GlobalState.요금, "#,##0")
        GlobalState.lngSelDongSaram = 0
        ' The designated-dong flag is checked first; Int요금제_거리계산 picks between the two distance
        ' fee routines only when that flag is not 1.
        If GlobalState.일반_대리점인경우_지정동요금사용0or1 = 1 Then
            Call 요금제_대리점_지정요금제인경우_거리계산_요금표시()
        Else
            If GlobalState.Int요금제_거리계산 = 0 Then
                Call 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()
            Else
                Call 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
            End If
        End If
        ' The fee turns red only when the product is positive, so both SettlementRound and
        ' SettlementLimit must be nonzero and have the same sign.
        If CommissionState.SettlementRound * CommissionState.SettlementLimit > 0 Then
            StoreNameLabel().ForeColor = Color.Red
        Else
            StoreNameLabel().ForeColor = Color.Black
        End If

        Call CommissionState.ComputeTotalPayout(CommissionState.BonusRateCount, _calculatedFee, GlobalState.lngSelDongSaram)
        StoreNameLabel().Text = Format(_calculatedFee, "#,##0")
    End Sub

    Private Sub ComputeDistanceText()
        ' Any error in a distance call skips that assignment, so DistanceText stays at the empty
        ' string set next.
        On Error Resume Next
        DistanceText = ""
        If GlobalState.nMapCode = 1 Or GlobalState.어싸인마커위치찍기_무료 = 1 Then
            ' The four values are passed as two coordinate pairs, start then destination, and Fix
            ' drops the fraction, so 1234.9 becomes "1234".
            DistanceText = "" & Fix(DistanceCalculator.거리계산_WPV_x_y_x1_y1해옴(MAPNormalizeCoordinates(Str_출발지WGSX), MAPNormalizeCoordinates(CityCode), MAPNormalizeCoordinates(DetailAddress), MAPNormalizeCoordinates(DestinationCoordinate), DistanceCalculator.DistanceMethod.Road))
        Else
            DistanceText = "" & Fix(MapGetDistance(MAPNormalizeCoordinates(Str_출발지WGSX), MAPNormalizeCoordinates(CityCode), MAPNormalizeCoordinates(DetailAddress), MAPNormalizeCoordinates(DestinationCoordinate)))
        End If

    End Sub

    Private Sub ResetDeliverySelection(sender As Object, e As EventArgs)
        ' Cleared on every call, before any branch.
        _isCookieSet = False
        If GlobalState.int지명찾기사용Dgv동선택nomal0or1gou1sel0 = 0 Then
            cbo동구분().Enabled = False
        Else
            ' A True flag is consumed once, so only the first combo change after the double-click
            ' handler sets it is skipped.
            If IsComboUpdating = True Then
                IsComboUpdating = False
            Else
                _contactName = ""

                ' ListMode 0 switches off dong matching in the double-click handler until
                ' something sets it back to 1.
                ListMode = 0
                Call 초기화시_도착지_금액_목적지_변수정리()

                GetReportBrowser().Visible = False
                If FooterPanel().Visible = True Then FooterPanel().Visible = False
                GlobalState.Str_일반사용자_배달가능여부 = 0

                txt출발지_상호().Text = ""
                txt출발지_상호().Enabled = True

                If cbo동구분().Text = "" Or cbo동구분().Text = "()동" Then
                Else
                    txt출발지_상호().Enabled = True
                End If

                pnl지역선택().Visible = True
                pnl출발지변경하기().Visible = False
                Call 지역선택버턴자동조절(40)
                txt출발지_상호().Visible = True
                txt출발지_상호().Text = ""
                GetDayRadio().Checked = True
                IsSearchSuppressed = False

                Call 동선택_후_배달가능지역선택표시하기2015()
                GetLocationGrid2().ClearSelection()
            End If
        End If
    End Sub

    Public Sub 지도_명칭_검색하기()
        Dim i_위치 As Integer
        Dim Str_동이름 As String
        Dim Str_검색지역 As String
        Dim Str_비콘원거리표시 As String
        ' The area text is the combo text with "()동" removed and trimmed.
        Str_검색지역 = Trim(Replace(cbo동구분().Text.Trim(), "()동", ""))
        i_위치 = Str_검색지역.IndexOf("[")
        ' Mid is 1-based, so keeping i_위치 characters drops the "[" and everything after it;
        ' "Seo[3]" becomes "Seo". A "[" at index 0 or 1 is left in place.
        If i_위치 > 1 Then Str_검색지역 = Mid(Str_검색지역, 1, i_위치)
        Str_동이름 = Str_검색지역 & " " & txt출발지_상호().Text.Trim
        Str_비콘원거리표시 = ""
        ' With no usable area, a resolved prefix is glued on with no space; otherwise 예외주소검사하기
        ' rewrites the text using GlobalState.Str_지역_출발지.
        If Str_검색지역 = "()" Or Str_검색지역.Trim = "" Then
            Dim Str_임시검색지역 As String
            Str_임시검색지역 = ""
            Call DataEntryHelpers.ResolveCodeDescription(GlobalState.DatabaseName, "", Str_임시검색지역, Str_임시검색지역)
            If Str_임시검색지역 <> "" Then
                Str_동이름 = Str_임시검색지역 & Str_동이름
            Else
                Str_동이름 = 예외주소검사하기(GlobalState.Str_지역_출발지, Str_동이름)
            End If
        End If

        GetReportBrowser().BringToFront()
        GetReportBrowser().ScrollBarsEnabled = False

        ' The spot text is URL-encoded with Encoding.Default, the system ANSI code page, and the
        ' browser's current width and height are sent along with it.
        GetReportBrowser().Navigate("http://localhost/img_usebizwww_mapda검색결과.asp?spot=" & HttpUtility.UrlEncode(Str_동이름.Trim(), System.Text.Encoding.Default) & "&p_width=" & GetReportBrowser().Width & "&p_height=" & GetReportBrowser().Height)
        GetReportBrowser().Visible = True
        ' DoEvents lets the browser start loading before this method returns.
        Application.DoEvents()
    End Sub

    Private Sub OnCallTypeChanged(sender As Object, e As EventArgs)
        Call 호출_종류에_다른_구분_일반호출_카드호출()
    End Sub

    Private Sub OnCloseClicked(sender As Object, e As EventArgs)
        GlobalState.IsConfirmed2 = False
        거리요금제선택2()
        Call 제일처음_기본화면설정하기20150515()
        GlobalState.bln프로그램_시작 = False
        ' Hide keeps the form instance alive, so it can be shown again with its state reset.
        Me.Hide()
    End Sub

    Public Sub 할증상태점검하기상점방식(ByVal S_현재시간 As String, ByVal I_금액계산 As Integer, ByRef PB_동읽기 As Boolean)
        Dim Int_Beacon주간 As Integer
        Dim Int_Beacon야간 As Integer
        Dim Int_Beacon심야 As Integer
        Dim Lng_Beacon경로비 As Long
        Dim Lng_Beacon등산비 As Long

        Dim Int_backWPV As Integer
        Dim Int_back야간 As Integer
        Dim Int_back심야 As Integer
        Dim Lng_back경로비 As Long
        Int_backWPV = 0
        Int_back야간 = 0
        Int_back심야 = 0
        Lng_Beacon등산비 = 0
        Int_Beacon심야 = 0
        Lng_Beacon경로비 = 0
        Int_Beacon주간 = 0
        Int_Beacon야간 = 0

        ' The old values are saved so that changes can be detected at the end; only
        ' SettlementRound and SettlementLimit are compared.
        Int_Beacon주간 = CommissionState.SettlementRound
        Int_Beacon야간 = CommissionState.PeriodDays
        Int_Beacon심야 = CommissionState.SalesVolume
        Lng_Beacon경로비 = CommissionState.SettlementLimit
        Int_backWPV = CommissionState.RoundingMode
        Int_back야간 = CommissionState.ExportCount
        Int_back심야 = CommissionState.AdjustmentCount
        Lng_Beacon등산비 = CommissionState.SettlementLimit

        CommissionState.SettlementRound = 0
        CommissionState.TierFlag = 0
        CommissionState.SettlementLimit = 0
        Lng_back경로비 = CommissionState.SettlementLimit
        CommissionState.SettlementLimit = 0
        ' The weekend window runs from Saturday 07:00 until Monday 07:00. This step assigns
        ' BonusAmount outright, and the steps below add to it.
        If _currentRouteInfo.Category = 1 Then
            CommissionState.SettlementRound = 1

            Select Case Now.DayOfWeek
                Case DayOfWeek.Saturday
                    If Now.Hour >= 7 Then
                        CommissionState.SettlementLimit = CInt(_currentRouteInfo.BonusAmount)
                    End If
                Case DayOfWeek.Sunday
                    CommissionState.SettlementLimit = CInt(_currentRouteInfo.BonusAmount)
                Case DayOfWeek.Monday
                    If Now.Hour < 7 Then
                        CommissionState.SettlementLimit = CInt(_currentRouteInfo.BonusAmount)
                    End If
            End Select

        End If
        If _currentRouteInfo.Rank = 1 Then
            CommissionState.SettlementRound = 1
            CommissionState.SettlementLimit = CInt(CommissionState.SettlementLimit + _currentRouteInfo.BaseAmount)

        End If
        If _currentRouteInfo.UseLateNightSurcharge = 1 Then
            ' When RegionCode is below CustomerName, the window wraps past midnight. For example,
            ' with "0600" and "2200", "2300" and "0300" both fall inside. Otherwise the window is
            ' the span from CustomerName up to RegionCode.
            If _currentRouteInfo.RegionCode < _currentRouteInfo.CustomerName Then
                If S_현재시간 >= _currentRouteInfo.CustomerName Or S_현재시간 < _currentRouteInfo.RegionCode Then
                    CommissionState.TierFlag = 1
                    CommissionState.SettlementRound = 1
                    CommissionState.SettlementLimit = CInt(CommissionState.SettlementLimit + _currentRouteInfo.Total)
                End If
            Else
                If S_현재시간 >= _currentRouteInfo.CustomerName And S_현재시간 < _currentRouteInfo.RegionCode Then
                    CommissionState.TierFlag = 1
                    CommissionState.SettlementRound = 1
                    CommissionState.SettlementLimit = CInt(CommissionState.SettlementLimit + _currentRouteInfo.Total)
                End If
            End If
        End If
        ' PB_동읽기 is only ever set to True, so a caller that passes True gets True back even when
        ' nothing changed.
        If CommissionState.SettlementRound <> Int_Beacon주간 Or Int_Beacon주간 <> CommissionState.SettlementRound Or Lng_Beacon경로비 <> CommissionState.SettlementLimit Then
            PB_동읽기 = True
        End If

    End Sub

End Class
End Namespace
