Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2.ServerRegistry
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form

    Private _pendingStep As Integer

    Public Sub 호출_고정요금제_통합호출_정리_PB_클릭선택_카드인가_를가지고들어가야된다()
        Dim B_카드체크 As Boolean = False

        If DestinationAmountTextBox.Visible = True Then
            '도착지금액을 입력하는 화면으로 전환하는 경우...
            B_카드체크 = True

        Else
            B_카드체크 = False


        End If

        If GlobalState.CallEntryMode = 1 Then
            '카드 결제 영역에서 들어오는 경우임...

        Else
            If DestinationAmountTextBox.Text = "" Or DestinationAmountTextBox.Visible = False Then
                If GlobalState.A_2대리점 = 1 Then
                    If ShortCodeTextBox.Text = "" Then
                        Exit Sub
                    Else
                        DestinationAmountTextBox.Text = ShortCodeTextBox.Text
                    End If
                Else
                    Exit Sub
                End If
            End If
        End If

        GlobalState.목적지금액_선불 = 0


        _pendingStep = 0

        If GlobalState.A_2대리점 = 1 Then
            목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(2)
        Else
            목적지추가내용_선결제_쿠폰결제_목적지추가확인_고정요금제(0)
        End If

        If _isFixedFareMode = True Then
            '카드결제인경우...

            '[ POS카드결제] 팝업창에서 금액을 입력받던것을 포기함... 오류투성이임...
            GlobalState.PaymentAmount = 0 '카드로승인된금액이 > 전표금액이 큰경우.... 입금계정으로 처리할것이냐를 물어봐야한다...
            GlobalState.IsConfirmed = False

            '[ POS카드결제] 팝업창에서 금액을 입력받던것을 포기함... 오류투성이임...
        End If

        If GlobalState.총금액_금액입력전.Trim = "" Then

        Else

            If _isDirtyFare = False Then
                If _calculatedFee = 0 Then
                    GlobalState.EnteredAmount = 0
                    GlobalState.AmountInputCancelled = False
                    '이 부분을 팝업조절로 금액 입력 후 확인 버턴후에 저장하게 만든다...  
                    frm_금액입력하기.ShowDialog()

                    If GlobalState.AmountInputCancelled = True Then
                        _calculatedFee = 0
                        MsgBox(StringTable.StringTable.GetResourceString(1262342), vbCritical)
                        Exit Sub
                    Else
                        _calculatedFee = GlobalState.EnteredAmount
                    End If
                End If
            End If


            If GlobalState.PrepaidMode = 1 Or _isFixedFareMode = True Then
                If ShowAllCheckBox.Checked = True Or DefaultCheckBox.Checked = True Then
                    '현금영수증이면.... 물음...


                Else
                    GlobalState.PaymentAmount = 0 '카드로승인된금액이 > 전표금액이 큰경우.... 입금계정으로 처리할것이냐를 물어봐야한다...
                    GlobalState.IsConfirmed = False

                    If GlobalState.SkipForDay = False Or _isFixedFareMode = True Then
                        GlobalState.DelayChosen = _isCardCreditFlag
                        GlobalState.SavedDelay = _buttonPressCount
                        GlobalState.DelayEnabled = _isAutoSave
                        frm_카드결제금액입력.ShowDialog()

                        If GlobalState.IsConfirmed = False Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If _isFixedFareMode = True Then
                _pendingStep = 0
                GlobalState.DeliveryArea = GlobalState.총금액_금액입력전
                GlobalState.콜센터용판단_주문접수구분 = 1


                GlobalState.IsConfirmed2 = True

                호출하기_전표저장시작점_20150825_main()

                GlobalState.IsConfirmed2 = False
            Else
                _pendingStep = 0

                대리점상태읽기()
                GlobalState.콜센터용판단_주문접수구분 = 0
                '카드 결제 후 전표 생성 시작한다...
                GlobalState.IsConfirmed2 = False
                호출하기_전표저장시작점_20150825_main()


            End If


            SearchTextBox.Text = ""   '상점검색 TEXT.. 맨아래
            DestinationAmountTextBox.Text = ""
        End If
    End Sub

    Private Sub OnRegionListClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '목적지 버턴 클릭 하게되면....


        If Not GlobalState.A_2대리점 = 1 Then

            If _isDirtyFare = True Then
                '고정요금제인경우....

            Else
                Exit Sub
            End If


            For i As Integer = 0 To cmb_지역선택.Items.Count - 1
                If cmb_지역선택.Items(i).ToString.Replace(StringTable.StringTable.GetResourceString(1262366), "") = DestinationGrid.CurrentRow.Cells(0).Value.ToString Then
                    cmb_지역선택.Text = cmb_지역선택.Items(i).ToString
                    Exit For
                End If
            Next


            GlobalState.총금액_금액입력전 = DestinationAmountTextBox.Text
            GlobalState.할증 = 0
            ShowAllCheckBox.Checked = False
            DefaultCheckBox.Checked = False
            SearchTextBox.Text = "" '상점검색 TEXT.. 맨아래

            FooterPanel.BringToFront()
            FooterPanel.Visible = True
            HeaderPanel.Visible = False
            GetSummaryPanel.Visible = False

        Else

            If MapLocationButton.Visible = True Then
            Else
                MapLocationButton.Visible = True
            End If

            '목적지 나오면 지역선택 나오도록 지역표시 file 여기서 아까 출력
            HeaderPanel.Visible = True
            HeaderPanel.BringToFront()
            GetSummaryPanel.Visible = False
            DestinationGrid.Visible = False

            cmb_동선택.Visible = True

            지역선택버턴자동조절(40)
            ShortCodeTextBox.Visible = True
            ShortCodeTextBox.Text = ""
            GetDayRadio.Checked = True

            IsSearchSuppressed = False

            ShortCodeTextBox.Text = DestinationGrid.CurrentRow.Cells(0).Value.ToString '단축번호'
            DetailAddress = DestinationGrid.CurrentRow.Cells(3).Value.ToString '동명
            DestinationCoordinate = DestinationGrid.CurrentRow.Cells(4).Value.ToString '상세주소
            GlobalState.도착지아이디 = DestinationGrid.CurrentRow.Cells(2).Value '도착지아이디
            _calculatedFee = DestinationGrid.CurrentRow.Cells(1).Value '목적지금액
            _cacheTimestamp = DestinationGrid.CurrentRow.Cells(2).Value
            _originalSequence = DestinationGrid.CurrentRow.Cells(2).Value
            _lastSearchText = DestinationGrid.CurrentRow.Cells(3).Value.ToString
            _destinationCode = DestinationGrid.CurrentRow.Cells(4).Value.ToString
            GlobalState.목적지상점_아이디 = CInt(_cacheTimestamp)

            If GlobalState.도착지아이디 <= 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(1262372), vbCritical)
            End If
            StatusLabel.Text = ""
            '지도에 위치 표시 버턴 이 전채....

            MapPanel.Visible = True
            GetDealerPanel.Visible = False
            ShortCodeTextBox.Text = DestinationGrid.CurrentRow.Cells(0).Value.ToString
            GlobalState.DestinationShortCode = ShortCodeTextBox.Text

            목적지위도경도_GPS_좌표를_가지고_위치표시하기()

            GetNextButton.Focus()
        End If
    End Sub


    Public Sub 호출_거리요금제_카드선택()
        If ((ShortCodeTextBox).Text.Trim = "") Then Exit Sub
        '선결제 금액 입력 창이 나온다.
        '카드결제를 선택한 경우....

        IsDestinationMode = False

        On Error GoTo 카드선택오류
        If (ShortCodeTextBox).Text = "" Then Exit Sub

        If GlobalState.DistanceFareBase = 0 Then Exit Sub

        목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()

        If _addressConfirmed = False Then
            Exit Sub
        End If

        GlobalState.PaymentAmount = Val(GetAmountInput.TextNoComma)    '카드로승인된금액이 > 전표금액이 큰경우.... 입금계정으로 처리할것이냐를 물어봐야한다...
        GlobalState.카드합_OCR_계산액 = GlobalState.PaymentAmount

        GlobalState.DelayEnabled = _isAutoSave
        _pendingStep = 0

        GlobalState.DeliveryArea = GlobalState.총금액_금액입력전
        If GetThirdOptionRadio.Checked = True Then  '카드
            GlobalState.콜센터용판단_주문접수구분 = 3
            GlobalState.IsConfirmed2 = False
        Else
            If GetSecondOptionRadio.Checked = True Then
                GlobalState.콜센터용판단_주문접수구분 = 1
                GlobalState.IsConfirmed2 = True
            Else
                GlobalState.콜센터용판단_주문접수구분 = 0
                GlobalState.IsConfirmed2 = False
            End If
        End If


        호출하기_전표저장시작점_20150825_main()


        GlobalState.IsConfirmed2 = False
        거리요금제선택2()
        제일처음_기본화면설정하기20150515()
        Exit Sub

