' Handles a store-selection form that edits where an order is located and publishes the outcome
' through GlobalState rather than return values. A grid click or a restore of saved search state
' fills the private store, address and coordinate fields. The save entry point then copies those
' fields into the GlobalState order-location-change values and hides the form.
' GlobalState.strSangho_Chk and my04_formpoint choose the screen layout in nearly every method.
' The shown handler and the initializer prepare the map, panels and city combo before any
' selection is made.
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form

    Dim _storeViewMode As Integer
    Dim HIT_Gusi_Pop_set_2 As Integer
    Dim _errorCode As Integer
    Dim _initialized As Boolean
    Dim _placeEvent As Integer
    Dim _agencyStatus As Integer

#Region "사장님(기사님) 화면에서  목적지 수정 호출"
    Public Sub 호출하기_전표저장시작점_20150825_main()
        ' A zero value means no store is picked. The grid click fills it from cell 1 of the
        ' clicked row, and the restore path fills it from the saved store code. On zero the user
        ' sees a critical message, nothing is published and the form stays open.
        If _calculatedFee = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(1268064), vbCritical)
        Else
            tbID().Enabled = True

            ' This flag marks a pending location change, and the values below carry the chosen
            ' store and addresses out of the form.
            GlobalState.대리점에서_주문_위치_변경해야_하나요 = True
            GlobalState.주문위치변경_상점코드 = _calculatedFee
            GlobalState.주문위치변경_SMS_발송하기 = _isFixedFareMode
            GlobalState.주문위치변경_WEBCALL_발송하기 = IsLocationShown
            GlobalState.주문위치변경_전화번호알려주거나_취소문자대신발송 = DestinationCoordinate
            GlobalState.주문위치변경_할증속도금액 = DetailAddress
            GlobalState.주문위치변경_할증추가금액 = ResultDongText
            GlobalState.주문위치변경_지역 = ResultLotNumber

            ' The checkbox picks a pair. Checked gives GPS number 1 with ResultDongText, and
            ' unchecked gives 0 with ResultLotNumber. After a grid click both fields hold the same
            ' address text.
            If ActiveCheckBox().Checked = True Then
                GlobalState.주문위치변경_기사님GPS번호 = 1
                GlobalState.주문위치변경_기사님GPS바로발송 = ResultDongText
            Else
                GlobalState.주문위치변경_기사님GPS번호 = 0
                GlobalState.주문위치변경_기사님GPS바로발송 = ResultLotNumber
            End If

            ' The two branches differ only in where Form50_JuSo_Old comes from: SearchTextBox when
            ' my04_formpoint is 0, and StoreCodeTextBox otherwise.
            If GlobalState.my04_formpoint = 0 Then
                GlobalState.Form50_JuSo_Old = SearchTextBox().Text.Trim
                GlobalState.Form50_JuSo_Re = LocationInput().Text.Trim
                GlobalState.Form50_JuSo_ViewChoice = cb_도시선택().Text
                GlobalState.Form50_JuSo_Re1 = GlobalState.Form50_JuSo_Default
            Else
                GlobalState.Form50_JuSo_Old = StoreCodeTextBox().Text.Trim
                GlobalState.Form50_JuSo_Re = LocationInput().Text.Trim
                GlobalState.Form50_JuSo_ViewChoice = cb_도시선택().Text
                GlobalState.Form50_JuSo_Re1 = GlobalState.Form50_JuSo_Default
            End If
            ' Hiding instead of closing keeps this instance and its control values available.
            Me.Hide()
        End If
    End Sub

    Private Sub OnStoreGridCellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Header clicks report index -1, so they return here and the Rows lookups below never get
        ' a negative index.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim n As Integer = e.RowIndex
        dgv_상점List().CurrentCell = dgv_상점List().Rows(e.RowIndex).Cells(e.ColumnIndex)
        GlobalState.FIO_JuSO_BunHO2 = 0
        ' From here on, a failing statement is skipped and the next one runs. For example, a cell
        ' whose Value is Nothing fails on ToString, and that field keeps the empty or zero value
        ' set just below.
        On Error Resume Next
        '20141209 업체를 선택하였으므로 기존에 있던 정보 초기화
        DetailAddress = ""
        DestinationCoordinate = ""
        _lastSearchText = ""
        _destinationCode = ""
        _calculatedFee = 0
        _expireTicks = 0
        CallType = 1

        ' Cell 0 goes into both the address box and tbID. tbID is then disabled so the picked
        ' value can't be typed over, and the save method enables it again.
        tb상점주소().Text = dgv_상점List().Rows(n).Cells(0).Value.ToString
        CType(tbID(), TextBox).Text = dgv_상점List().Rows(n).Cells(0).Value.ToString
        tbID().Enabled = False

        ' Cell 1 becomes the nonzero store value that the save method checks and is copied into
        ' _expireTicks. Cell 2 goes to the global store code.
        _calculatedFee = dgv_상점List().Rows(n).Cells(1).Value
        GlobalState.FIO_SangHo_JeomCode_value1 = dgv_상점List().Rows(n).Cells(2).Value
        _expireTicks = _calculatedFee
        _isCookieSet = True

        _comment = dgv_상점List().Rows(n).Cells(0).Value.ToString
        ' Cells 1 to 4 are read a second time only in strSangho_Chk = 1 mode. Cells 3 and 4 supply
        ' the detail address and destination coordinate. In the other mode those stay empty after
        ' the reset above.
        If GlobalState.strSangho_Chk = 1 Then
            _cacheTimestamp = dgv_상점List().Rows(n).Cells(1).Value
            _originalSequence = dgv_상점List().Rows(n).Cells(2).Value
            _lastSearchText = dgv_상점List().Rows(n).Cells(3).Value.ToString
            _destinationCode = dgv_상점List().Rows(n).Cells(4).Value.ToString
            DetailAddress = _lastSearchText
            DestinationCoordinate = _destinationCode
        End If

        ' Both result fields get the same address text, so the checkbox branch in the save method
        ' sends identical text after a grid pick.
        ResultLotNumber = tb상점주소().Text
        ResultDongText = tb상점주소().Text
    End Sub

    Private Sub RestoreSearchState()
        Dim i As Integer
        If Not (GlobalState.strSangho_Chk = 1) Then
            If GlobalState.my04_formpoint <> 0 Then
                For i = 0 To cb_도시선택().Items.Count - 1
                    ' Each combo item has a resource string removed from its text before it is
                    ' compared with the current row's first cell. The first match becomes the
                    ' combo text, and if nothing matches the text is left alone.
                    If cb_도시선택().Items(i).ToString().Replace(StringTable.StringTable.GetResourceString(1268154), "") = dgv_상점List().CurrentRow.Cells(0).Value.ToString() Then
                        cb_도시선택().Text = cb_도시선택().Items(i).ToString()
                        Exit For
                    End If
                Next
            End If

            ' The GPS selection flag is used here to choose the owner phone number. It and the GPS
            ' wait flag are then set back to 0.
            If GlobalState.GPS바로발송_선택 = 1 Then
                ActiveCheckBox().Checked = True
                GlobalState.사장님전화번호 = GlobalState.사장님전화번호_GPS
            Else
                ActiveCheckBox().Checked = False
                GlobalState.사장님전화번호 = GlobalState.사장님전화번호_기본
            End If
            GlobalState.기사님GPS_대기 = 0
            GlobalState.GPS바로발송_선택 = 0
            ActiveCheckBox().Checked = False
            SearchTextBox().Text = GlobalState.이전_검색주소
            FooterPanel().BringToFront()
            FooterPanel().Visible = True
            HeaderPanel().Visible = False
            GetSummaryPanel().Visible = False
            ' This lets pending paint messages run so the swap to the footer panel is drawn before
            ' the method returns.
            Application.DoEvents()
        Else
            ' In strSangho_Chk = 1 mode the saved 이전_ values are restored into the private fields.
            ' This lets the save method's zero check pass when a store code was saved earlier.
            If Not NBF_PANEL().Visible Then NBF_PANEL().Visible = True
            HeaderPanel().Visible = True
            HeaderPanel().BringToFront()
            GetSummaryPanel().Visible = False
            dgv_상점List().Visible = False
            pnl지역선택().Visible = True
            지역선택버턴자동조절(40)
            tbID().Visible = True
            tbID().Text = ""
            GetDayRadio().Checked = True
            IsSearchSuppressed = False

            If GlobalState.GPS바로발송_선택 = 1 Then
                ActiveCheckBox().Checked = True
                GlobalState.사장님전화번호 = GlobalState.사장님전화번호_GPS
            Else
                ActiveCheckBox().Checked = False
                GlobalState.사장님전화번호 = GlobalState.사장님전화번호_기본
            End If
            tbID().Text = GlobalState.사장님전화번호
            DetailAddress = GlobalState.이전_상세주소
            DestinationCoordinate = GlobalState.이전_목적지좌표
            GlobalState.FIO_SangHo_JeomCode_value1 = GlobalState.이전_상점코드
            _calculatedFee = GlobalState.이전_상점코드
            _cacheTimestamp = GlobalState.이전_상점코드
            _originalSequence = GlobalState.이전_상점코드
            _lastSearchText = GlobalState.이전_상세주소
            _destinationCode = GlobalState.이전_목적지좌표
            GlobalState.선택_상점코드_정수 = CInt(GlobalState.이전_상점코드)
            StatusLabel().Text = GlobalState.사장님전화번호_GPS
            wbMap().Visible = True
            GetDealerPanel().Visible = False
            GlobalState.현재_사장님전화번호 = GlobalState.사장님전화번호
            목적지위도경도_GPS_좌표를_가지고_위치표시하기()
            GetNextButton().Focus()
        End If
    End Sub
