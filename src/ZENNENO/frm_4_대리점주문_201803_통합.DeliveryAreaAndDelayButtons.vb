' Turns the text in the dealer combo box into a trimmed search stem and length, runs the area
' search with it and lays out the customer grid. It also fills the second order grid with favorite
' addresses filtered by an initial-consonant code, records delay-minute choices, and drives a
' modal card-payment dialog before saving. The two display methods store the stem and length in
' _lastSearchText and _lastSearchLength, and the favorites loader reuses them when _searchMode is
' 1. The delay buttons set DefaultDeliveryTime and _cardPaymentDone, which the card-selection
' routine copies into global state for the dialog and reads back afterwards.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form


    Public Sub 배달가능지역선택표시하기()
        GetHeaderPanel().Visible = False

        Dim i_길이, i_처리길이 As Integer
        Dim s_출발지 As String
        Dim b_주소검색가능 As Boolean

        s_출발지 = ""
        i_처리길이 = 0
        ' With On Error Resume Next, a failing control access or call below is passed over and
        ' execution goes on with the next statement, so later steps still run after an earlier one
        ' fails.
        On Error Resume Next

        RemarkTextBox().Text = ""
        CType(PhoneInput(), TextBox).Text = ""
        GetButtonPanel().Visible = False
        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False
        End If

        ' The apartment flag is cleared on every call and set again only when the text ends with
        ' the marker checked below, so a value from an earlier search does not carry over.
        AppGlobals.GlobalState.IsApartmentSearch = False

        b_주소검색가능 = False
        ' Text that is empty or equals the placeholder resource string skips the search and falls
        ' to the Else branch, which only clears the grid selection and moves focus.
        If GetDealerComboBox().Text <> "" And Not GetDealerComboBox().Text = StringTable.StringTable.GetResourceString(1121418) Then
            b_주소검색가능 = True
            s_출발지 = Trim(GetDealerComboBox().Text)
            i_길이 = Len(Trim(GetDealerComboBox().Text))
        End If

        If b_주소검색가능 = True Then
            If i_길이 > 1 Then  '글자수 1이상일때
                If i_길이 > 0 Then
                    '동 상세주소 체크 후 동만 처리
                    If Mid(s_출발지, i_길이, 1) = StringTable.StringTable.GetResourceString(1121430) Then
                        AppGlobals.GlobalState.IsApartmentSearch = True
                        Call App.Configuration.RecordLoader.동검색결과에서_체크된_항목으로최종_변환처리(s_출발지, _agencyCode)
                        i_길이 = i_길이 - 1
                    End If
                End If
                ' Example: for a five-character text ending in the marker, this reads character 4.
                ' If it is one of the nine suffixes, the stem becomes the first three characters
                ' with length 3. Otherwise the processed length stays 0 and is later set to the
                ' full length 5, marker included.
                Select Case Mid(s_출발지, i_길이, 1)
                    Case StringTable.StringTable.GetResourceString(1121436), StringTable.StringTable.GetResourceString(1121442), _
                    StringTable.StringTable.GetResourceString(1121448), StringTable.StringTable.GetResourceString(1121454), StringTable.StringTable.GetResourceString(1121460), _
                    StringTable.StringTable.GetResourceString(1121466), StringTable.StringTable.GetResourceString(1121472), StringTable.StringTable.GetResourceString(1121478), _
                    StringTable.StringTable.GetResourceString(1121484)

                        i_처리길이 = i_길이 - 1
                        s_출발지 = Mid(s_출발지, 1, i_처리길이)
                    Case Else
                End Select

            Else
                i_처리길이 = i_길이 '1자리 일때
            End If

            GetButtonPanel().Visible = False
            If GetContentPanel().Visible = True Then
                GetContentPanel().Visible = False
            End If
            _lastSearchText = s_출발지
            ' A processed length of 0 here means no suffix was cut, so the whole stem length is
            ' used; an empty stem keeps length 0.
            If i_처리길이 = 0 And Not Len(s_출발지) = 0 Then
                i_처리길이 = Len(s_출발지)
            End If
            ' These two fields let 가나다_주소즐겨찾기_읽어오기 repeat this same search later with an
            ' initial-consonant code instead of 0.
            _lastSearchLength = i_처리길이

            ' Passes 0 as the third argument, in the position where 가나다_주소즐겨찾기_읽어오기 passes its
            ' consonant code.
            Call 동선택후지명을_검색된_해당동의_지명에넣기(s_출발지, i_처리길이, 0)

            ' When the form is closing, the apartment-category check is skipped and IsSearchMode
            ' keeps its earlier value, which then picks the layout branch below.
            If _isClosing Then
            Else
                ' IsSearchMode is cleared just before 아파트카테고리있는지없는지검사, so the layout choice below
                ' depends on what that check leaves in it.
                IsSearchMode = False
                Call 아파트카테고리있는지없는지검사(s_출발지, i_처리길이)
            End If

            Dim i_Y As Integer
            Dim i_X As Integer
            i_X = 0
            i_Y = 0

            i_Y = GetPreviewBrowser2().Height  '20150106
            i_X = GetPreviewBrowser2().Width   '20150106

            GetCustomerGrid().Left = GetButtonPanel().Left + 1
            GetFooterPanel().Visible = True

            ' In search mode the toolbar is shown, the preview browser is hidden and the grid
            ' keeps its size. Otherwise the grid is fixed at 366 wide, 97 from the top and 156
            ' shorter than the tab control, for example 544 high for a 700-high tab.
            If IsSearchMode Then
                GetToolbarPanel().Visible = True
                GetPreviewBrowser2().Visible = False
            Else
                GetCustomerGrid().Width = 366
                GetCustomerGrid().Top = 97
                GetToolbarPanel().Visible = False
                GetCustomerGrid().Height = GetMainTabControl().Height - 156
            End If

            GetCustomerGrid().Visible = True

            ' Resource strings name the columns: one is widened to 400 and two are hidden on each
            ' display.
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121490)).Width = 400
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121498)).Visible = False
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121510)).Visible = False

            GetCustomerGrid().ClearSelection()

            GetNoteTextBox().Focus()

        Else
            GetCustomerGrid().ClearSelection()
            GetNoteTextBox().Focus()
        End If
    End Sub

    Public Sub 라디오버턴해당항목선택시아파트표시하기()
        GetHeaderPanel().Visible = False

        Dim i_m As Integer
        Dim s_출발지 As String = ""
        Dim s_출발지검색어 As String = ""
        i_m = 0
        On Error Resume Next

        ' Unlike 배달가능지역선택표시하기, this clears the note box rather than the phone input. It later
        ' neither resets IsSearchMode nor runs the apartment-category check, so the layout follows
        ' whatever IsSearchMode already holds.
        CType(GetNoteTextBox(), TextBox).Text = ""
        RemarkTextBox().Text = ""
        GetButtonPanel().Visible = False
        If GetContentPanel().Visible = True Then
            GetContentPanel().Visible = False
        End If

        AppGlobals.GlobalState.IsApartmentSearch = False

        s_출발지검색어 = GetDealerComboBox().Text
        If s_출발지검색어 <> "" And Not s_출발지검색어 = StringTable.StringTable.GetResourceString(1121522) Then
            s_출발지 = Trim(s_출발지검색어)
            Dim i_글자수 As Integer = Len(Trim(s_출발지검색어))

            ' The stem and length are derived as in 배달가능지역선택표시하기, but against a separate set of
            ' resource strings for the placeholder, marker and suffixes.
            If i_글자수 > 1 Then  '글자수 1이상일때
                If i_글자수 > 0 Then
                    '동 상세주소 체크 후 동만 처리
                    If Mid(s_출발지, i_글자수, 1) = StringTable.StringTable.GetResourceString(1121534) Then
                        AppGlobals.GlobalState.IsApartmentSearch = True
                        Call App.Configuration.RecordLoader.동검색결과에서_체크된_항목으로최종_변환처리(s_출발지, _agencyCode)
                        i_글자수 = i_글자수 - 1
                    End If
                End If
                Select Case Mid(s_출발지, i_글자수, 1)
                    Case StringTable.StringTable.GetResourceString(1121540), StringTable.StringTable.GetResourceString(1121546), StringTable.StringTable.GetResourceString(1121552), _
                    StringTable.StringTable.GetResourceString(1121558), StringTable.StringTable.GetResourceString(1121564), StringTable.StringTable.GetResourceString(1121570), _
                    StringTable.StringTable.GetResourceString(1121576), StringTable.StringTable.GetResourceString(1121582), StringTable.StringTable.GetResourceString(1121588)

                        i_m = i_글자수 - 1
                        s_출발지 = Mid(s_출발지, 1, i_m)
                    Case Else
                End Select

            Else
                i_m = i_글자수
            End If

            GetButtonPanel().Visible = False
            If GetContentPanel().Visible = True Then
                GetContentPanel().Visible = False
            End If
            _lastSearchText = s_출발지
            If i_m = 0 And Not Len(s_출발지) = 0 Then
                i_m = Len(s_출발지)
            End If
            _lastSearchLength = i_m

            Call 동선택후지명을_검색된_해당동의_지명에넣기(s_출발지, i_m, 0)

            Dim i_Y As Integer
            Dim i_X As Integer
            Dim i_추가길이 As Integer

            i_추가길이 = 0
            ' 53 is the extra top offset that moves the grid down when search mode shows the
            ' toolbar.
            If IsSearchMode Then
                i_추가길이 = 53
            Else
                i_추가길이 = 0
            End If

            i_X = 0
            i_Y = 0
            i_Y = GetPreviewBrowser2().Height  '20150106
            i_X = GetPreviewBrowser2().Width   '20150106

            GetCustomerGrid().Left = GetButtonPanel().Left + 1
            GetFooterPanel().Visible = True

            GetCustomerGrid().Width = 366
            GetCustomerGrid().Top = 130
            ' The grid is widened to leave a 20-pixel margin whenever the tab control is more than
            ' 20 wider than 366; for an 800-wide tab the grid becomes 780.
            If GetMainTabControl().Width - GetCustomerGrid().Width > 20 Then
                GetCustomerGrid().Width = GetMainTabControl().Width - 20
            End If

            If IsSearchMode Then
                ' The toolbar goes one pixel above the grid's top of 130, at 129. The grid then
                ' moves down by 53 to 183 and is made 210 shorter than the tab control.
                GetToolbarPanel().Top = GetCustomerGrid().Top - 1
                GetCustomerGrid().Top = GetCustomerGrid().Top + i_추가길이

                GetCustomerGrid().Height = GetMainTabControl().Height - 210
                GetToolbarPanel().Visible = True
                GetPreviewBrowser2().Visible = False
            Else
                GetCustomerGrid().Height = GetMainTabControl().Height - 156
                GetToolbarPanel().Visible = False
                GetPreviewBrowser2().Visible = True
            End If

            GetCustomerGrid().Visible = True

            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121594)).Width = 400
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121602)).Visible = False
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1121614)).Visible = False

            GetCustomerGrid().ClearSelection()

            GetNoteTextBox().Focus()

        Else
            ' Unlike the matching branch in 배달가능지역선택표시하기, focus is not moved here.
            GetCustomerGrid().ClearSelection()
        End If
    End Sub

    Public Sub 가나다_주소즐겨찾기_읽어오기(ByVal i_가나다_코드 As Integer)
        '주소,전화번호 즐겨찾기 Data 보여주는 Grid 설정 Routine
        Dim i_index, i, i_자료건수_출발지, i_순번 As Integer
        Dim n_X, n_Y As Long
        Dim s_주소입력_상세, s_출발지, s_전화번호 As String
        On Error Resume Next

        ' While favorites are locked, the call only records that a reload was asked for and
        ' changes nothing else.
        If _favoritesLocked Then
            _favoritesReloadPending = True
            Return
        End If

        '저장된 주소 없을시 Grid Cell Clear
        If ZoneRateCount = 0 Then
            ' With no source rows, the grid is emptied and hidden, and
            ' 동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기 gets the code before the method returns.
            GetOrderGrid2().RowCount = 0
            GetOrderGrid2().Visible = False
            Call 동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(i_가나다_코드)
            Exit Sub
        End If

        n_X = 0
        n_Y = 0
        s_출발지 = ""
        s_전화번호 = ""

        ' _addressMode is 0 only for favorite sort type 1; any other type gives 1.
        If AppGlobals.GlobalState.FavoriteSortType = 1 Then
            _addressMode = 0
        Else
            _addressMode = 1
        End If

        '동->상세->즐겨찾기
        If _searchMode = 1 And Not GetDealerComboBox().Text.Trim = StringTable.StringTable.GetResourceString(1121626) Then
            ' In search mode 1, with combo text other than the placeholder, no favorites are read.
            ' The last area search is rerun from the saved stem and length, now filtered by this
            ' code.
            Call 동선택후지명을_검색된_해당동의_지명에넣기(_lastSearchText, _lastSearchLength, i_가나다_코드)
            Exit Sub
        End If

        ' When detail-only selection is on, the grid and browser visibility are left as they are.
        If AppGlobals.GlobalState.IsDetailOnlySelect Then
        Else
            GetPreviewBrowser2().Visible = False
            GetOrderGrid2().Visible = True

            If _isNewCustomer Then
            Else
                GetToolPanel().Visible = False
            End If
        End If

        GetOrderGrid2().RowCount = 0
        ' Column 0 takes the filter panel width less 85, leaving room for the 80-wide column 1; a
        ' 400-wide panel gives 315.
        GetOrderGrid2().Columns(0).Width = (GetFilterPanel2().Width - 80 - 5)
        GetOrderGrid2().Columns(1).Width = 80
        'Grid 설정후 즐겨찾기 Data 배열 Result Grid Cell 에 적재
        _favoriteAddressId = i_가나다_코드
        i_index = 0
        i_순번 = 0
        ' ZoneRateCount is taken as the number of source rows in GetOrderGrid. A row whose address
        ' is empty or cannot be read is left out.
        For i_index = 0 To ZoneRateCount - 1
            s_주소입력_상세 = ""
            s_주소입력_상세 = GetOrderGrid().Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1121638)).Value.ToString()
            If s_주소입력_상세 = "" Then Continue For

            n_X = GetOrderGrid().Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1121646)).Value
            ' The value stored in column 1 is the source cell plus SettlementRound times
            ' SettlementLimit; a cell of 3000 with round 1 and limit 500 gives 3500.
            n_Y = GetOrderGrid().Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1121654)).Value + (AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit)
            s_출발지 = GetOrderGrid().Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1121662)).Value.ToString().Trim
            s_전화번호 = GetOrderGrid().Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1121682)).Value.ToString().Trim

            ' Code 16 keeps addresses whose first character lies outside the range bounded by two
            ' resource strings. Any other code keeps first characters from InitialConsonants(code)
            ' up to but not including InitialConsonants(code + 1).
            If i_가나다_코드 = 16 Then
                If s_주소입력_상세.Substring(0, 1) > StringTable.StringTable.GetResourceString(1121702) Or s_주소입력_상세.Substring(0, 1) < StringTable.StringTable.GetResourceString(1121708) Then
                    ' i_순번 counts the rows added so far, so it is the index of the row Rows.Add
                    ' just appended.
                    GetOrderGrid2().Rows.Add()

                    GetOrderGrid2().Rows(i_순번).Cells(0).Value = s_주소입력_상세
                    ' Column 1 receives the adjusted value and column 2 the unadjusted one, the
                    ' reverse of the order they were read in.
                    GetOrderGrid2().Rows(i_순번).Cells(1).Value = n_Y
                    GetOrderGrid2().Rows(i_순번).Cells(2).Value = n_X
                    GetOrderGrid2().Rows(i_순번).Cells(3).Value = s_출발지
                    GetOrderGrid2().Rows(i_순번).Cells(4).Value = s_전화번호
                    ' Red marks the adjusted value only when round is 1 and the limit is positive;
                    ' any other round shows black, even one that adds to the value.
                    If AppSession.CommissionState.SettlementRound = 1 And AppSession.CommissionState.SettlementLimit > 0 Then
                        GetOrderGrid2().Rows(i_순번).Cells(1).Style.ForeColor = Color.Red
                    Else
                        GetOrderGrid2().Rows(i_순번).Cells(1).Style.ForeColor = Color.Black
                    End If
                    i_순번 = i_순번 + 1
                End If
            Else
                If s_주소입력_상세.Substring(0, 1) >= InitialConsonants(i_가나다_코드) And s_주소입력_상세.Substring(0, 1) < InitialConsonants(i_가나다_코드 + 1) Then
                    GetOrderGrid2().Rows.Add()

                    GetOrderGrid2().Rows(i_순번).Cells(0).Value = s_주소입력_상세
                    GetOrderGrid2().Rows(i_순번).Cells(1).Value = n_Y
                    GetOrderGrid2().Rows(i_순번).Cells(2).Value = n_X
                    GetOrderGrid2().Rows(i_순번).Cells(3).Value = s_출발지
                    GetOrderGrid2().Rows(i_순번).Cells(4).Value = s_전화번호
                    If AppSession.CommissionState.SettlementRound = 1 And AppSession.CommissionState.SettlementLimit > 0 Then
                        GetOrderGrid2().Rows(i_순번).Cells(1).Style.ForeColor = Color.Red
                    Else
                        GetOrderGrid2().Rows(i_순번).Cells(1).Style.ForeColor = Color.Black
                    End If
                    i_순번 = i_순번 + 1
                End If
            End If
            ' The alignment and format are reapplied on each pass of the loop, including passes
            ' that add no row.
            GetOrderGrid2().Columns(StringTable.StringTable.GetResourceString(1121714)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GetOrderGrid2().Columns(StringTable.StringTable.GetResourceString(1121722)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(1121730)

        Next

        i_자료건수_출발지 = 0
        If GetDealerComboBox().Items.Count > 0 Then
            ' Combo items are walked from last to first and each is inserted at row 0, so they sit
            ' above the favorites in their original combo order: items A, B, C end up as rows A,
            ' B, C.
            For i = GetDealerComboBox().Items.Count - 1 To 0 Step -1
                If Not GetDealerComboBox().Items(i).ToString() = StringTable.StringTable.GetResourceString(1121762) Then
                    ' And binds tighter than Or, so an item matches when its first character is in
                    ' the code's consonant range or equals _koreanGroupLabels(code). The
                    ' placeholder item is excluded in every case.
                    If GetDealerComboBox().Items(i).ToString().Substring(0, 1) >= InitialConsonants(i_가나다_코드) And GetDealerComboBox().Items(i).ToString().Substring(0, 1) < InitialConsonants(i_가나다_코드 + 1) Or GetDealerComboBox().Items(i).ToString().Substring(0, 1) = _koreanGroupLabels(i_가나다_코드) Then
                        GetOrderGrid2().Rows.Insert(0, 1)

                        ' Replace removes every occurrence of the resource text from the item
                        ' before it is shown.
                        GetOrderGrid2().Rows(0).Cells(0).Value = Replace(GetDealerComboBox().Items(i).ToString().Trim(), StringTable.StringTable.GetResourceString(1121774), "")
                        GetOrderGrid2().Rows(0).Cells(StringTable.StringTable.GetResourceString(1121780)).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        GetOrderGrid2().Rows(0).Cells(StringTable.StringTable.GetResourceString(1121788)).Value = StringTable.StringTable.GetResourceString(1121796)

                        ' Rows get height 35 only above 100 percent display scale; otherwise they
                        ' keep the default height.
                        If AppGlobals.GlobalState.DisplayScalePercent > 100 Then
                            GetOrderGrid2().Rows(0).Height = 35
                        End If

                        ' The light yellow background sets combo rows apart from favorite rows.
                        GetOrderGrid2().Rows(0).Cells(0).Style.BackColor = Color.FromArgb(255, 255, 192)
                        GetOrderGrid2().Rows(0).Cells(1).Style.BackColor = Color.FromArgb(255, 255, 192)
                    End If
                End If
            Next
        End If

        GetOrderGrid2().ClearSelection()
        ' For a new customer, the customer code and note boxes keep their contents.
        If _isNewCustomer Then
            Exit Sub
        End If

        GetCustomerCodeBox().Text = ""
        GetNoteTextBox().Text = ""
    End Sub

    ''' <summary>
    ''' The minutes are set both before and after the display call, so the chosen value holds
    ''' whatever that call leaves. Each handler also sets _cardPaymentDone and
    ''' _delayMinutesSaved.
    ''' </summary>
    Private Sub OnDelay1Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 1
        Call 지연시간표시하기()
        DefaultDeliveryTime = 1
        _cardPaymentDone = True
        ' _delayMinutesSaved keeps a copy of the chosen minutes. DefaultDeliveryTime and
        ' _cardPaymentDone are the values 호출_거리요금제_카드선택 hands to the payment dialog through global
        ' state.
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    ''' <summary>
    ''' Same steps as OnDelay1Clicked with 5 minutes; the handlers that follow differ only in using
    ''' 10, 15, 20, 25, 30, 40 and 50.
    ''' </summary>
    Private Sub OnDelay5Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 5
        Call 지연시간표시하기()
        DefaultDeliveryTime = 5
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay10Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 10
        Call 지연시간표시하기()
        DefaultDeliveryTime = 10
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay15Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 15
        Call 지연시간표시하기()
        DefaultDeliveryTime = 15
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay20Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 20
        Call 지연시간표시하기()
        DefaultDeliveryTime = 20
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay25Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 25
        Call 지연시간표시하기()
        DefaultDeliveryTime = 25
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay30Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 30
        Call 지연시간표시하기()
        DefaultDeliveryTime = 30
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay40Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 40
        Call 지연시간표시하기()
        DefaultDeliveryTime = 40
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    Private Sub OnDelay50Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DefaultDeliveryTime = 50
        Call 지연시간표시하기()
        DefaultDeliveryTime = 50
        _cardPaymentDone = True
        _delayMinutesSaved = DefaultDeliveryTime
    End Sub

    ''' <summary>
    ''' Sends the order through the distance-fare card dialog. It checks the note box, the fare code
    ''' and the destination confirmation, then shows the dialog, and it saves and resets the screen
    ''' only when the dialog confirms.
    ''' </summary>
    Sub 호출_거리요금제_카드선택()

        ' A blank note box returns before _cardSelectionCancelled is cleared, so that flag keeps
        ' its previous value.
        If GetNoteTextBox().Text.Trim = "" Then Exit Sub

        _cardSelectionCancelled = False

        '거리요금제 목적지 추가
        On Error Resume Next

        If GetNoteTextBox().Text = "" Then Exit Sub

        ' With a distance fare code of 0, no card selection runs.
        If AppGlobals.GlobalState.DistanceFareCode = 0 Then Exit Sub

        Call 목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()

        ' The destination check above must set _destinationConfirmed; while it stays False,
        ' nothing is shown or saved.
        If _destinationConfirmed = False Then Exit Sub

        AppGlobals.GlobalState.PaymentAmount = 0

        ' IsConfirmed is cleared before the dialog, so only the dialog can set it and let the save
        ' go ahead; closing without confirming leaves it False.
        AppGlobals.GlobalState.IsConfirmed = False

        ' The delay choice and minutes set by the OnDelay handlers go in here. DelayChosen is read
        ' back into _cardPaymentDone after confirmation, so the dialog can change it.
        AppGlobals.GlobalState.DelayChosen = _cardPaymentDone
        AppGlobals.GlobalState.SavedDelay = DefaultDeliveryTime

        AppGlobals.GlobalState.InitialMode = 1

        AppGlobals.GlobalState.DelayEnabled = _cardOptionEnabled

        Call frm_카드결제금액입력.ShowDialog()

        If AppGlobals.GlobalState.IsConfirmed = False Then Exit Sub

        _cardPaymentDone = AppGlobals.GlobalState.DelayChosen
        _callStep = 0
        ' The fare add value left by the dialog becomes the delivery area before saving.
        AppGlobals.GlobalState.DeliveryArea = AppGlobals.GlobalState.FareAddValue
        AppGlobals.GlobalState.FareCalcMode = 1
        ' IsConfirmed2 is True only for the length of the save call and is cleared right after it.
        AppGlobals.GlobalState.IsConfirmed2 = True

        Call 호출하기_전표저장시작점_20150825_main()

        AppGlobals.GlobalState.IsConfirmed2 = False

        ' 거리요금제선택2 runs after the save and before the screen is reset to its first default layout.
        Call 거리요금제선택2()

        Call 제일처음_기본화면설정하기20150515()

    End Sub
End Class
End Namespace
