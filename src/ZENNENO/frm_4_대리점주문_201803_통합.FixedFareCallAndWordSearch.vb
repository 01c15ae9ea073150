' Routes a dispatch request on this order form to one of three call routines and keeps the form's
' panels, search boxes and fare labels matched to the chosen area. 호출_종류에_다른_구분_일반호출_카드호출 picks
' the routine from panel visibility, the stored coordinates and the destination mode. The general
' routine may open an amount dialog and a card dialog, which report back through GlobalState,
' before it hands off to the slip-saving routine. A grid row click either selects a dealer, copies
' an area into the customer code box, or loads fare, limit and coordinates into fields and
' GlobalState. Key and text events feed a word search once more than one character has been
' captured.
Imports AppGlobals
Imports ZENNENO.ResourceStrings.StringLookup

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form

    Public Sub 호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
        '금액입력하고 들어가졋는지 확인하기
        Dim b_선결제금액입력창인가 As Boolean = False
        If GetCustomerCodeBox().Visible = True Then
            '금액 입력한후 들어가는경우 직접입력일 경우 추가입력후 들어가는경우
            b_선결제금액입력창인가 = True
        Else

            b_선결제금액입력창인가 = False
        End If

        ' When I_app_구분 is 1 the empty-box checks are skipped and the call goes ahead whatever the
        ' boxes hold.
        If GlobalState.I_app_구분 = 1 Then
            '정리화면에서는 추가금액을 우선 계산후 넘어간다
        Else
            ' Otherwise an empty or hidden customer code box lets the call continue only in
            ' destination mode 1, where the note text is copied into the box; an empty note, or
            ' any other mode, ends the call here.
            If GetCustomerCodeBox().Text = "" Or GetCustomerCodeBox().Visible = False Then
                '추가입력 창에서 들어가는놈이 아니라면
                '추가입력이 필요없다
                If GlobalState.I_목적지설정모드 = 1 Then
                    If GetNoteTextBox().Text = "" Then
                        Exit Sub
                    End If
                    GetCustomerCodeBox().Text = GetNoteTextBox().Text
                Else
                    Exit Sub
                End If

            End If
        End If
        '선결제 저장금액
        GlobalState.g_선결제_저장금액 = 0
        ' The step counter and saved amount are reset before the prepaid and coupon check runs;
        ' destination mode 1 passes 2 to that check and every other mode passes 0.
        _callStep = 0
        '선결제 입력후 넘어가는 금액이면
        If GlobalState.I_목적지설정모드 = 1 Then
            Call 목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(2)
        Else
            Call 목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(0)
        End If
        ' A card call clears the amount and confirmation flag, so the later card dialog decides
        ' IsConfirmed on its own.
        If _isCardCall = True Then
            GlobalState.PaymentAmount = 0
            GlobalState.IsConfirmed = False
        Else
        End If
        ' Without a selected address nothing is saved, and the search and code boxes keep their
        ' text.
        If GlobalState.g_선택된주소.Trim() = "" Then
            '선택된 지역정보가 없다면
        Else

            ' When direct entry is not allowed and ResultCount is still 0, the amount dialog opens
            ' with the limit values reset. If the dialog leaves b_CP_콜제한유무 True, the count is
            ' zeroed, an error is shown and the call stops. Otherwise the dialog's limit becomes
            ' ResultCount, so the dialog is not shown again while the count stays nonzero.
            If _isDirectEntryAllowed = False Then
                '콜제한이 있을 경우
                If ResultCount = 0 Then
                    GlobalState.I_CP_콜수제한 = 0
                    GlobalState.b_CP_콜제한유무 = False

                    frm_금액입력하기.ShowDialog()
                    If GlobalState.b_CP_콜제한유무 = True Then
                        ResultCount = 0
                        MsgBox(StringTable.StringTable.GetResourceString(1121808), MsgBoxStyle.Critical)
                        Exit Sub
                    Else
                        ResultCount = GlobalState.I_CP_콜수제한
                    End If
                End If
            End If

            ' The card dialog is considered for prepaid mode 1 or a card call, and only when
            ' neither checkbox is ticked.
            If GlobalState.PrepaidMode = 1 Or _isCardCall = True Then
                If GetSelectAllCheckBox().Checked = True Or GetAllowDiscountCheckBox().Checked = True Then
                Else
                    GlobalState.PaymentAmount = 0
                    GlobalState.IsConfirmed = False
                    ' For a non-card call with SkipForDay True the dialog is skipped and the
                    ' amount stays at 0.
                    If GlobalState.SkipForDay = False Or _isCardCall = True Then
                        '자주가는 선결제 설정이 아니거나 통화시 임시선결제인경우
                        GlobalState.DelayChosen = _cardPaymentDone
                        GlobalState.SavedDelay = DefaultDeliveryTime
                        GlobalState.InitialMode = 1
                        GlobalState.DelayEnabled = _cardOptionEnabled
                        frm_카드결제금액입력.ShowDialog()
                        ' The dialog reports through GlobalState. IsConfirmed False cancels the
                        ' call; otherwise the chosen delay is kept in _cardPaymentDone and passed
                        ' back to the dialog on the next call.
                        If GlobalState.IsConfirmed = False Then
                            Exit Sub
                        Else
                            _cardPaymentDone = GlobalState.DelayChosen
                        End If
                    End If
                End If
            End If

            ' Card calls save with deduction method 1 and IsConfirmed2 True only for the duration
            ' of the save. Other calls re-read the dealer state first, then save with method 0.
            If _isCardCall = True Then
                '선결제후 입력일 경우
                _callStep = 0
                GlobalState.DeliveryArea = GlobalState.g_선택된주소
                GlobalState.I_차감방법 = 1
                GlobalState.IsConfirmed2 = True
                호출하기_전표저장시작점_20150825_main()
                GlobalState.IsConfirmed2 = False
            Else
                '선결제 입력후 들어간것이 아닐 경우
                _callStep = 0
                대리점상태읽기()
                GlobalState.I_차감방법 = 0
                GlobalState.IsConfirmed2 = False
                호출하기_전표저장시작점_20150825_main()
            End If
            ' Both boxes are cleared after either save, so the next entry starts empty.
            GetSearchTextBox().Text = ""
            GetCustomerCodeBox().Text = ""
        End If

    End Sub

    '화면 레에아옷에 따른 버턴순서 정리하기
    '============================================
    Public Sub 구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()

        ' Switches the order tab to map view. The toolbar, header and footer are hidden, and the
        ' exception areas are drawn before the two scripts place the map at the stored
        ' coordinates.
        GetButtonPanel().Visible = True

        ' The browser is reparented before BringToFront so that it is raised within the order tab
        ' page.
        GetPreviewBrowser2().Parent = GetOrderTabPage()
        GetPreviewBrowser2().BringToFront()
        wwwmap지도위치정하기(0)
        GetToolbarPanel().Visible = False
        GetHeaderPanel().Visible = False
        GetFooterPanel().Visible = False

        '읽은 아파트를 표시하기
        Call 해당상점예외지역_전체그리기()
        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser2(), _mapLatitude, _mapLongitude)

        ' Same coordinates as the previous script, with a label argument of 0.
        LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, 0)

        GetPreviewBrowser2().Visible = True
        GetNoteTextBox().Enabled = True
        GetButtonPanel().Visible = True
        OrderPanel().Visible = True
        OrderPanel().BringToFront()

    End Sub

    Public Sub 목적지표시_일경우_필요한_버턴초기화()
        If GetCustomerGrid().Visible = True Then
            GetCustomerGrid().Visible = False
        End If

        If GetButtonPanel().Visible = True Then

        Else
            GetButtonPanel().Visible = True

        End If

        ' The unchecked-area flag is cleared each time the destination layout is prepared, and the
        ' summary panel is shown with both checkboxes unticked.
        GlobalState.b_확인안한구역있음 = False

        If GetToolbarPanel().Visible = False Then

        Else
            GetToolbarPanel().Visible = False

        End If

        GetFooterPanel().Visible = False
        SummaryPanel().Visible = True
        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False
        SummaryPanel().BringToFront()

    End Sub

    Private Sub OnResultGridCellClick(sender As Object, e As EventArgs)
        '예외가 존재 할 경우 표시하기
        If GetSaveButton3().Visible = True Then
            GetSaveButton3().Visible = False

        End If

        ' A column 1 value equal to this resource text marks a dealer row. Each combo item, with
        ' another resource text removed, is compared against column 0, and the first match is
        ' selected.
        If GetOrderGrid2().CurrentRow.Cells.Item(1).Value.ToString = StringTable.StringTable.GetResourceString(1121832) Then
            IsSearchMatched = False
            GetCustomerGrid().ClearSelection()

            For i As Integer = 0 To GetDealerComboBox().Items.Count - 1
                If GetDealerComboBox().Items(i).ToString.Replace(StringTable.StringTable.GetResourceString(1121844), "") = GetOrderGrid2().CurrentRow.Cells.Item(0).Value.ToString Then
                    '같다면
                    GetDealerComboBox().Text = GetDealerComboBox().Items(i).ToString
                    Exit For
                End If

            Next

            IsItemSelected = True

        Else
            '목적지 설정일 경우 지역을 따로 선택해야된다
            If GlobalState.I_목적지설정모드 <> 1 Then
                ' Outside destination mode 1, a click acts only when direct entry is allowed. It
                ' then copies column 0 into both the code box and the selected address, and swaps
                ' to the content panel.
                If _isDirectEntryAllowed = False Then

                    Exit Sub
                Else
                    GetCustomerCodeBox().Text = GetOrderGrid2().CurrentRow.Cells.Item(0).Value.ToString
                    GlobalState.g_선택된주소 = GetCustomerCodeBox().Text
                    GlobalState.I_지역선택상태 = 0
                    GetShowClosedCheckBox().Checked = False
                    GetSelectAllCheckBox().Checked = False
                    GetSearchTextBox().Text = ""
                    GetContentPanel().BringToFront()
                    GetContentPanel().Visible = True
                    SummaryPanel().Visible = False
                    OrderPanel().Visible = False
                End If
            Else

                If GetButtonPanel().Visible = True Then

                Else
                    GetButtonPanel().Visible = True
                End If

                SummaryPanel().Visible = True
                GetIncludeTaxCheckBox().Checked = False
                GetAllowDiscountCheckBox().Checked = False
                SummaryPanel().BringToFront()
                OrderPanel().Visible = False
                GetOrderGrid2().Visible = False
                GetButton11().Visible = True
                지역선택버턴자동조절(40)
                GetNoteTextBox().Visible = True
                GetNoteTextBox().Text = ""
                RadioOptionE().Checked = True
                _isClosing = False
                ' Row columns are read positionally: 0 is the name, 1 feeds both ResultCount and
                ' _creditLimit, 2 feeds the fare and _balance, and 3 and 4 feed both the
                ' coordinates and the contact fields. For example, the row ("A", 5, 3000, "37.5",
                ' "127.0") gives ResultCount 5, I_선결제금액 5, fare 3000 and Latitude "37.5". CLng
                ' raises an exception if column 1 or 2 is not numeric.
                GetNoteTextBox().Text = GetOrderGrid2().CurrentRow.Cells.Item(0).Value.ToString
                Latitude = GetOrderGrid2().CurrentRow.Cells.Item(3).Value.ToString
                Longitude = GetOrderGrid2().CurrentRow.Cells.Item(4).Value.ToString
                GlobalState.I_선택지역요금 = CLng(GetOrderGrid2().CurrentRow.Cells.Item(2).Value)
                ResultCount = CLng(GetOrderGrid2().CurrentRow.Cells.Item(1).Value)
                _creditLimit = CLng(GetOrderGrid2().CurrentRow.Cells.Item(1).Value)
                _balance = CLng(GetOrderGrid2().CurrentRow.Cells.Item(2).Value)
                _contactPhone = GetOrderGrid2().CurrentRow.Cells.Item(3).Value.ToString
                _contactEmail = GetOrderGrid2().CurrentRow.Cells.Item(4).Value.ToString
                GlobalState.I_선결제금액 = CInt(_creditLimit)
                ' A fare of zero or less only shows a warning; the selection still completes.
                If GlobalState.I_선택지역요금 <= 0 Then
                    MsgBox(StringTable.StringTable.GetResourceString(1121850), MsgBoxStyle.Critical)
                End If
                StatusLabel().Text = ""
                GetPreviewBrowser2().Visible = True
                GetToolbarPanel().Visible = False
                GetNoteTextBox().Text = GetOrderGrid2().CurrentRow.Cells.Item(0).Value.ToString
                GetNoteTextBox().Enabled = False
                GlobalState.s_선택지역명 = GetNoteTextBox().Text

                ' Runs after Latitude and Longitude are set from the row, so the position shown
                ' matches the clicked area.
                Call 목적지위도경도_GPS_좌표를_가지고_위치표시하기()
                GetPrintButton2().Focus()
            End If
        End If
    End Sub

    Private Sub OnAdditionalInfoButtonClick(sender As Object, e As EventArgs)
        ' The menu handler and the button handler both set input mode 2 before opening the
        ' additional input window.
        _additionalInputMode = 2
        추가내용_입력창_열리기()
    End Sub

    Private Sub OnAdditionalInfoMenuClick(sender As Object, e As EventArgs)
        _additionalInputMode = 2
        추가내용_입력창_열리기()
    End Sub

    Private Sub OnLotSearchClick(sender As Object, e As EventArgs)
        ' A search needs dealer text. The search counter is reset and the content panel hidden
        ' before the direct lot search runs.
        _hasCustomerSelection = False
        If GetDealerComboBox().Text = "" Then
        Else
            GlobalState.I_지번검색횟수 = 0
            If GetContentPanel().Visible = True Then
                GetContentPanel().Visible = False
            End If
            Call 지번_위치_직접검색()
        End If
    End Sub

    '문자열 입력시 처리하기
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub OnSearchBoxKeyDown(sender As Object, e As KeyEventArgs)
        ' The flag is reset on every key and set only for Enter. On the matching Enter key-up it
        ' is still True, so 단어검색시작하기 skips the word search after an Enter search.
        _isEnterPressed = False
        If e.KeyCode = Keys.Enter Then
            _hasCustomerSelection = False
            _isEnterPressed = True
            If GetDealerComboBox().Text = "" Then
                Exit Sub
            End If
            GlobalState.I_지번검색횟수 = 0
            If GetContentPanel().Visible = True Then
                GetContentPanel().Visible = False
            End If
            Call 지번_위치_직접검색()
        End If
    End Sub

    Private Sub OnSearchBoxKeyUp(sender As Object, e As KeyEventArgs)
        ' During IME composition (ProcessKey), _bankAccount is not refreshed, so the search uses
        ' the last captured note text.
        If e.KeyCode = Keys.ProcessKey Then
        Else
            _bankAccount = GetNoteTextBox().Text
        End If

        ' At least two characters are needed; for example "a" (length 1) triggers no search, while
        ' "ab" does.
        If Len(_bankAccount) <= 1 Then
        Else
            Call 단어검색시작하기()
        End If

        _isKeyProcessing = False
    End Sub

    Private Sub OnSearchBoxTextChanged(sender As Object, e As EventArgs)
        ' Length is checked on the note box, but the search reads _bankAccount, which is only
        ' updated in the key-up handler.
        If Len(GetNoteTextBox().Text) > 1 Then
            Call 단어검색시작하기()
        End If
        _isKeyProcessing = False
    End Sub

    Public Sub 단어검색시작하기()
        ' The word search runs only when Enter was not the last key and ZoneRateCount is 0; the
        ' trimmed text is passed on.
        If _isEnterPressed = True Then
        Else
            Dim s As String = _bankAccount.Trim
            If ZoneRateCount = 0 Then
                Call 단어검색_동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(s)
            Else
                '아파트가 아닐경우
            End If
        End If
    End Sub

