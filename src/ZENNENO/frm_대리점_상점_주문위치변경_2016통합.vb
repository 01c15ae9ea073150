' Sets up a store order-location change form and prices a ride from distance. The load handler
' fills two 16-entry resource string tables and a 39-slot button array, and sets layout, fee and
' option flags from shared global state. It then fills the controls in one of two ways, chosen by
' the global order-change mode. The fare routine first computes a distance-based fare, then lets
' an area or dong lookup override it or add to it. Its result goes into the shared fare global
' rather than a return value.
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Data.SqlClient
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Index 0 is never filled, because the load handler assigns slots 1 to 16 only.
    ''' </summary>
    Dim pi_버턴모양주소_하늘색(16) As String

    ''' <summary>
    ''' Copied from the global order-change mode when the form loads.
    ''' </summary>
    Dim pi_선택된출발버턴번호 As Integer

    Dim _callButtons() As System.Windows.Forms.Button

    ''' <summary>
    ''' Loaded from the global store call coordinate in both load branches.
    ''' </summary>
    Dim pi_출발호출좌표 As String

    ''' <summary>
    ''' Layout stays suspended and the wait cursor stays on until the controls are initialised, and
    ''' both are restored before the order-dependent fields are filled.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs)

        Me.SuspendLayout()
        Me.Cursor = Cursors.WaitCursor

        ' A login count over 100 shifts the layout by 28; any other count uses no offset.
        If gi_대리점_로그인횟수 > 100 Then
            LayoutOffset = 28
        Else
            LayoutOffset = 0
        End If
        cmb_세부설정확인().SelectedIndex = 0

        ' The hint and location flags start false, and the hint flag is set true again only at the
        ' end of loading.
        _isHintShown = False
        IsLocationShown = False
        pi_선택된출발버턴번호 = gi_주문변경_구분
        _initialText = gs_상점_출발좌표1
        _initialText = gs_상점_출발좌표1

        ' Slots 1 to 16 of both tables are read from consecutive resource entries.
        InitialRangeStarts(1) = StringTable.StringTable.GetResourceString(1268302)
        InitialRangeStarts(2) = StringTable.StringTable.GetResourceString(1268308)
        InitialRangeStarts(3) = StringTable.StringTable.GetResourceString(1268314)
        InitialRangeStarts(4) = StringTable.StringTable.GetResourceString(1268320)
        InitialRangeStarts(5) = StringTable.StringTable.GetResourceString(1268326)
        InitialRangeStarts(6) = StringTable.StringTable.GetResourceString(1268332)
        InitialRangeStarts(7) = StringTable.StringTable.GetResourceString(1268338)
        InitialRangeStarts(8) = StringTable.StringTable.GetResourceString(1268344)
        InitialRangeStarts(9) = StringTable.StringTable.GetResourceString(1268350)
        InitialRangeStarts(10) = StringTable.StringTable.GetResourceString(1268356)
        InitialRangeStarts(11) = StringTable.StringTable.GetResourceString(1268362)
        InitialRangeStarts(12) = StringTable.StringTable.GetResourceString(1268368)
        InitialRangeStarts(13) = StringTable.StringTable.GetResourceString(1268374)
        InitialRangeStarts(14) = StringTable.StringTable.GetResourceString(1268380)
        InitialRangeStarts(15) = StringTable.StringTable.GetResourceString(1268386)
        InitialRangeStarts(16) = StringTable.StringTable.GetResourceString(1268392)
        pi_버턴모양주소_하늘색(1) = StringTable.StringTable.GetResourceString(1268402)
        pi_버턴모양주소_하늘색(2) = StringTable.StringTable.GetResourceString(1268408)
        pi_버턴모양주소_하늘색(3) = StringTable.StringTable.GetResourceString(1268414)
        pi_버턴모양주소_하늘색(4) = StringTable.StringTable.GetResourceString(1268420)
        pi_버턴모양주소_하늘색(5) = StringTable.StringTable.GetResourceString(1268426)
        pi_버턴모양주소_하늘색(6) = StringTable.StringTable.GetResourceString(1268432)
        pi_버턴모양주소_하늘색(7) = StringTable.StringTable.GetResourceString(1268438)
        pi_버턴모양주소_하늘색(8) = StringTable.StringTable.GetResourceString(1268444)
        pi_버턴모양주소_하늘색(9) = StringTable.StringTable.GetResourceString(1268450)
        pi_버턴모양주소_하늘색(10) = StringTable.StringTable.GetResourceString(1268456)
        pi_버턴모양주소_하늘색(11) = StringTable.StringTable.GetResourceString(1268462)
        pi_버턴모양주소_하늘색(12) = StringTable.StringTable.GetResourceString(1268468)
        pi_버턴모양주소_하늘색(13) = StringTable.StringTable.GetResourceString(1268474)
        pi_버턴모양주소_하늘색(14) = StringTable.StringTable.GetResourceString(1268480)
        pi_버턴모양주소_하늘색(15) = StringTable.StringTable.GetResourceString(1268486)
        pi_버턴모양주소_하늘색(16) = StringTable.StringTable.GetResourceString(1268492)

        ' The form stays hidden while the button array and browsers are set up.
        Me.Hide()

        '가변적인 버턴 올리기. 
        ReDim _callButtons(38)

        _callButtons(0) = OkButton()
        _callButtons(1) = CloseButton()
        _callButtons(2) = btn_지도타입_적용방식1()
        _callButtons(3) = BrowseButton()
        _callButtons(4) = DeleteButton2()
        _callButtons(5) = btn_지도타입_적용방식4()
        _callButtons(6) = MoveDownButton()
        _callButtons(7) = SearchButton()
        _callButtons(8) = AddButton()
        _callButtons(9) = EditButton()
        _callButtons(10) = btn_지도타입_적용방식9()
        _callButtons(11) = UndoButton()
        _callButtons(12) = GetButton01()
        _callButtons(13) = GetButton02()
        _callButtons(14) = GetButton03()
        _callButtons(15) = GetButton04()
        _callButtons(16) = GetButton05()
        _callButtons(17) = GetButton06()
        _callButtons(18) = btn_지도타입_적용방식17()
        _callButtons(19) = GetButton08()
        _callButtons(20) = GetButton09()
        _callButtons(MaskAll) = GetButton10()
        _callButtons(ListOffset) = GetButton11()
        _callButtons(23) = PrevButton()
        _callButtons(24) = btn_지도타입_적용방식23()
        _callButtons(25) = PasteButton()
        _callButtons(26) = GetButton24()
        _callButtons(27) = RefreshButton2()
        _callButtons(28) = GetButton12()
        _callButtons(29) = GetButton13()
        _callButtons(30) = GetButton16()
        _callButtons(31) = GetButton17()
        _callButtons(FlagBit32) = GetButton15()
        _callButtons(33) = btn_지도타입_적용방식32()
        _callButtons(34) = GetButton18()
        _callButtons(35) = GetButton22()
        _callButtons(36) = GetButton23()
        _callButtons(37) = GetSearchButton()
        _callButtons(38) = GetButton21()

        CoInternetSetFeatureEnabled(MaskAll, 2, True)

        ' Each browser gets its own new script interface instance.
        wb_지도불러오기().ObjectForScripting = New frm_대리점_상점_주문위치변경_2016통합.ScriptInterface()
        GetReportBrowser().ObjectForScripting = New frm_대리점_상점_주문위치변경_2016통합.ScriptInterface()

        cmb_세부설정확인().SelectedIndex = 0

        '초기세팅'
        Call 초기_모든_버턴_위치초기화()
        Call 호출버턴_초기화하기()


        cmb_세부설정확인().Visible = True
        cmb_세부설정확인().BringToFront()

        _calculatedFee = 0


        ' The dirty-fare flag mirrors the global final confirmation of card prepayment.
        If gb_상점_카드선결제_최종확인 = True Then
            _isDirtyFare = True
        Else
            _isDirtyFare = False
        End If

        Call 선택된_상점으로_호출_초기값_세팅하기()

        Me.ResumeLayout()
        Me.Cursor = Cursors.Default


        ' A user setting state of 1 forces detail option screen 1 and disables and unchecks the
        ' active checkbox. The order branches below may still check it.
        If gi_사용자_셋팅상태 = 1 Then
            gi_사용자_세부설정옵션화면 = 1
            ActiveCheckBox().Enabled = False
            ActiveCheckBox().Checked = False
        Else
            ActiveCheckBox().Enabled = True
        End If

        txt_기사수수료().Text = gs_기사수수료
        GetAddressLabel().Text = gs_대리점수수료

        GetDateLabel().Text = gs_상점_출발좌표1
        GetPostalCodeLabel().Text = gs_상점_출발상세주소1
        ' The stored amount is formatted with a resource format string, then a resource suffix is
        ' added.
        GetStatusLabel().Text = Format(gl_대리점_상점_금액저장_값, StringTable.StringTable.GetResourceString(1268502)) + StringTable.StringTable.GetResourceString(1268526)

        ResultDongText = gs_상점_동이름
        ResultLotNumber = gs_상점_지번주소

        ' Mode 0 restores the saved search state and fills the store fields. Any other mode also
        ' rebuilds the start address and the option radios, and applies the destination fare.
        If gi_주문변경_구분 = 0 Then
            pi_출발호출좌표 = gs_상점_출발호출좌표
            CityCode = gs_상점_시도코드
            DetailAddress = gs_상점_상세주소
            DestinationCoordinate = gs_상점_목적지좌표
            ' The combo-updating flag stays true while the controls are filled and is cleared once
            ' both branches finish.
            IsComboUpdating = True

            txt_지역명().Text = gs_상점_지역명
            Call RestoreSearchState()

            ' Both boxes are cleared before they are refilled from the globals.
            StoreCodeTextBox().Text = ""
            LocationInput().Text = ""
            StoreCodeTextBox().Text = gs_상점_코드
            LocationInput().Text = gs_상점_위치

            If gi_상점_활성여부 = 1 Then
                ActiveCheckBox().Checked = True
            Else
                ActiveCheckBox().Checked = False
                txt_지번주소().Text = gs_상점_지번주소
            End If

            GetCheckBox01().Checked = False
            DefaultCheckBox().Checked = False
            GetCheckBox02().Checked = False
            ShowAllCheckBox().Checked = False

            ' Option 3 checks the second checkbox pair and option 2 checks the first pair. Any
            ' other value leaves all four unchecked.
            If gi_상점_호출옵션 = 3 Then
                GetCheckBox02().Checked = True
                ShowAllCheckBox().Checked = True
            ElseIf gi_상점_호출옵션 = 2 Then
                GetCheckBox01().Checked = True
                DefaultCheckBox().Checked = True
            End If
        Else
            Dim 찾은위치 As Integer
            찾은위치 = 0
            ' This trims the global lot address so that it starts at the region name, which is
            ' then removed. For example, "Seoul Gangnam Yeoksam 12" with region "Yeoksam" gives
            ' IndexOf 14. Mid from 15 gives "Yeoksam 12", and Replace leaves " 12". A match at
            ' index 0 or 1, or no match, leaves the address unchanged.
            If gs_상점_지역명.Length > 0 Then
                찾은위치 = gs_상점_지번주소.IndexOf(gs_상점_지역명)
                If 찾은위치 > 1 Then
                    gs_상점_지번주소 = Mid(gs_상점_지번주소, 찾은위치 + 1, gs_상점_지번주소.Length - 찾은위치)
                    gs_상점_지번주소 = Replace(gs_상점_지번주소, gs_상점_지역명, "")
                End If
            End If

            pi_출발호출좌표 = gs_상점_출발호출좌표
            CityCode = gs_상점_시도코드
            DetailAddress = gs_상점_상세주소
            DestinationCoordinate = gs_상점_목적지좌표
            IsComboUpdating = True

            GetSummaryPanel().Visible = False
            txt_지역명().Text = gs_상점_지역명

            ' The lot address is shown only when it differs from the dong name and is not blank.
            ' Otherwise the dong name is shown, and the status label always shows the dong name.
            If gs_상점_지번주소.Trim() <> gs_상점_동이름.Trim() Then
                If gs_상점_지번주소.Trim() <> "" Then
                    txt_출발주소().Text = gs_상점_지번주소.Trim()
                    StatusLabel().Text = gs_상점_동이름.Trim()
                Else
                    txt_출발주소().Text = gs_상점_동이름.Trim()
                    StatusLabel().Text = gs_상점_동이름.Trim()
                End If
            Else
                txt_출발주소().Text = gs_상점_동이름.Trim()
                StatusLabel().Text = gs_상점_동이름.Trim()
            End If

            Call 지도요금제_목적지수정_바로가기()

            StoreCodeTextBox().Text = gs_상점_코드
            LocationInput().Text = gs_상점_위치

            If gi_상점_활성여부 = 1 Then
                ActiveCheckBox().Checked = True
            Else
                ActiveCheckBox().Checked = False
                txt_지번주소().Text = gs_상점_지번주소
            End If

            GetCheckBox01().Checked = False
            DefaultCheckBox().Checked = False
            GetCheckBox02().Checked = False
            ShowAllCheckBox().Checked = False

            GetAmountInput().Text = CStr(gl_상점_입력금액)

            ' Options 2 and 3 both select the third radio and also check the second checkbox pair.
            ' Values other than 0 to 3 leave every radio as it was.
            Select Case gi_상점_호출옵션
                Case 0
                    GetFirstOptionRadio().Checked = True
                    GetSecondOptionRadio().Checked = False
                    GetThirdOptionRadio().Checked = False
                Case 1
                    GetFirstOptionRadio().Checked = False
                    GetSecondOptionRadio().Checked = True
                    GetThirdOptionRadio().Checked = False
                Case 2, 3
                    GetFirstOptionRadio().Checked = False
                    GetSecondOptionRadio().Checked = False
                    GetThirdOptionRadio().Checked = True
                    GetCheckBox02().Checked = True
                    ShowAllCheckBox().Checked = True
            End Select
        End If

        ' The start address box is locked once loading ends, whatever branch ran.
        txt_출발주소().Enabled = False
        IsComboUpdating = False
        _isHintShown = True

    End Sub

    ''' <summary>
    ''' Builds the distance fare and leaves the final amount in the global boarding fare.
    ''' </summary>
    Public Sub 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()
        Dim pl_거리요금제_추가금액 As Long
        Dim gi_추가금리턴000 As Integer

        AddressLabel().Text = Format(tms_입력된거리m, StringTable.StringTable.GetResourceString(1268532))

        gl_승차요금제요금 = 0

        Dim pl_거리차이 As Long
        Dim pl_추가거리_요금계산값 As Long

        pl_거리차이 = 0

        ' The distance beyond the initial distance is charged per started bundle. For example,
        ' 2500 m with 2000 m initial and 300 m bundles at 100 each gives a difference of 500.
        ' Int((500+299)/300) is 2, which gives 200.
        pl_거리차이 = tms_입력된거리m - gi_요금제_초기거리_m

        pl_추가거리_요금계산값 = 0

        If pl_거리차이 > 0 Then
            ' With a zero bundle distance, no extra charge is added, and no division happens.
            If gi_요금제_묶음거리_m > 0 Then
                pl_추가거리_요금계산값 = Int((pl_거리차이 + gi_요금제_묶음거리_m - 1) / gi_요금제_묶음거리_m) * gi_요금제_묶음거리_추가금액
            End If
        Else
        End If

        ' This global receives the raw metre difference, while the next line stores the bundle
        ' charge.
        gl_거리요금제_추가금액 = tms_입력된거리m - gi_요금제_초기거리_m

        gl_거리요금제_묶음거리_추가금액_임시 = pl_추가거리_요금계산값

        ' The time surcharge is included only when time mode is on.
        If lb_시간모드반영하기 = True Then
            gl_승차요금제요금 = gi_요금제_초기금액_리본 + pl_추가거리_요금계산값 + gl_시간요금제_추가금액_임시
        Else
            gl_승차요금제요금 = gi_요금제_초기금액_리본 + pl_추가거리_요금계산값
        End If

        pl_거리요금제_추가금액 = 0
        gi_추가금리턴000 = 0
        ' Both locals are reset to 0 first, and the code below reads them as the call's outputs.
        Call 지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(pl_거리요금제_추가금액, gi_추가금리턴000)

        ' A zero return flag with a nonzero amount replaces the distance fare entirely. Every
        ' other case runs the stored-amount query.
        If gi_추가금리턴000 = 0 And pl_거리요금제_추가금액 <> 0 Then
            gl_승차요금제요금 = pl_거리요금제_추가금액
        Else
            Dim pl_조회금액 As Long
            pl_조회금액 = 0

            Dim ps_조회문 As String = ""
            ps_조회문 = StringTable.StringTable.GetResourceString(1268558)
            ' The query is built from the agency id, the first start coordinate and the trimmed
            ' region text, with single quotes doubled in each value.
            ps_조회문 = ps_조회문 & StringTable.StringTable.GetResourceString(1268672) & Replace(gs_대리점_아이디, "'", "''") & StringTable.StringTable.GetResourceString(1268706) & Replace(gs_상점_출발좌표1, "'", "''") & StringTable.StringTable.GetResourceString(1268734) & Replace(txt_지역명().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1268766)

            ' The queried value is added after a resource prefix and parsed as a Long, and
            ' Long.Parse throws if the combined text is not a whole number.
            pl_조회금액 = Long.Parse(StringTable.StringTable.GetResourceString(1268774) & DataAccess2.ServerRegistry.Server01.GetOneValue(ps_조회문))

            Dim pl_시간추가금액 As Long
            pl_시간추가금액 = 0
            If lb_시간모드반영하기 = True Then
                pl_시간추가금액 = gl_시간요금제_추가금액_임시
            Else
                pl_시간추가금액 = 0
            End If

            ' A positive stored amount replaces the fare with that amount plus any time surcharge
            ' and area amount. Failing that, a return flag of 1 with a nonzero area amount adds
            ' that amount to the distance fare, and any other outcome keeps the distance fare.
            If pl_조회금액 > 0 Then
                gl_승차요금제요금 = pl_조회금액 + pl_시간추가금액 + pl_거리요금제_추가금액
            ElseIf pl_거리요금제_추가금액 <> 0 And gi_추가금리턴000 = 1 Then
                gl_승차요금제요금 = gl_승차요금제요금 + pl_거리요금제_추가금액
            End If
        End If

    End Sub

End Class
End Namespace