카드선택오류:
        GlobalState.IsConfirmed2 = False
        MsgBox(Err.Description, vbCritical)
    End Sub


    Public Sub 전표_호출후_변수초기화()
        CallType = 0
        _isCookieSet = False
    End Sub

    Public Sub 고객관리_변수_초기화()

        CustomerPanel.Visible = False

        GlobalState.CustomerField01 = ""
        GlobalState.CustomerField02 = ""
        GlobalState.CustomerField03 = ""
        GlobalState.CustomerField04 = ""
        GlobalState.CustomerField05 = ""
        GlobalState.CustomerField06 = ""
        GlobalState.CustomerField07 = ""
        GlobalState.CustomerField08 = ""
        GlobalState.CustomerField09 = ""
        GlobalState.CustomerField10 = ""
        GlobalState.CustomerField11 = ""
        GlobalState.CustomerField12 = ""
        GlobalState.CustomerField13 = ""
        GlobalState.CustomerField14 = ""
        GlobalState.CustomerField15 = ""
        GlobalState.CustomerField16 = ""
        GlobalState.CustomerField17 = ""
        GlobalState.CustomerField18 = ""
        GlobalState.CustomerField19 = ""
        GlobalState.CustomerField20 = ""
        GlobalState.CustomerField21 = ""
    End Sub

    Private Sub OnDefaultScreenRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        제일처음_기본화면설정하기20150515()
    End Sub


    Public Sub 거리요금제_읽은_가나다지역_없는_기본_거리요금제_첫화면_표시하기()

        HeaderPanel.Visible = False
        GetSummaryPanel.Visible = False
        MapPanel.Parent = MapContainer
        MapPanel.BringToFront()
        wwwmap지도위치정하기(1)
        MapLocationButton.Visible = False
        If FooterPanel.Visible = True Then
            FooterPanel.Visible = False
        End If
        FilterPanel.Visible = False
        CustomerPanel.Visible = False
        GetDealerPanel.Visible = False
        HeaderPanel.Visible = False
        cmb_동선택_text를_동선택_으로표시하기()

        해당상점예외지역_전체그리기()

    End Sub

    Public Sub 초기화시_도착지_금액_목적지_변수정리()
        ListSelectionIndex = 0
        DestinationAmountTextBox.Text = ""
        ShortCodeTextBox.Text = ""
    End Sub
    Public Sub 초기화면_고정요금제_전용방식_화면선택()
        If MapLocationButton.Visible = True Then
        Else
            MapLocationButton.Visible = True
        End If
        GetSummaryPanel.Visible = True
        GetSummaryPanel.BringToFront()
        FooterPanel.Visible = False
        '초기화면_변수  초기값(0으로....)
        DestinationAmountTextBox.Text = ""   '도착지금액
        cmb_지역선택.Visible = False
        ShortCodeTextBox.Visible = False
        FixedFarePanel.Visible = True   '고정요금제에 금액입력
        DestinationAmountTextBox.Visible = True  '도착지금액
    End Sub

    Public Sub 호출버턴_초기화하기()
        MapLocationButton.Visible = True    '지도위치찾는 버턴
        cmb_지역선택.Visible = True
        cmb_지역선택.Enabled = False
        RegionSelectButton.Enabled = False
        GetNextButton.Visible = True      '호출하기
        GetCloseButton2.Visible = True
        GetNextButton.Enabled = False
        GetCloseButton2.Enabled = False
    End Sub

    Public Sub 대리점_지도_위치표시_프로그램초기_상점이선택되기전()

        DestinationGrid.Visible = False   '목적지와 동선택하는 창 표시....
        MapPanel.Top = 160
        MapPanel.Height = MainTabControl.Height - 175 - 5
        MapPanel.BringToFront()
        _isDefault = True
    End Sub

    Private Sub OnGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    '정상적으로 전화 받을 수 있는상태일때 차이점,....
    Public Sub XXX제일처음_기본화면설정하기_고객전화_20150515(ByVal B_신규인경우_인가 As Boolean)
        IsAddressSearchPending = True
        InitButton.Visible = True  '초기화버턴....
        CodeLabel.Visible = False  '전화연동결과... 
        LocationInput.Visible = False
        LocationInput.Text = GlobalState.VersionDate    '버전 날짜....
        ShortCodeTextBox.Text = ""
        ShortCodeTextBox.Enabled = False
        GetLocationGrid2.Visible = False
        DestinationAmountTextBox.Text = ""
        If FooterPanel.Visible = True Then
            FooterPanel.Visible = False
        End If


        If GlobalState.A_2대리점 = 1 Then

            ScreenMode = 3
            MainTabControl.TabPages(0).Text = StringTable.StringTable.GetResourceString(1262452)

            DestinationGrid.Visible = False
            FixedFarePanel.Visible = False  '고정요금제에 금액입력
            구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
        Else
            If GlobalState.CallEntryMode > 0 Then
                DestinationGrid.Visible = False
                cmb_동선택_text를_동선택_으로표시하기()
                ScreenMode = 2
                구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()
            Else
                ScreenMode = 0
                cmb_지역선택.Visible = False

                FixedFarePanel.Visible = True  '고정요금제에 금액입력
                DestinationAmountTextBox.Visible = True  '도착지금액

                ShortCodeTextBox.Visible = False
                RegionSelectButton.Visible = False


                MapLocationButton.Visible = True
                GetSummaryPanel.Visible = True
                GetSummaryPanel.BringToFront()
                If DestinationGrid.Visible = True Then
                Else
                    DestinationGrid.Visible = True
                End If
            End If
        End If


    End Sub

    Public Sub 아파트읽어오기(ByVal s동명 As String, ByVal i해당지역 As Integer)

        Dim s쿼리 As String = ""

        Dim i = 0
        Dim i2 As Integer = 0
        Dim s해당지역 As String = Trim(GlobalState.RegionCodes)
        Dim B_자리표시가맞는지 As Boolean = False

        Dim sArr() As String = s해당지역.Split(",")
        Dim iArrCount As Integer = sArr.Length

        s쿼리 = StringTable.StringTable.GetResourceString(1262476)
        If iArrCount = 1 Then
            s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262608) & GlobalState.RegionCodes & StringTable.StringTable.GetResourceString(1262654)
            s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262664) & GlobalState.RegionCodes & StringTable.StringTable.GetResourceString(1262700)
        Else
            s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262714) & sArr(0) & StringTable.StringTable.GetResourceString(1262758)
            s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262768) & sArr(0) & StringTable.StringTable.GetResourceString(1262802)

            For i3 As Integer = 1 To iArrCount - 1
                s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262812) & sArr(i3) & StringTable.StringTable.GetResourceString(1262846)
                s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262856) & sArr(i3) & StringTable.StringTable.GetResourceString(1262890)
            Next
            s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262900)
        End If
        s쿼리 = s쿼리 & s동명

        s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262910) & GlobalState.StoreId & StringTable.StringTable.GetResourceString(1262968)
        s쿼리 = s쿼리 & StringTable.StringTable.GetResourceString(1262978)

        If Database.GetDatatable(s쿼리, _dataAdapter, _apartmentTable) = False Then
            _rowCount = GetLocationGrid.RowCount
            Exit Sub
        Else
            GetLocationGrid.DataSource = _apartmentTable   'datareader
        End If

        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263024)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263034)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263046)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263058)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263066)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263078)).Visible = False
        GetLocationGrid.Columns(StringTable.StringTable.GetResourceString(1263088)).Visible = False
        _rowCount = GetLocationGrid.RowCount

    End Sub

    Public Sub 목적지_단어검색하기()
        If ShortCodeTextBox.Text.Trim = "" Then Exit Sub
        For i As Integer = 0 To GetLocationGrid2.RowCount - 1
            If GetLocationGrid2.Rows(i).Cells(StringTable.StringTable.GetResourceString(1263100)).Value.ToString.IndexOf(ShortCodeTextBox.Text) >= 0 Then
                GetLocationGrid2.Rows(i).Selected = True
                GetLocationGrid2.CurrentCell = GetLocationGrid2.Rows(i).Cells(0)

                If i > 8 Then GetLocationGrid2.FirstDisplayedScrollingRowIndex = (i - 7) Else GetLocationGrid2.FirstDisplayedScrollingRowIndex = (i)
                Exit For
            End If
        Next
    End Sub

    Public Sub 변경전위치_표시하기()
        변경전_목적지위도경도_GPS_좌표를_가지고_위치표시하기()
    End Sub

End Class
End Namespace