#Region "     지도 하단에 아파트 표시 할증 표시하기, 직접 단어검색시 검색 후 표시하기"
    Public Sub 지도검색결과_동번지내_요금_표시하기20150515_XX(ByVal s_검사동이름 As String)


        GetPreviewBrowser2().Visible = True
        GetToolbarPanel().Visible = False


        Call 선택된_동이름에_별표_추가할증이_있는지검사한다()

        ' The shop call fare is shown before the distance fare is recalculated.
        NameLabel().Text = Format(GlobalState.I_상점콜요금, StringTable.StringTable.GetResourceString(1121930))
        GlobalState.I_거리요금 = 0 '거리요금 이기에

        '거리요금 초기화
        Dim I_기존요금 As Long = 0
        Dim I_합산요금 As Long = 0
        GlobalState.I_거리요금 = 0
        ' Destination mode 1 uses the designated fare routine. Other modes choose by I_거리요금구간설정: 0
        ' uses the calculation routine and any other value uses the section routine. Each routine
        ' leaves its result in I_거리요금.
        If GlobalState.I_목적지설정모드 = 1 Then
            Call 요금제_대리점_지정요금제인경우_거리계산_요금표시()
        Else
            '요금제 변경이 목적지 설정값에 따라 변경되므로
            If GlobalState.I_거리요금구간설정 = 0 Then
                '거리제산방식이며 기존 사용중인 방식일 경우
                Call 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()
            Else
                Call 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
            End If
        End If
        ' A positive SettlementRound × SettlementLimit product is added to the distance fare and
        ' shown in red. For example, 2 × 500 adds 1000 to a 3000 fare, showing 4000. A product of
        ' zero or less shows the plain fare in black.
        If AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit > 0 Then
            CodeLabel().ForeColor = Color.Red
            CodeLabel().Text = Format(GlobalState.I_거리요금 + (AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit), StringTable.StringTable.GetResourceString(1121956))
        Else
            CodeLabel().ForeColor = Color.Black
            CodeLabel().Text = Format(GlobalState.I_거리요금, StringTable.StringTable.GetResourceString(1121978))
        End If

    End Sub