#End Region

#Region "<<<<<<<<<<<<<< 상점이 선택된 후 변경전,후 지도위치 표시하기 >>>>>>>>>>>>>>"
    Public Sub 선택된_상점으로_호출_초기값_세팅하기()
        tbPass().Enabled = True
        ' strSangho_Chk = 1 forces my04_formpoint to 1 and ZoneCode to 2. Every later
        ' my04_formpoint test in this form then takes the zone-fare path.
        If GlobalState.strSangho_Chk = 1 Then
            GlobalState.my04_formpoint = 1
            ZoneCode = 2
        Else
            ZoneCode = 0
        End If
        tbID().Enabled = False
        GetLocationGrid2().Visible = False
        tb상점주소().Text = ""
        '20190215 상점목록 가나다 추가
        전체가나다_주소즐겨찾기_읽어오기()
        cb_도시선택().Visible = True
        tbsangID().Visible = False
        tb상점주소().Visible = False
        tbID().Visible = True
        tbPass().Visible = True

        If GlobalState.strSangho_Chk = 1 Then
            ScreenMode = 3
            tabAddress().TabPages(0).Text = StringTable.StringTable.GetResourceString(1268160)
            dgv_상점List().Visible = False
            tbsangID().Visible = False
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시() '20210617 추가
        Else
            ' A positive my04_formpoint gives the zone-fare map layout. Zero gives the grid list
            ' layout with ScreenMode 0, where the address text boxes replace the combo and login
            ' boxes.
            If GlobalState.my04_formpoint > 0 Then
                dgv_상점List().Visible = False
                If HIT_Gusi_Pop_set_2 > 0 Then
                    tabAddress().TabPages(0).Text = StringTable.StringTable.GetResourceString(1268184)
                Else
                    tabAddress().TabPages(0).Text = StringTable.StringTable.GetResourceString(1268206)
                End If
                구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시() '20210617 추가
            Else
                tabAddress().TabPages(0).Text = StringTable.StringTable.GetResourceString(1268230)
                ScreenMode = 0
                cb_도시선택().Visible = False
                tbsangID().Visible = True
                tb상점주소().Visible = True
                tbID().Visible = False
                tbPass().Visible = False
                NBF_PANEL().Visible = True
                GetSummaryPanel().Visible = True
                GetSummaryPanel().BringToFront()
                dgv_상점List().Visible = True
                dgv_상점List().ClearSelection()
                가나다_주소즐겨찾기_읽어오기(16)
            End If

        End If

        ' Selection and status counters are reset on every call, so a reopened form starts from
        ' the first tab.
        tabAddress().SelectedIndex = 0
        AppSession.CommissionState.SettlementRound = 0
        _lastSelectedIndex = 0
        _errorCode = 0
        _initialized = True
        _placeEvent = 0
        GlobalState.지도선택_상태 = 0

        Call P업체현재상태및할증상태읽어오기()
        ' When the program kind differs from DatabaseName, both buttons stay disabled and the
        ' method returns. This skips the status read, the combo refill and the tab reveal.
        If GlobalState.대리점조회프로그램종류 = GlobalState.DatabaseName Then
            GetCloseButton2().Enabled = True
            GetNextButton().Enabled = True
        Else
            GetCloseButton2().Enabled = False
            GetNextButton().Enabled = False
            Exit Sub
        End If

        대리점상태읽기()        '기사님틀 사용여부에서 사용 가능한가 읽기
        _agencyStatus = GlobalState.DelayLevel
        ' Place_Event is cleared just before the records are loaded, so the distance-fare read
        ' below runs only when the load sets it to 1 again.
        GlobalState.Place_Event = 0
        GlobalState.GetStringAfter = ""
        App.Configuration.RecordLoader.LoadStatistics(GlobalState.GetStartStringForReading)

        If GlobalState.my04_formpoint > 0 And GlobalState.Place_Event = 1 Then        '지역요금제면 거리요금재 설정값 가지고 오기  my04_formpoint  전역변수에 해놓음
            거리요금구간설정금액읽기()
        End If

        ' Each mode loads its own dong settings, then inserts a resource entry at index 0 and
        ' selects a resource entry. IsComboUpdating is set to true before this and is not cleared
        ' in this method.
        If GlobalState.strSangho_Chk = 1 Then
            IsComboUpdating = True
            동설정불러오기_설정화면초기화_대리점구역_우선요금제()
            cb_도시선택().Items.Insert(0, StringTable.StringTable.GetResourceString(1268254))
            cb_도시선택().SelectedItem = StringTable.StringTable.GetResourceString(1268266)
        Else
            IsComboUpdating = True
            배달가능동_거리요금제_동설정불러오기_거리요금제()
            cb_도시선택().Items.Insert(0, StringTable.StringTable.GetResourceString(1268278))
            cb_도시선택().SelectedItem = StringTable.StringTable.GetResourceString(1268290)
        End If
        GetCloseButton2().Enabled = True
        GetNextButton().Enabled = True
        cb_도시선택().Enabled = True
        tabAddress().Visible = True
        tabAddress().BringToFront()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "지도요금제 목적지 변경하기 바로가기"
    Public Sub 지도요금제_목적지수정_바로가기()
        IsComboUpdating = True
        ' DistanceText is turned into the call number with Val and then CLng. Val reads only the
        ' leading number, so "12km" gives 12 and text with no leading digits gives 0.
        ComputeDistanceText()

        GlobalState.기사님_메세지창_콜번호 = CLng(Val(DistanceText))

        IsDestinationMode = True
        목적지표시_일경우_필요한_버턴초기화()
        If GlobalState.strSangho_Chk = 1 Then
            해당상점예외지역_전체그리기()
        End If

        ' The popup map gets the region, city, detail address, coordinate and distance text
        ' computed above.
        LayoutHelpers.BrowserScriptHelper.NavigateToPopup(wbMap(), RegionCode, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)
        지도검색결과_요금_표시하기()

        ' The current address and coordinate are mirrored into GlobalState here. IsLocationShown
        ' and the WEBCALL flag are both set to true, so the save method later copies a matching
        ' true value.
        GlobalState.주문위치변경_할증속도금액 = DetailAddress
        GlobalState.주문위치변경_전화번호알려주거나_취소문자대신발송 = DestinationCoordinate
        IsLocationShown = True
        GlobalState.주문위치변경_WEBCALL_발송하기 = True
        _isBilled = True

        wwwmap지도위치정하기(0)

        wbMap().Visible = True
        If GetSummaryPanel().Visible = True Then GetSummaryPanel().Visible = False
        HeaderPanel().Visible = True
        HeaderPanel().BringToFront()
        click_Change().Visible = False
        LocationInput().Visible = True
        CodeLabel().Visible = True

        목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        Application.DoEvents()
    End Sub

