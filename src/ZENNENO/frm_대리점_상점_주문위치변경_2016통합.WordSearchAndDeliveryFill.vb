' Serves the address-search side of the order-location screen. Typing in the dong box filters the
' full location grid into a second grid by substring match. The lot-number box parses a typed area
' name and lays out the panels and grid to suit it. Delivery areas held in global state are joined
' into one condition and handed to the apartment reader. The distance-fee path checks the address,
' may collect a card amount, and then runs the follow-on routines in a fixed order. The routines
' coordinate through form flags such as _isDelivered, _contactName, _searchMode,
' ListSelectionIndex and HasApartmentCategory, and through AppGlobals.GlobalState.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only as a pixel amount: the grid height is reduced by 32 in the lot-number layout when
    ''' the display scale is above 100.
    ''' </summary>
    Private Const FlagBit32 As Integer = 32
    ''' <summary>
    ''' The word search filters the grid only while this is 0.
    ''' </summary>
    Private _searchMode As Integer
    ''' <summary>
    ''' Holds the trimmed name from the last lot-number search, after any end character has been
    ''' cut.
    ''' </summary>
    Private _searchedDongName As String
    ''' <summary>
    ''' Passed to both browser script calls that draw the first map screen.
    ''' </summary>
    Private MapAddress As String

    ''' <summary>
    ''' Stops early when the address check fails or the card dialog is cancelled. Otherwise it hides
    ''' the panels, clears the card-payment flags and runs three follow-on routines in order.
    ''' </summary>
    Public Sub 호출_거리요금제_일반선택_XX()

        ' A blank or whitespace-only entry leaves before any flag or global value changes.
        If TextBox_동선택.Text.Trim() = "" Then
            Exit Sub
        End If

        IsDestinationMode = False

        ' From here on, a failing statement shows its error and ends the routine without saving or
        ' resetting the screen.
        On Error GoTo 오류종료

        Call 목적지추가내용_선결제_쿠폰결제_목적지추가확인_거리요금제()

        ' _addressConfirmed is read straight after the confirmation routine, so that call must
        ' stay first.
        If Not _addressConfirmed Then
            Exit Sub
        End If

        If AppGlobals.GlobalState.PrepaidMode = 1 Then
            ' The empty Then branch means that ticking any of the four boxes skips the card-amount
            ' step entirely.
            If GetCheckBox02.Checked Or GetCheckBox01.Checked Or ShowAllCheckBox.Checked Or DefaultCheckBox.Checked Then
            Else
                ' IsConfirmed is cleared before the dialog opens, so the flow goes on only if it
                ' has been set back to True by the time the dialog closes.
                AppGlobals.GlobalState.PaymentAmount = 0
                AppGlobals.GlobalState.IsConfirmed = False

                If Not AppGlobals.GlobalState.SkipForDay Then
                    ' The three form values are copied into global state before the modal dialog
                    ' opens, so they are already in place while it runs.
                    AppGlobals.GlobalState.DelayChosen = _isCardCreditFlag
                    AppGlobals.GlobalState.SavedDelay = _buttonPressCount
                    AppGlobals.GlobalState.DelayEnabled = _isAutoSave

                    My.Forms.frm_카드결제금액입력.ShowDialog()

                    ' ShowDialog blocks, so the footer is hidden only after the dialog has closed.
                    FooterPanel.Visible = False

                    If Not AppGlobals.GlobalState.IsConfirmed Then
                        ' The button width is set to 354 on both the cancel path and the continue
                        ' path.
                        ExportButton2.Width = 354
                        Exit Sub
                    End If
                End If
            End If
        End If

        FilterPanel.Visible = False
        ExportButton2.Width = 354

        ' The card state and the second confirmation flag are cleared so the routines below start
        ' from reset values.
        AppGlobals.GlobalState.CardPaymentState = 0
        AppGlobals.GlobalState.IsConfirmed2 = False

        ' The order is fixed: the save-start routine, then the fee-plan selection, then the
        ' default screen setup.
        Call 호출하기_전표저장시작점_20150825_main()
        Call 거리요금제선택2()
        Call 제일처음_기본화면설정하기20150515()

        CategoryListPanel.Visible = False
        Exit Sub