#End Region

    Public Sub 호출_종류에_다른_구분_일반호출_카드호출()
        '콜제한 유무에 따라 다른 형태로 호출하기

        If OrderPanel().Visible = True Then
            ' A visible order panel gives mode 1, the general call.
            _addressMode = 1
            '기본적으로 2라면 카드호출을 의미하며
            '1이라면 일반호출을 의미함
        Else

        End If

        ' When the summary panel is visible it decides the mode, overriding the order panel
        ' result. Missing coordinates force mode 1 with a warning; present coordinates give mode
        ' 0.
        If SummaryPanel().Visible = True Then
            '주소창을 통해 콜을 잡을 경우
            '주변에 고정요금제로 이동
            If Longitude = "" Or Latitude = "" Then
                'gps포인트가 없을 경우 설정만 변경이 되도록
                _addressMode = 1

                If GlobalState.I_목적지설정모드 = 1 Then
                    '목적지 설정 모드일 경우 지역 번호 추가
                    If _contactEmail = "" Or _contactPhone = "" Then
                        MsgBox(StringTable.StringTable.GetResourceString(1122000), MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(1122076), MsgBoxStyle.Critical)
                End If
            Else

                _addressMode = 0
            End If
        Else
            _addressMode = 1
        End If

        ' In destination mode 1, dealer text equal to this resource string forces the general call
        ' even when coordinates exist.
        If GlobalState.I_목적지설정모드 = 1 And GetDealerComboBox().Text.Trim = StringTable.StringTable.GetResourceString(1122152) Then
            '목적지 설정 모드이며
            ' 또한 아이디가 문자열 일경우에는 일반콜로 검사하기
            _addressMode = 1
        Else

        End If

        ' Mode 1 needs text in the note or code box. Mode 0 picks the card or general routine from
        ' _isCardCall.
        If _addressMode = 1 Then
            '일반으로 들어온경우
            If GetNoteTextBox().Text.Trim = "" And GetCustomerCodeBox().Text.Trim = "" Then
                Exit Sub
            End If
            Call 호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
        Else
            If _isCardCall = True Then
                Call 호출_거리요금제_카드선택()
            Else
                Call 호출_거리요금제_일반선택()
            End If
        End If

    End Sub

    Public Sub 상점_콜제한설정4일경우_초과콜금액정산하기(I_차감종류 As Integer)
        '상점 콜제한 설정시 콜제한 설정값이 0_초과콜 없음 백그라운드 검사일 경우 홀러 검사
        If AppSettings.Defaults.RetryCount = 1 Then
            'frm_버전9_2 에서는 정산됨
        Else
            ' A zero threshold or a zero daily count value skips the check.
            If GlobalState.CP_콜리스트포함인 = 0 Or GlobalState.CP_일일콜수 = 0 Then
                Exit Sub
            End If
            ' Both counts must be refreshed before the range test, which uses their sum.
            Call 이달_전일까지_누적콜수_계산하기()
            Call 당일_콜수_검사하기()
            ' The record is written only when the month-plus-today total lies within the inclusive
            ' range. For example, with bounds 100 and 120, a total of 95 + 10 = 105 is recorded
            ' and 95 + 30 = 125 is not.
            If _monthCallCount + _todayCallCount >= GlobalState.CP_콜리스트포함인 And _monthCallCount + _todayCallCount <= GlobalState.CP_콜리스트포함몇번째 Then
                ' A negative deduction type writes the total plus one into the message; other
                ' types write the total as it stands. The two cases also use different resource
                ' texts.
                If I_차감종류 < 0 Then
                    Dim zzzz As String = StringTable.StringTable.GetResourceString(1122164) & GlobalState.CP_콜리스트포함인 & StringTable.StringTable.GetResourceString(1122174) & GlobalState.CP_콜리스트포함몇번째 & StringTable.StringTable.GetResourceString(1122180) & (_monthCallCount + _todayCallCount + 1) & StringTable.StringTable.GetResourceString(1122192)
                    App.DataAccess.ReportBuilder.SaveRecord(GlobalState.CP_일일콜수, StringTable.StringTable.GetResourceString(1122210), 0, zzzz, _agencyCode, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1122216))
                Else
                    Dim zzz As String = StringTable.StringTable.GetResourceString(1122224) & GlobalState.CP_콜리스트포함인 & StringTable.StringTable.GetResourceString(1122234) & GlobalState.CP_콜리스트포함몇번째 & StringTable.StringTable.GetResourceString(1122240) & (_monthCallCount + _todayCallCount) & StringTable.StringTable.GetResourceString(1122252)
                    App.DataAccess.ReportBuilder.SaveRecord(GlobalState.CP_일일콜수, StringTable.StringTable.GetResourceString(1122270), 0, zzz, _agencyCode, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1122276))
                End If

            End If

        End If

    End Sub

End Class
End Namespace
