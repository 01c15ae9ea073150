' Resets a store form's input controls and runs thirteen on/off option buttons, each drawn as a
' label whose image is swapped. Each option is held in an Integer flag field that is 0 for off and
' 1 for on. 해당버턴_표시하기_상점_2025 flips a flag and sets its image, while 해당버턴_설정된내용_표시하기_상점_2025 only
' redraws the image from the flag as it stands. Both copy the flag into a second field. The clear
' routine zeroes several flags without touching any images, so the redraw loop must run afterward
' for the labels to match. The 개통대리_7 option also asks for confirmation, writes the flag for
' StoreCode to the database and records a log entry.
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flag behind the KTmos_2 button, either 0 or 1. The full clear resets it to 0, the toggle
    ''' flips it, and both the toggle and the redraw routine copy it into _grandTotalCents.
    ''' </summary>
    Dim VG_상점_KTM설정 As Integer

    ''' <summary>
    ''' When B_상점기준 is True, only the text, checkbox and visibility fields above the early exit are
    ''' reset. The option flags, supplier, branch and role-dependent combos keep their values and
    ''' focus is not moved. When it is False, the routine goes on to the full reset below.
    ''' </summary>
    Public Sub 상점_입력항목을clear하기(B_상점기준 As Boolean)
        GetNameTextBox3().Text = ""

        NameBox.Text = ""
        NameBox.Enabled = True '220530
        ' The pink background marks the name field as editable again after the reset.
        NameBox.BackColor = Color.FromArgb(255, 230, 230) '220530

        CodeBox.Text = ""

        MobilePhoneInput.Text = ""
        PhoneInput.Text = ""

        ' The registration date is stamped with the current time to the minute, and seconds are
        ' dropped by the format.
        GetRegistrationDateBox().Text = Format(Now, "yyyy-MM-dd HH:mm") '등록일
        UnitCombo.Text = ""
        AddressBox.Text = ""
        GetSearchBox3().Text = ""

        OptionCheckBox.Checked = False

        TitleLabel.Text = StoreCode
        ' The title label and the sort combo both start from the current StoreCode rather than
        ' from blank.
        GetSortCombo3().Text = StoreCode '190107
        GetNameTextBox().Text = ""
        GetDescriptionBox().Text = ""
        GetPriceTextBox().Text = "" '220307
        GetEntranceSearchBox().Text = "" '220307
        NoteBox.Text = "" '220307
        ErrorLabel.Text = ""

        GetCommentTextBox().Text = ""
        GetMemoTextBox().Text = ""
        NameTextBox2.Text = ""
        CodeTextBox.Text = ""
        GetKeywordTextBox().Text = ""
        GetBarcodeBox2().Text = ""

        GetDiscountCheckBox().Checked = False
        GetActiveCheck2().Checked = False

        If SupplierCombo.Text = "입고" Then
            GetSortCombo().Text = ""
        Else
            GetSortCombo().Text = ""
        End If

        ' A store id of 0 means no store is selected after the clear.
        _selectedStoreId = 0

        GetFooterLabel().Text = ""
        ' Clears slots 0 through 53, which is 54 entries, of both the working values and the
        ' original values. Both arrays must hold at least 54 elements, or this loop throws.
        For i As Integer = 0 To 53
            _fieldValues(i) = ""
            OriginalValues(i) = ""
        Next

        GetBusinessNumber1Box().Text = ""

        GetBusinessNumber2Box().Text = ""
        GetBusinessNumber3Box().Text = ""
        GetCodeBox2().Text = ""

        GetNotesBox().Text = ""
        NotesTextBox.Text = ""

        GetKakaoLinkCheckBox().Checked = False

        ' The link-code box and its label are hidden together, so they only show again once other
        ' code makes them visible.
        GetKakaoLinkCodeTextBox().Visible = False
        GetStatusLabel4().Visible = False
        GetKakaoLinkCodeTextBox().Text = ""
        AppGlobals.GlobalState.LineSelection = 0
        통합가상계좌_항목_초기화() '230512

        GetContractNumberBox().Text = ""

        GetInstallAddressBox().Text = ""
        BusinessNumber3Box.Text = ""
        GetSpcStoreCodeTextBox().Text = ""

        GetSpcBrandComboBox().Text = ""
        GetSixthTextBox().Text = ""
        GetFifthTextBox().Text = ""
        GetNameLabel5().Text = ""

        GetBarcodeBox4().Text = ""
        ' Exit point of the partial reset. Everything after this line runs only for a full reset.
        If B_상점기준 = True Then
            Exit Sub
        Else
            '입력 초기화
            GetInvoiceNumberBox().Text = 10 '220629
            _marginTop = 0
            ' Only some option flags are zeroed in the full reset: this one, _marginTop,
            ' _borderWidth, _checkOneState, _checkTwoState, _cardUseFlag and _checkFiveState.
            ' _gridRowHeight, _checkThreeState, PendingSwitchFlag, _checkSixState, _dayCount and
            ' FeeDisplayMode keep whatever values they had.
            VG_상점_KTM설정 = 0
            GetSupplierCombo().Text = "직접" '220727
            _borderWidth = 0 '240419
            GetVersionUpDown().Value = "0" '220727

            GetActiveCheck3().Checked = False
            GetQuantityInput4().Text = ""
            ' Focus goes to the name box only on a full reset. The field is already enabled above.
            NameBox.Focus()
            GetQuantityInput().Text = ""
            GetDiscountInput2().Text = ""
            GetStockInput().Text = ""
            GetPriceInput2().Text = ""

            ' With a fixed branch, the branch combo is filled with that branch and locked.
            ' Otherwise the combo is just emptied.
            If AppGlobals.GlobalState.IsBranchFixed Then
                GetSupplierCombo2().Text = AppGlobals.GlobalState.FixedBranchName
                GetSupplierCombo2().Enabled = False
            Else
                GetSupplierCombo2().Text = ""
            End If

            _checkTwoState = 0
            _checkOneState = 0
            DeliveryTimeSettingCheckBox.Checked = False
            _cardUseFlag = 0
            AutoSaveCheckBox.Checked = False
            PriceInput2.Text = ""
            DiscountCheckBox.Checked = False
            QuantityInput.Text = ""
            TaxableCheckBox.Checked = False

            ' Roles 2 and 3 get empty, locked category and third combos. Every other role gets
            ' both combos enabled, and their text is left as it was.
            Select Case AppGlobals.GlobalState.Role
                Case 3
                    CategoryCombo.Text = ""
                    CategoryCombo.Enabled = False
                    GetThirdComboBox().Text = ""
                    GetThirdComboBox().Enabled = False
                Case 2
                    CategoryCombo.Text = ""
                    CategoryCombo.Enabled = False
                    GetThirdComboBox().Text = ""
                    GetThirdComboBox().Enabled = False
                Case Else
                    CategoryCombo.Enabled = True
                    GetThirdComboBox().Enabled = True
            End Select

            GetBranchCheckBox().Checked = False
            ' A full reset defaults the tax box to checked, while the other checkboxes here
            ' default to unchecked.
            GetTaxCheckBox().Checked = True
            _checkFiveState = 0
            GetCategoryCombo().Text = ""
            GetAddressBox().Text = ""
            GetQuantityInput3().Text = ""
            GetActiveCheck().Checked = False
            GetCancelButton2().Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Handles clicks on the option labels. The clicked label's Name is used as the option key, so
    ''' each label's Name must equal one of the Case strings in the toggle routine. CType throws if
    ''' sender is not a Label.
    ''' </summary>
    Private Sub OnShopLabelClick(sender As Object, e As EventArgs)
        Dim S_버턴 As String
        Dim 이벤트컨트롤 As System.Windows.Forms.Label = CType(sender, Label)
        S_버턴 = 이벤트컨트롤.Name
        해당버턴_표시하기_상점_2025(S_버턴)
    End Sub

    ''' <summary>
    ''' Redraws options without changing them. It passes entries 0 through 12 of _buttonKeys, 13
    ''' keys in all, to the redraw routine, so _buttonKeys needs at least 13 entries.
    ''' </summary>
    Public Sub 해당상점_버턴표시하기_2025()
        Dim i As Integer
        For i = 0 To 12
            해당버턴_설정된내용_표시하기_상점_2025(_buttonKeys(i))
        Next i
    End Sub

    ''' <summary>
    ''' Redraws one option from its current flag. A flag of 0 shows the off image and any other
    ''' value shows the on image, and the flag is then copied into its paired field. A key that
    ''' matches no Case, such as "", changes nothing.
    ''' </summary>
    Public Sub 해당버턴_설정된내용_표시하기_상점_2025(S_버턴 As String)
        Select Case S_버턴
            '통신사
            Case "KT인터넷_2"
                ' This button works the reverse way from the others: off shows UsedImageLabel's
                ' image, which the other buttons use for on, and on shows StoppedImageLabel's image.
                If _borderWidth = 0 Then
                    SuspendUseLabel.Image = UsedImageLabel.Image
                Else
                    SuspendUseLabel.Image = StoppedImageLabel.Image
                End If
                ' The paired field is updated on every redraw, so it follows the flag even when
                ' the flag was changed somewhere other than the toggle.
                _savedOptionOne = _borderWidth
            Case "SKT_2"
                If _gridRowHeight = 0 Then
                    ' For this option the off image comes from GetFooterLabel5(), while KT인터넷_7,
                    ' SKT_7, 전자서명_7, 개통대리_7 and SMS발송 use UnusedImageLabel for off.
                    NoCoordinateDestinationCallLabel.Image = GetFooterLabel5().Image
                Else
                    NoCoordinateDestinationCallLabel.Image = UsedImageLabel.Image
                End If
                _hourCount = _gridRowHeight
            Case "LGustar_2"
                If _marginTop = 0 Then
                    DestinationChangeLabel.Image = GetFooterLabel5().Image
                Else
                    DestinationChangeLabel.Image = UsedImageLabel.Image
                End If
                _minuteCount = _marginTop
            Case "KTmos_2"
                If VG_상점_KTM설정 = 0 Then
                    TimeChangeLabel.Image = GetFooterLabel5().Image
                Else
                    TimeChangeLabel.Image = UsedImageLabel.Image
                End If
                _grandTotalCents = VG_상점_KTM설정
                '주택담당'
            Case "KT인터넷_7"
                If _checkOneState = 0 Then
                    CustomerPhoneRequiredLabel.Image = UnusedImageLabel.Image
                Else
                    CustomerPhoneRequiredLabel.Image = UsedImageLabel.Image
                End If
                _paidCents = _checkOneState
            Case "SKT_7"
                If _checkTwoState = 0 Then
                    PrepaymentAmountRequiredLabel.Image = UnusedImageLabel.Image
                Else
                    PrepaymentAmountRequiredLabel.Image = UsedImageLabel.Image
                End If
                _dueCents = _checkTwoState
            Case "KTM_7"
                If _checkThreeState = 0 Then
                    DriverAssignCallCancelLabel.Image = GetFooterLabel5().Image
                Else
                    DriverAssignCallCancelLabel.Image = UsedImageLabel.Image
                End If
                _creditCents = _checkThreeState
            '인터넷'
            Case "KT인터넷인터넷_7"
                If _cardUseFlag = 0 Then
                    CallPaymentAmountRequiredLabel.Image = GetFooterLabel5().Image
                Else
                    CallPaymentAmountRequiredLabel.Image = UsedImageLabel.Image
                End If
                _debitCents = _cardUseFlag
                '전자서명/개통대리'
            Case "전자서명_7"
                If _checkFiveState = 0 Then
                    CashPaymentAutoChargeLabel.Image = UnusedImageLabel.Image
                Else
                    CashPaymentAutoChargeLabel.Image = UsedImageLabel.Image
                End If
                _delayMinutes = _checkFiveState
            Case "개통대리_7"
                If PendingSwitchFlag = 0 Then
                    AssignWaitSwitchLabel.Image = UnusedImageLabel.Image
                Else
                    AssignWaitSwitchLabel.Image = UsedImageLabel.Image
                End If
                _closeCount = PendingSwitchFlag
            Case "SMS발송"
                If _checkSixState = 0 Then
                    ' Besides its image, SMS발송 also writes its state into the global
                    ' SmsSendSetting. Redrawing therefore brings the global setting back into line
                    ' with _checkSixState.
                    AppGlobals.GlobalState.SmsSendSetting = 0
                    SurchargeAreaStoreViewLabel.Image = UnusedImageLabel.Image
                Else
                    AppGlobals.GlobalState.SmsSendSetting = 1
                    SurchargeAreaStoreViewLabel.Image = UsedImageLabel.Image
                End If
                _durationMinutes = _checkSixState
            Case "서비스_소개"
                If _dayCount = 0 Then
                    PackingDoneLabel.Image = GetFooterLabel5().Image
                Else
                    PackingDoneLabel.Image = UsedImageLabel.Image
                End If
                _dayOfWeek = _dayCount
            Case "OTT설정_7"
                If FeeDisplayMode = 0 Then
                    ProgramSumDisplayLabel.Image = GetFooterLabel5().Image
                Else
                    ProgramSumDisplayLabel.Image = UsedImageLabel.Image
                End If
                _endIndex = FeeDisplayMode
        End Select
    End Sub

    ''' <summary>
    ''' Flips one option named by key. Each branch tests for 1: a flag of 1 becomes 0, and any other
    ''' value becomes 1. For example, a stray flag of 2 counts as on when redrawn but becomes 1 here
    ''' rather than turning off. After flipping, the matching image is set and the flag is copied
    ''' into its paired field, just as the redraw routine does.
    ''' </summary>
    Public Sub 해당버턴_표시하기_상점_2025(S_버턴 As String)

        Select Case S_버턴
            Case "KT인터넷_2"
                If _borderWidth = 1 Then '켜져 있으면
                    _borderWidth = 0
                    '해당 이벤트 건은 Off'
                    SuspendUseLabel.Image = UsedImageLabel.Image
                Else '꺼져있으면'
                    _borderWidth = 1 '켜져있음
                    ' Kept reversed to match the redraw routine: on shows the stopped image and
                    ' off shows the used image.
                    SuspendUseLabel.Image = StoppedImageLabel.Image

                End If

                _savedOptionOne = _borderWidth
            Case "SKT_2"
                If _gridRowHeight = 1 Then '켜져 있으면
                    _gridRowHeight = 0
                    NoCoordinateDestinationCallLabel.Image = GetFooterLabel5().Image
                Else
                    _gridRowHeight = 1
                    NoCoordinateDestinationCallLabel.Image = UsedImageLabel.Image
                End If
                _hourCount = _gridRowHeight
            Case "LGustar_2"
                If _marginTop = 1 Then '켜져 있으면
                    _marginTop = 0 '꺼지고'
                    DestinationChangeLabel.Image = GetFooterLabel5().Image
                Else
                    _marginTop = 1 '켜지고'
                    DestinationChangeLabel.Image = UsedImageLabel.Image
                End If
                _minuteCount = _marginTop
            Case "KTmos_2"
                If VG_상점_KTM설정 = 1 Then '켜져 있으면
                    VG_상점_KTM설정 = 0 '꺼지고'
                    TimeChangeLabel.Image = GetFooterLabel5().Image
                Else
                    VG_상점_KTM설정 = 1 '켜지고'
                    TimeChangeLabel.Image = UsedImageLabel.Image
                End If
                _grandTotalCents = VG_상점_KTM설정
            Case "KT인터넷_7"
                If _checkOneState = 1 Then '켜져 있으면
                    _checkOneState = 0 '꺼지고'

                    CustomerPhoneRequiredLabel.Image = UnusedImageLabel.Image
                Else
                    _checkOneState = 1 '켜지고'

                    CustomerPhoneRequiredLabel.Image = UsedImageLabel.Image
                End If
                _paidCents = _checkOneState '1이면 설정 -  '0이면 미설정'
            Case "SKT_7"
                If _checkTwoState = 1 Then '켜져 있으면
                    _checkTwoState = 0 '꺼지고'
                    PrepaymentAmountRequiredLabel.Image = UnusedImageLabel.Image
                Else
                    _checkTwoState = 1 '켜지고'
                    PrepaymentAmountRequiredLabel.Image = UsedImageLabel.Image
                End If
                _dueCents = _checkTwoState '1이면 설정 -  '0이면 미설정'
            Case "KTM_7"
                If _checkThreeState = 1 Then '켜져 있으면
                    _checkThreeState = 0 '꺼지고'
                    DriverAssignCallCancelLabel.Image = GetFooterLabel5().Image
                Else
                    _checkThreeState = 1 '켜지고'
                    DriverAssignCallCancelLabel.Image = UsedImageLabel.Image
                End If
                _creditCents = _checkThreeState '1이면 설정 -  '0이면 미설정'
            Case "KT인터넷인터넷_7"
                If _cardUseFlag = 1 Then '켜져 있으면
                    _cardUseFlag = 0 '꺼지고'
                    CallPaymentAmountRequiredLabel.Image = GetFooterLabel5().Image
                Else
                    _cardUseFlag = 1 '켜지고'
                    CallPaymentAmountRequiredLabel.Image = UsedImageLabel.Image
                End If
                _debitCents = _cardUseFlag '1이면 설정 -  '0이면 미설정'
            Case "전자서명_7"
                If _checkFiveState = 1 Then '켜져 있으면
                    _checkFiveState = 0 '꺼지고'
                    CashPaymentAutoChargeLabel.Image = UnusedImageLabel.Image
                Else
                    _checkFiveState = 1 '켜지고'
                    CashPaymentAutoChargeLabel.Image = UsedImageLabel.Image
                End If
                _delayMinutes = _checkFiveState '1이면 설정 -  '0이면 미설정'
            Case "개통대리_7"
                If PendingSwitchFlag = 1 Then '켜져 있으면
                    PendingSwitchFlag = 0 '꺼지고'
                    AssignWaitSwitchLabel.Image = UnusedImageLabel.Image
                Else
                    PendingSwitchFlag = 1 '켜지고'
                    AssignWaitSwitchLabel.Image = UsedImageLabel.Image
                End If
                ' The flag has already been flipped when 배정대기_대리점설정 runs. That routine may reverse
                ' the flip if the user declines.
                _closeCount = PendingSwitchFlag '1이면 설정 -  '0이면 미설정'
                '배정'
                배정대기_대리점설정()
            Case "SMS발송"
                If _checkSixState = 1 Then '켜져 있으면
                    AppGlobals.GlobalState.SmsSendSetting = 0
                    _checkSixState = 0 '꺼지고'
                    SurchargeAreaStoreViewLabel.Image = UnusedImageLabel.Image
                Else
                    _checkSixState = 1 '켜지고'
                    AppGlobals.GlobalState.SmsSendSetting = 1

                    SurchargeAreaStoreViewLabel.Image = UsedImageLabel.Image
                End If
                ' The global SmsSendSetting was updated in both branches above before the
                ' map-display routine is called.
                _durationMinutes = _checkSixState '1이면 설정 -  '0이면 미설정'
                할증영역_지도표시_상점보기여부20220407()
            Case "서비스_소개"
                If _dayCount = 1 Then '켜져 있으면
                    _dayCount = 0 '꺼지고'
                    PackingDoneLabel.Image = GetFooterLabel5().Image
                Else
                    _dayCount = 1 '켜지고'
                    PackingDoneLabel.Image = UsedImageLabel.Image
                End If
                _dayOfWeek = _dayCount '1이면 설정 -  '0이면 미설정'
            Case "OTT설정_7"
                If FeeDisplayMode = 1 Then '켜져 있으면
                    FeeDisplayMode = 0 '꺼지고'
                    ProgramSumDisplayLabel.Image = GetFooterLabel5().Image
                Else
                    FeeDisplayMode = 1 '켜지고'
                    ProgramSumDisplayLabel.Image = UsedImageLabel.Image
                End If
                _endIndex = FeeDisplayMode '1이면 설정 -  '0이면 미설정'
        End Select
    End Sub

    ''' <summary>
    ''' Confirms and saves the 개통대리_7 flag. It expects to be called right after the toggle, with
    ''' PendingSwitchFlag holding the new value. If the user declines, the flag is set back to its
    ''' previous value and nothing is written. If the user accepts, the new value is written to the
    ''' database for StoreCode and logged.
    ''' </summary>
    Public Sub 배정대기_대리점설정()
        If PendingSwitchFlag = 1 Then
            ' A flag that was just turned on is kept only on Yes. Any other answer resets the flag
            ' to 0 and the routine returns before any SQL runs.
            If MsgBox("", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                PendingSwitchFlag = 0
                해당버턴_설정된내용_표시하기_상점_2025("")
                Exit Sub
            End If
            PendingSwitchFlag = 1
        Else
            ' A flag that was just turned off is likewise kept only on Yes. Otherwise it is
            ' restored to 1.
            If MsgBox("", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                PendingSwitchFlag = 1
                해당버턴_설정된내용_표시하기_상점_2025("")
                Exit Sub
            End If
            PendingSwitchFlag = 0
        End If

        Dim S_로그내용 As String = ""
        AppGlobals.GlobalState.SqlQuery = ""
        ' The query text is assembled in the shared global SqlQuery, starting from an empty
        ' string. The flag is 0 or 1, so CStr yields "0" or "1".
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "" & CStr(PendingSwitchFlag) & ""
        S_로그내용 = "" & CStr(PendingSwitchFlag)
        ' Each single quote in StoreCode is doubled so the code can sit inside a quoted SQL string
        ' literal.
        AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "" & Replace(StoreCode, "'", "''") & ""
        DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlQuery)

        ' The log entry carries StoreCode and the same flag value that was written to the
        ' database.
        App.Configuration.RecordLoader.InsertLogEntry("", S_로그내용, "", StoreCode, 0, "")
    End Sub
End Class
End Namespace