오류종료:
        ' Any error after the handler was set jumps here, shows its text and ends the routine, so
        ' later steps do not run.
        MsgBox(Err.Description, vbCritical)
    End Sub

    ''' <summary>
    ''' The button and the menu item both set _inputMode to 2 before opening the input window, so
    ''' both take the same path; the mode must be set first.
    ''' </summary>
    Private Sub AddNoteButtonClick(sender As Object, e As EventArgs)

        _inputMode = 2

        Call 추가내용_입력창_열리기()

    End Sub

    Private Sub AddNoteMenuClick(sender As Object, e As EventArgs)

        _inputMode = 2

        Call 추가내용_입력창_열리기()

    End Sub


    ''' <summary>
    ''' _isCookieSet is cleared on every change, even when the box is empty. Non-empty text resets
    ''' LotSearchIndex to 0 and hides the footer before the direct search runs.
    ''' </summary>
    Private Sub LotNumberTextChanged(sender As Object, e As EventArgs)

        _isCookieSet = False

        If Me.TextBox_지번위치검색.Text = "" Then
            Exit Sub
        End If

        AppGlobals.GlobalState.LotSearchIndex = 0

        If FooterPanel.Visible = True Then
            FooterPanel.Visible = False
        End If

        Call 지번_위치_직접검색()

    End Sub

    ''' <summary>
    ''' Every key press clears _isDelivered, and only Enter sets it. After Enter, 단어검색시작하기 does
    ''' nothing until the next non-Enter key in this box clears the flag.
    ''' </summary>
    Private Sub LotNumberKeyDown(sender As Object, e As KeyEventArgs)

        _isDelivered = False

        If e.KeyCode = Keys.Enter Then

            _isCookieSet = False
            _isDelivered = True

            If Me.TextBox_지번위치검색.Text = "" Then
                Exit Sub
            End If


            AppGlobals.GlobalState.LotSearchIndex = 0

            If FooterPanel.Visible = True Then
                FooterPanel.Visible = False
            End If

            Call 지번_위치_직접검색()

        End If

    End Sub


    ''' <summary>
    ''' During IME composition (ProcessKey) _contactName keeps its earlier value. Otherwise it takes
    ''' the dong text, and a search starts only for two or more characters: "AB" searches, "A" does
    ''' not.
    ''' </summary>
    Private Sub SearchTextKeyUp(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.ProcessKey Then
        Else
            _contactName = TextBox_동선택.Text
        End If

        If Len(_contactName) > 1 Then
            Call 단어검색시작하기()
        End If

        _isCaptionVisible = False

        Exit Sub


    End Sub

    ''' <summary>
    ''' Does nothing while _isDelivered is set by Enter in the lot-number box. Otherwise it trims
    ''' _contactName and filters only when _searchMode is 0.
    ''' </summary>
    Public Sub 단어검색시작하기()

        Dim s_검색단어 As String

        If _isDelivered Then
        Else
            s_검색단어 = _contactName.Trim()

            If _searchMode = 0 Then
                Call 단어검색_동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(s_검색단어)
            End If
        End If

    End Sub

    '==============================================================================
    '거리와 요금을 지도의 검색된 구역 옆에 표시해주는 서브루틴
    '2015-05-15일자로 변경 - 10km 이내 거리요금제로 변경된 시스템에서 전체적으로 변경되어야 하는 2015050에서 소스 변경
    '------------------------------------------------------------------------------
    Public Sub 지도검색결과_동번지내_요금_표시하기20150515(ByVal s_검사동이름 As String)

        ' Shows the map, checks the surcharge mark, formats the distance, zeroes BaseFee and picks
        ' one of three fee-display routines. It then colours the store label, computes the payout
        ' and shows _calculatedFee.
        MapBrowser.Visible = True
        GetDealerPanel.Visible = False

        Call 선택된_동이름에_별표_추가할증이_있는지검사한다()

        AddressLabel.Text = Format(AppGlobals.GlobalState.Distance, StringTable.StringTable.GetResourceString(1265418))

        AppGlobals.GlobalState.BaseFee = 0
        Dim i_계산거리 As Long = 0
        Dim i_계산요금 As Long = 0

        AppGlobals.GlobalState.BaseFee = 0


        ' FeePlanType 1 takes precedence; DistanceFeeMode is checked only when the plan type is
        ' not 1.
        If AppGlobals.GlobalState.FeePlanType = 1 Then                 '지정 요금제 인경우


            Call 요금제_대리점_지정요금제인경우_거리계산_요금표시()


        ElseIf AppGlobals.GlobalState.DistanceFeeMode = 0 Then                    '거리요금제 - 계산방식인경우


            Call 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()


        Else
            Call 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
        End If

        ' The label turns red only when the product is positive. For example, 2*3=6 gives red,
        ' 0*5=0 gives black, and two negatives also give red.
        If AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit > 0 Then
            StoreNameLabel.ForeColor = Color.Red
        Else
            StoreNameLabel.ForeColor = Color.Black
        End If

        ' The label below shows _calculatedFee as it stands once this call returns.
        AppSession.CommissionState.ComputeTotalPayout(AppSession.CommissionState.BonusRateCount, _calculatedFee, AppGlobals.GlobalState.BaseFee)

        StoreNameLabel.Text = Format(_calculatedFee, StringTable.StringTable.GetResourceString(1265452))

    End Sub

    ''' <summary>
    ''' Copies each row among the first _rowCount rows of GetLocationGrid whose name contains the
    ''' word into the next free row of GetLocationGrid2. With 3 matches out of 10 rows, rows 0 to 2
    ''' are filled. Under Resume Next, a failing cell read continues with the next statement instead
    ''' of stopping the loop.
    ''' </summary>
    Public Sub 단어검색_동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(ByVal S_검색단어 As String)

        ListMode = 1

        On Error Resume Next

        Dim i_index As Integer
        Dim i_display_index As Integer

        Dim S_지명 As String
        Dim S_지번 As String = ""

        i_display_index = 0
        i_index = 0

        ' Clearing first keeps earlier results from mixing with the new matches.
        GetLocationGrid2.RowCount = 0

        For i_index = 0 To _rowCount - 1

            S_지명 = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265080)).Value.ToString

            ' IndexOf(String) is case-sensitive, and a match may fall anywhere in the name.
            If S_지명.IndexOf(S_검색단어) >= 0 Then

                ' The row count grows by one for each match, so the new row exists before its
                ' cells are written.
                GetLocationGrid2.RowCount = i_display_index + 1
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265088)).Value = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265096)).Value.ToString
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265104)).Value = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265116)).Value.ToString
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265128)).Value = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265140)).Value.ToString
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265152)).Value = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265164)).Value.ToString
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265174)).Value = GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265186)).Value.ToString
                ' The sixth value is trimmed and has a resource-string fragment removed before it
                ' is stored.
                GetLocationGrid2.Rows(i_display_index).Cells(StringTable.StringTable.GetResourceString(1265198)).Value = Replace(GetLocationGrid.Rows(i_index).Cells(StringTable.StringTable.GetResourceString(1265216)).Value.ToString.Trim, StringTable.StringTable.GetResourceString(1265224), "")


                ' Rows are made taller only when the display scale is above 100.
                If AppGlobals.GlobalState.DisplayScale > 100 Then
                    GetLocationGrid2.Rows(i_display_index).Height = 35
                End If

                i_display_index = i_display_index + 1

            End If

        Next

        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265230)).Width = 300
        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265238)).Visible = True

        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265256)).Width = 100

        ' Sorting after the fill orders the rows by this column rather than by their order in the
        ' source grid.
        GetLocationGrid2.Sort(GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265274)), System.ComponentModel.ListSortDirection.Ascending)

        FilterPanel.Visible = False
        AppGlobals.GlobalState.HasExtraChargeMark = False

        ListSelectionIndex = 0
        If FooterPanel.Visible = True Then
            FooterPanel.Visible = False
        End If

        TextBox_동선택.Enabled = True

        HasApartmentCategory = False
        HeaderPanel.Visible = False
        HasApartmentCategory = False


        GetLocationGrid2.Visible = True
        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265282)).Width = 300
        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265290)).Visible = True

        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265308)).Width = 100
        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265326)).Visible = False
        GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265338)).Visible = False

        ' When the summary panel is showing, the grid sits lower (top 163, container height minus
        ' 192), and the same column settings are applied again.
        If GetSummaryPanel.Visible = True Then

            GetLocationGrid2.Top = 163
            GetLocationGrid2.Height = ListContainerPanel.Height - 192


            GetLocationGrid2.Visible = True
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265350)).Width = 300
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265358)).Visible = True


            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265376)).Width = 100
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265394)).Visible = False
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265406)).Visible = False

        End If

        MapBrowser.Visible = False
        Exit Sub


    End Sub

    ''' <summary>
    ''' Reads the lot-number box and decides between the normal list layout and the lot-search
    ''' layout. It then trims the name, fills the list from that name and sizes GetLocationGrid2 for
    ''' the layout in use.
    ''' </summary>
    Public Sub 동선택_후_배달가능지역선택표시하기2015()

        FilterPanel.Visible = False
        AppGlobals.GlobalState.HasExtraChargeMark = False
        ListSelectionIndex = 0

        Dim b_검색 As Boolean
        Dim i_길이 As Integer
        Dim i_자를위치 As Integer
        Dim s_동이름 As String = ""

        i_자를위치 = 0

        On Error Resume Next

        b_검색 = False

        ' Searching needs text that is non-empty and not equal to the resource string tested here.
        If TextBox_지번위치검색.Text <> "" And TextBox_지번위치검색.Text <> StringTable.StringTable.GetResourceString(1265474) Then
            b_검색 = True
            s_동이름 = Trim(TextBox_지번위치검색.Text)
            i_길이 = Len(Trim(TextBox_지번위치검색.Text))
        End If

        If TextBox_지번위치검색.Text = StringTable.StringTable.GetResourceString(1265486) Then
            Exit Sub
        End If

        Dim s_변환문자 As String = Replace(TextBox_지번위치검색.Text, StringTable.StringTable.GetResourceString(1265498), "")

        ' The Len guard keeps Mid from being called at position 0 on an empty string. When the
        ' first and last characters match, ListSelectionIndex becomes 1 and the summary panel is
        ' shown.
        If Len(s_변환문자) > 0 AndAlso Mid(TextBox_지번위치검색.Text, 1, 1) = StringTable.StringTable.GetResourceString(1265504) AndAlso Mid(s_변환문자, Len(s_변환문자), 1) = StringTable.StringTable.GetResourceString(1265510) Then
            ListSelectionIndex = 1
            CategoryListPanel.Visible = False
            GetDealerPanel.Visible = False

            If Not GetSummaryPanel.Visible Then
                PB_지도지번검색.Visible = True
                GetSummaryPanel.Visible = True
                GetSummaryPanel.BringToFront()
            Else
                PB_지도지번검색.Visible = True
            End If
        Else
            ListSelectionIndex = 0
            PB_지도지번검색.Visible = False

            If FooterPanel.Visible Then
                FooterPanel.Visible = False
            End If

            GetSummaryPanel.Visible = False
        End If

        If b_검색 Then

            Dim i_상단추가 As Integer
            Dim i_높이감소 As Integer
            Dim i_범주상단추가 As Integer
            Dim i_범주높이감소 As Integer

            ' Only names of two or more characters are checked for end characters; a shorter name
            ' keeps its full length as the cut position.
            If i_길이 > 1 Then

                AppGlobals.GlobalState.HasExtraChargeMark = False

                If i_길이 > 0 Then
                    ' A trailing marker flags an extra charge and loads the charge list for the
                    ' name, marker included. It also moves the length back by one so the next
                    ' checks look at the character before it.
                    If Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265516) Then
                        AppGlobals.GlobalState.HasExtraChargeMark = True
                        App.Configuration.RecordLoader.LoadExtraCharge(s_동이름, AppGlobals.GlobalState.ExtraChargeList)
                        i_길이 = i_길이 - 1
                    End If
                End If

                Dim s_끝글자 As String = Mid(s_동이름, i_길이, 1)

                s_동이름 = Replace(s_동이름, StringTable.StringTable.GetResourceString(1265522), "")

                ' If the character at i_길이 is one of the nine listed, the name is cut to i_길이-1
                ' characters. For example, a 5-character name with a marker gives a length of 4,
                ' and a match at position 4 leaves 3 characters.
                If Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265528) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265534) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265540) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265546) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265552) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265558) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265564) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265570) Or Mid(s_동이름, i_길이, 1) = StringTable.StringTable.GetResourceString(1265576) Then
                    i_자를위치 = i_길이 - 1
                    s_동이름 = Mid(s_동이름, 1, i_자를위치)
                End If
            Else
                i_자를위치 = i_길이
            End If

            TextBox_동선택.Enabled = True

            _searchedDongName = s_동이름

            ' When no cut happened, the cut position becomes the full name length, so a non-empty
            ' name never passes 0.
            If i_자를위치 = 0 And Len(s_동이름) <> 0 Then
                i_자를위치 = Len(s_동이름)
            End If

            SearchedDongLength = i_자를위치

            Call 동선택후지명을_검색된_해당동의_지명에넣기_2016(s_동이름, i_자를위치, 0)

            ' The apartment-category check runs only when searching is not suppressed;
            ' HasApartmentCategory is reset just before it.
            If IsSearchSuppressed Then
            Else
                HasApartmentCategory = False
                Call 아파트카테고리있는지없는지검사(s_동이름, i_자를위치)
            End If

            HeaderPanel.Visible = False

            ' In lot-search mode the category flag is forced off, so the layout below never uses
            ' the category branch for that mode.
            If ListSelectionIndex = 1 Then
                HasApartmentCategory = False
            Else
                CategoryListPanel.Visible = True
            End If

            MapBrowser.Visible = False

            i_범주상단추가 = 0
            i_범주높이감소 = 0
            i_상단추가 = 0
            i_높이감소 = 0

            ' With scale above 100 and neither category nor lot-search mode, the grid gets Top
            ' 129+30=159 and height equal to the container height minus 191.
            If AppGlobals.GlobalState.DisplayScale > 100 Then
                i_범주상단추가 = 18
                i_범주높이감소 = 45
                i_상단추가 = 30
                i_높이감소 = FlagBit32
            End If

            If HasApartmentCategory Then
                GetLocationGrid2.Top = CategoryListPanel.Height + 75 + 20 + 2 + i_범주상단추가
                GetLocationGrid2.Height = ListContainerPanel.Height - 206 + 48 - 60 - i_범주높이감소
                GetDealerPanel.Visible = True
                MapBrowser.Visible = False
            Else
                If ListSelectionIndex = 1 Then
                    GetDealerPanel.Visible = False
                    GetLocationGrid2.Top = CategoryListPanel.Height + 70 + 2 + i_상단추가
                    GetLocationGrid2.Height = ListContainerPanel.Height - 206 + 53 - 40 - i_높이감소
                Else
                    GetDealerPanel.Visible = False
                    GetLocationGrid2.Top = 129 + i_상단추가
                    GetLocationGrid2.Height = ListContainerPanel.Height - 160 + 1 - i_높이감소
                End If
            End If

            GetLocationGrid2.Visible = True
            ' The first column fills the whole grid width, and the two columns below are hidden.
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265582)).Width = GetLocationGrid2.Width
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265590)).Visible = False
            GetLocationGrid2.Columns(StringTable.StringTable.GetResourceString(1265602)).Visible = False

            TextBox_동선택.Focus()
        Else
            TextBox_동선택.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Splits DeliveryAreas on commas and adds each raw entry to the lot-number list. Each cleaned
    ''' name joins a condition as connector, prefix, name and suffix; the closing text is then added
    ''' and the condition passed on with the entry count.
    ''' </summary>
    Public Sub 배달가능지역넣기_거리요금제()

        Dim i_index As Integer
        Dim i_count As Integer
        Dim s_지역 As String
        Dim s_조건 As String
        Dim s_항목 As String
        Dim s_지역배열() As String
        Dim s_전체 As String = Trim(AppGlobals.GlobalState.DeliveryAreas)

        s_항목 = ""
        s_조건 = ""

        Dim s_연결 As String
        Dim i_길이 As Integer
        Dim i_자를위치 As Integer
        Dim s_끝글자 As String

        ' An empty DeliveryAreas still splits into one empty entry. That entry adds a blank list
        ' item but no condition, so the reader is not called.
        s_지역배열 = s_전체.Split(","c)

        s_연결 = ""
        i_count = s_지역배열.Length

        For i_index = 0 To i_count - 1

            TextBox_지번위치검색.Items.Add(s_지역배열(i_index))

            s_항목 = s_지역배열(i_index)
            s_지역 = Trim(Replace(s_항목, StringTable.StringTable.GetResourceString(1265614), ""))

            i_길이 = 0
            s_끝글자 = ""
            i_자를위치 = 0

            i_길이 = Len(Trim(s_지역))

            If i_길이 > 0 Then
                ' A trailing marker only shortens the length. If the character before it matches,
                ' the cut below drops both; otherwise the name keeps the marker.
                If Mid(s_지역, i_길이, 1) = StringTable.StringTable.GetResourceString(1265620) Then
                    i_길이 = i_길이 - 1
                End If
            End If

            If i_길이 > 1 Then
                s_끝글자 = Mid(s_지역, i_길이, 1)

                If Mid(s_지역, i_길이, 1) = StringTable.StringTable.GetResourceString(1265626) Or Mid(s_지역, i_길이, 1) = StringTable.StringTable.GetResourceString(1265632) Or Mid(s_지역, i_길이, 1) = StringTable.StringTable.GetResourceString(1265638) Or Mid(s_지역, i_길이, 1) = StringTable.StringTable.GetResourceString(1265644) Then
                    i_자를위치 = i_길이 - 1
                    s_지역 = Mid(s_지역, 1, i_자를위치)
                End If
            Else
                i_자를위치 = i_길이
            End If

            ' Only the first entry added to the condition gets the opening connector, and every
            ' later entry gets the joining one.
            If s_조건 = "" Then
                s_연결 = StringTable.StringTable.GetResourceString(1265650)
            Else
                s_연결 = StringTable.StringTable.GetResourceString(1265668)
            End If

            If s_지역 <> "" Then
                s_조건 = s_조건 & s_연결 & StringTable.StringTable.GetResourceString(1265680) & s_지역 & StringTable.StringTable.GetResourceString(1265706)
            End If

        Next

        If s_조건 <> "" Then
            s_조건 &= StringTable.StringTable.GetResourceString(1265716)
            ' After a completed For loop i_index equals the entry count, so three areas pass 3.
            Call 아파트읽어오기(s_조건, i_index)
        End If

    End Sub

    '==============================================================================
    '구간별 거리요금제 읽은 가나다지역 있을경우 첫화면표시
    '------------------------------------------------------------------------------
    Public Sub 구역지정우선_거리요금제_읽은_가나다지역_있을경우_첫화면표시()

        ' Moves the map into its container and positions it with 0, then hides the side panels. It
        ' draws the shop's exception areas before running the two browser scripts on MapAddress
        ' and CityCode. Finally it shows the map and the summary panel.
        PB_지도지번검색.Visible = True

        ' Reparenting puts the map inside MapContainerPanel, and BringToFront keeps it above the
        ' other controls there.
        MapBrowser.Parent = MapContainerPanel
        MapBrowser.BringToFront()

        '지도 위치 지정
        wwwmap지도위치정하기(0)

        GetDealerPanel.Visible = False
        FilterPanel.Visible = False
        CategoryListPanel.Visible = False

        Call 해당상점예외지역_전체그리기()

        Call LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(MapBrowser, MapAddress, CityCode)

        Call LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(MapBrowser, MapAddress, CityCode, 0)

        MapBrowser.Visible = True

        TextBox_동선택.Enabled = True

        PB_지도지번검색.Visible = True

        GetSummaryPanel.Visible = True
        GetSummaryPanel.BringToFront()

    End Sub

End Class

End Namespace