#End Region

    Private Sub OnFormShownInitMap(sender As Object, e As EventArgs)
        ' _isHintShown limits this handler to the first time the form is shown.
        If _isHintShown = True Then Exit Sub
        wbMap().Visible = False
        If GlobalState.strSangho_Chk = 1 Then _storeViewMode = 1
        _isHintShown = True

        ' When both running-flag strings are non-empty, the full-store map is drawn only in store
        ' view or strSangho_Chk = 1 mode, and otherwise the map stays hidden. When either string
        ' is empty, the grid and map are always shown.
        If GlobalState.frm_대리점_전화번호_확인_실행중 <> "" And GlobalState.frm_대리점_주소_확인_실행중 <> "" Then
            '기존에  목적지 위치표시중일때  상점전체 보기

            If _storeViewMode > 0 Or GlobalState.strSangho_Chk = 1 Then  '해당 기사님틀일경우에만 전체 보기 허용
                대리점_지도_위치표시_프로그램초기_상점이선택되기전()
                변경전위치_표시하기()
                wbMap().Visible = True
            End If

            _hasSelection = True

        Else  '목적지 설정하지 않은 상태에서 상점전체 보기
            dgv_상점List().Visible = True
            대리점_지도_위치표시_프로그램초기_상점이선택되기전()
            변경전위치_표시하기()
            wbMap().Visible = True
        End If

        ' The summary panel is made visible on every path that gets past the first-show guard.
        GetSummaryPanel().Visible = True

    End Sub

End Class
End Namespace
