' Copies one shop record, held as the string array _fieldValues, into this form's controls, then
' fills further controls from form-level fields. Flags stored as "사용" become checkbox states, and
' the sign in index 14 decides which payment choices the two combos offer. When _allSelected2 is
' True, the per-shop text fields and the block from index 23 to 46 are skipped and only the shared
' settings are rewritten. Two helper methods are called at fixed points in the sequence, after the
' values before them are already on screen.
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form

#Region "공용변수-form"
    ''' <summary>
    ''' Set to 1 or 0 from _bundleLimit near the end of the fill method.
    ''' </summary>
    Dim m_int_날라리쿠폰2 As Integer
    ''' <summary>
    ''' In this file it is only read, as the start-minute value of the order window.
    ''' </summary>
    Dim m_int_주간쿠폰비율 As Integer
    ''' <summary>
    ''' In this file it is only read, and is copied into tbx_메모.
    ''' </summary>
    Dim m_str_로그인문자 As String
#End Region


    ''' <summary>
    ''' Reads indices 0 through 53 of _fieldValues, so the array must hold at least 54 entries or an
    ''' index error is raised partway through, leaving some controls updated and others not.
    ''' </summary>
    Public Sub 상점_변수_내용을text로옮기기()
        If _allSelected2 = False Then
            GetNameTextBox3.Text = _fieldValues(0)
            NameBox.Text = _fieldValues(1)
            CodeBox.Text = _fieldValues(2)
            MobilePhoneInput.Text = _fieldValues(3)
            PhoneInput.Text = _fieldValues(4)
            GetRegistrationDateBox.Text = _fieldValues(5)
            AddressBox.Text = _fieldValues(6)
            GetSearchBox3.Text = _fieldValues(7)
            TitleLabel.Text = _fieldValues(8)
            GetSortCombo3.Text = _fieldValues(9)

            ' Only the exact text "사용" checks the box; any other value, including an empty string,
            ' clears it.
            If _fieldValues(10) = "사용" Then
                OptionCheckBox.Checked = True
            Else
                OptionCheckBox.Checked = False
            End If

            GetNameTextBox.Text = _fieldValues(11)
            GetDescriptionBox.Text = _fieldValues(12)
            GetPriceTextBox.Text = _fieldValues(13)

            tbx_보너스.Text = _fieldValues(15)
            NoteBox.Text = _fieldValues(16)
        End If

        If _fieldValues(17) = "사용" Then
            _borderWidth = 1
        Else
            _borderWidth = 0
        End If


        ' The string converts implicitly to Decimal; a non-numeric value, or one outside the
        ' control's Minimum and Maximum, throws before the rest of the record is applied.
        GetVersionUpDown.Value = _fieldValues(18)

        If _fieldValues(19) = "사용" Then
            GetActiveCheck3.Checked = True
        Else
            GetActiveCheck3.Checked = False
        End If
        GetBarcodeBox4.Text = _fieldValues(20)

        ' Both sign controls first take the raw index 14 value; the minus branch below overwrites
        ' both with fixed text.
        GetSortCombo.Text = _fieldValues(14)
        SurchargeSignBox.Text = _fieldValues(14)
        ' Clearing first keeps repeated calls from stacking duplicate choices in the two payment
        ' combos.
        GetSupplierCombo.Items.Clear()
        GetStatusBox.Items.Clear()

        ' Only an exact "+" takes the plus branch; any other value, empty included, is shown as
        ' "-".
        If GetSortCombo.Text = "+" Then
            GetSupplierCombo.Items.Add("착불")
            GetSupplierCombo.Items.Add("카드결제")
            GetStatusBox.Items.Add("일반+")
            GetStatusBox.Items.Add("카드+")
            GetQuantityInput4.Enabled = True
            GetDiscountInput.Enabled = True
            ' Index 21 holds the payment mode; the value "1" leaves both combo texts as they were.
            If _fieldValues(21) = "착불" Then
                GetSupplierCombo.Text = "착불"
                GetStatusBox.Text = "일반+"
            ElseIf _fieldValues(21) = "1" Then
            ElseIf _fieldValues(21) = "카드결제" Then
                GetSupplierCombo.Text = "카드결제"
                GetStatusBox.Text = "카드+"
            Else
                ' Any unlisted mode, for example "카드", shows 착불 with 카드+ and disables the quantity
                ' input.
                GetSupplierCombo.Text = "착불"
                GetStatusBox.Text = "카드+"
                GetQuantityInput4.Enabled = False
                GetDiscountInput.Enabled = True
            End If
        Else
            GetSortCombo.Text = "-"
            GetSupplierCombo.Items.Add("일반")
            GetSupplierCombo.Items.Add("카드")
            SurchargeSignBox.Text = "일반-"
            GetStatusBox.Items.Add("일반-")
            GetStatusBox.Items.Add("카드-")
            GetQuantityInput4.Enabled = True
            GetDiscountInput.Enabled = True
            If _fieldValues(21) = "일반" Then
                GetSupplierCombo.Text = "일반"
                GetStatusBox.Text = "일반-"
            ElseIf _fieldValues(21) = "0" Then
            Else
                ' Here "카드" is not matched, so it lands in this branch and shows 일반 with 일반- and a
                ' disabled quantity input.
                GetSupplierCombo.Text = "일반"
                GetQuantityInput4.Enabled = False
                GetStatusBox.Text = "일반-"
                GetDiscountInput.Enabled = True
            End If

        End If

        ' Both inputs display the same index 22 value.
        GetQuantityInput4.Text = _fieldValues(22)
        GetDiscountInput.Text = _fieldValues(22)

        If _allSelected2 = False Then
            ' Card types 3 to 9 skip this whole block, so the controls filled inside it keep their
            ' previous contents.
            Select Case CardType
                Case 3, 4, 5, 6, 7, 8, 9
                Case Else
                    GetCommentTextBox.Text = _fieldValues(23)
                    If Val(_fieldValues(47)) > 0 Then
                    End If
                    GetMemoTextBox.PasswordChar = "*"
                    GetMemoTextBox.Text = _fieldValues(24)
                    NameTextBox2.Text = _fieldValues(25)
                    CodeTextBox.Text = _fieldValues(26)
                    GetKeywordTextBox.Text = _fieldValues(27)

                    ' Reset to 0 so a previous record's limit does not carry over; the listed
                    ' period strings leave it at 0 and only a value equal to 5 sets 5.
                    _callLimit = 0
                    Select Case _fieldValues(28)
                        Case "이용기간없슴"
                        Case "3개월", "6개월", "12개월"
                        Case 5
                            _callLimit = 5
                        Case Else
                            ' Any other period resets both date displays to a zero timestamp, the
                            ' footer to "3개월" and clears the masked memo, also removing its mask.
                            GetCategoryComboBox3.Text = "0000-00-00 00:00:00"
                            GetInfoLabel.Text = "0000-00-00 00:00:00"
                            FooterLabel.Text = "3개월"
                            GetMemoTextBox.PasswordChar = ""
                            GetMemoTextBox.Text = ""

                    End Select
                    If Val(_fieldValues(47)) > 0 Then
                        If _fieldValues(47) = "10000" Then
                        ElseIf _fieldValues(47) = "90000" Then
                        Else
                        End If
                    Else
                    End If
            End Select

            GetBarcodeBox2.Text = _fieldValues(29)
            If _fieldValues(30) = "사용" Then
                GetDiscountCheckBox.Checked = True
            Else
                GetDiscountCheckBox.Checked = False
            End If
            If _fieldValues(31) = "사용" Then
                GetActiveCheck2.Checked = True
            Else
                GetActiveCheck2.Checked = False

            End If
            ' All three branches put the same text into both boxes, so index 32 is effectively
            ' copied as is.
            If _fieldValues(32) = "사용" Then
                Tbx_입금계좌.Text = "사용"
                GetUnitBox.Text = "사용"
            Else
                If _fieldValues(32) = "미사용" Then
                    Tbx_입금계좌.Text = "미사용"
                    GetUnitBox.Text = "미사용"
                Else
                    Tbx_입금계좌.Text = _fieldValues(32)
                    GetUnitBox.Text = _fieldValues(32)
                End If
            End If
            GetCodeBox2.Text = _fieldValues(33)
            GetNotesBox.Text = _fieldValues(34)
            ' Val gives 0 for empty or non-numeric text, so those cases take the no-notice branch,
            ' which ends with the quantity input hidden and set to "공지사항없슴".
            If Val(_fieldValues(36)) > 0 Then
                GetShopSelector.Text = "★ 상점기사공지"

                GetQuantityInput.Visible = True
                GetQuantityInput.Text = _fieldValues(36)
                GetInfoLabel2.Visible = True
            Else
                GetShopSelector.Text = "상점기사공지"
                GetQuantityInput.Visible = True
                GetQuantityInput.Text = _fieldValues(36)
                GetInfoLabel2.Visible = True
                GetQuantityInput.Visible = False
                GetQuantityInput.Text = "공지사항없슴"
                GetInfoLabel2.Visible = False
            End If

            ' Any value other than "사용" is shown as "중복허용".
            If _fieldValues(37) = "사용" Then
                UnitCombo.Text = "사용"
            Else
                UnitCombo.Text = "중복허용"
            End If

            ' Cleared first so these two inputs only carry indices 50 and 51 when the provider is
            ' "emptyonly".
            GetDiscountInput2.Text = ""
            GetStockInput.Text = ""
            Select Case _fieldValues(38)
                Case "팅클"
                    CategoryComboBox2.Text = "팅클"
                Case "데이비즈"
                    CategoryComboBox2.Text = "데이비즈"
                Case "비투어"
                    CategoryComboBox2.Text = "비투어"
                Case "emptyonly"
                    CategoryComboBox2.Text = "emptyonly"
                    GetDiscountInput2.Text = _fieldValues(50)
                    GetStockInput.Text = _fieldValues(51)
                ' Unrecognised provider names fall back to "기본".
                Case Else
                    CategoryComboBox2.Text = "기본"
            End Select

            DiscountInput.TextNoComma = _fieldValues(39)
            AmountInput.TextNoComma = _fieldValues(40)
            UnitComboBox.Text = _fieldValues(41)

            상점_콜제한표시여부확인하기()

            If Val(_fieldValues(43)) = 1 Then
                FooterPanel2.Visible = True
            Else
                FooterPanel2.Visible = False
            End If
            ' Index 43 is used as a position in the combo's item list: "2" selects the third item,
            ' and a value past the last item throws.
            GetFilterCombo.Text = GetFilterCombo.Items.Item(Val(_fieldValues(43)))

            RegionComboBox.Text = _fieldValues(44)
            TaxInput.TextNoComma = _fieldValues(45)

            ' Only a positive Val turns the box on; zero, negative and non-numeric text turn it
            ' off.
            If Val(_fieldValues(46)) > 0 Then
                ActiveCheckBox.Checked = True
            Else
                ActiveCheckBox.Checked = False
            End If
        End If

        ' Only a value of exactly 1 sets the margin flag.
        If Val(_fieldValues(49)) = 1 Then
            _marginTop = 1
        Else
            _marginTop = 0
        End If


        GetSupplierCombo2.Text = _fieldValues(52)
        GetPriceInput2.Text = _fieldValues(53)

        ' From here on, values come from form-level fields rather than from _fieldValues.
        If _menuIndex = 1 Then
            _checkTwoState = 1
        Else
            _checkTwoState = 0
        End If

        If _hasOptionA = 1 Then
            DeliveryTimeSettingCheckBox.Checked = True
        Else
            DeliveryTimeSettingCheckBox.Checked = False
        End If

        ' Each assignment must fall inside its up-down control's range, otherwise the setter
        ' throws.
        OrderStartHourUpDown.Value = _filterMode
        OrderStartMinuteUpDown.Value = m_int_주간쿠폰비율
        OrderEndHourUpDown.Value = _itemCount
        OrderEndMinuteUpDown.Value = _bundleCount

        If _bundleLimit = 1 Then
            m_int_날라리쿠폰2 = 1
        Else
            m_int_날라리쿠폰2 = 0
        End If
        If UsePointFlag = 1 Then
            DiscountCheckBox.Checked = True
        Else
            DiscountCheckBox.Checked = False
        End If

        상태에따라_입금계좌사용_보이기()

        If _evidenceFlag = 1 Then
            ExpenseEvidenceCheckBox.Checked = True
        Else
            ExpenseEvidenceCheckBox.Checked = False
        End If

        ' Role 3 accepts "10:00", "11:30" or empty, other roles accept "1", "2" or empty; for
        ' example role 3 with "1" shows "발송계정만료" in both combos.
        If AppGlobals.GlobalState.Role = 3 Then
            Select Case _contactPhone
                Case "10:00"
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case "11:30"
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case ""
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case Else
                    CategoryCombo.Text = "발송계정만료"
                    GetThirdComboBox.Text = "발송계정만료"
            End Select
        Else
            Select Case _contactPhone
                Case "1"
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case "2"
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case ""
                    CategoryCombo.Text = _contactPhone
                    GetThirdComboBox.Text = _contactPhone
                Case Else
                    CategoryCombo.Text = "발송계정만료"
                    GetThirdComboBox.Text = "발송계정만료"
            End Select
        End If

        If _categoryCode2 = 1 Then
            TaxableCheckBox.Checked = True
        Else
            TaxableCheckBox.Checked = False
        End If

        tbx_메모.Text = m_str_로그인문자
        BusinessNumber3Box.Text = LabelText

        ' The category combo is emptied either way; the agency name and code are only written when
        ' the panel is shown.
        If _batchSize = 1 Then
            GetCategoryCombo.Text = ""
            GetAddressBox.Text = _agencyName
            GetQuantityInput3.Text = _agencyCodeValue
            GetItemPanel.Visible = True
        Else
            GetCategoryCombo.Text = ""
            GetItemPanel.Visible = False
        End If

        ' Any nonzero Val, negative included, checks the box.
        If Val(_businessId) <> 0 Then
            GetActiveCheck.Checked = True
        Else
            GetActiveCheck.Checked = False
        End If


        ' Mode 1 shows "방접속" on a light red button; every other mode shows "방접속종료" on yellow.
        If _changeMode = 1 Then
            AddButton.Text = "방접속"
            AddButton.BackColor = Color.FromArgb(255, 128, 128)
        Else
            AddButton.BackColor = Color.Yellow
            AddButton.Text = "방접속종료"
        End If

        GetSixthTextBox.Text = _addressText
        GetFifthTextBox.Text = _businessType
    End Sub


End Class
End Namespace
