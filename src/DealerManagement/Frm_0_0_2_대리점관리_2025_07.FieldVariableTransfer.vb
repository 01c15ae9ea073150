' Moves one dealer record between the form's backing fields and its controls, in both directions.
' 변수내용을text로옮기기 copies the ButtonTexts slots and scalar fields such as Level, Grade, CreditLimit
' and ClassCode2 into text boxes, combo boxes, check boxes and, through 해당버턴_설정하기, toggle buttons,
' and also enables, disables, shows or hides controls. 변수내용_text자료를변수로옮기기 reads the controls back
' into the same slots and fields, turning coded text into fixed values. Both methods address
' ButtonTexts by index, so a slot number must name the same control in each. Some fields, such as
' GroupLabel and AccountType, are only read here, and others, such as FirstCheckFlag and
' ComboText, are only written.
Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    ''' <summary>
    ''' Shown in StoreCountInput by the first method and refilled from it by the second. Val returns
    ''' a Double, so the implicit conversion to Integer rounds to even: "2.5" becomes 2 and "3.5"
    ''' becomes 4.
    ''' </summary>
    Private StockCount As Integer

    ''' <summary>
    ''' Fills the controls from the fields. Later assignments can overwrite earlier ones, so the
    ''' order of the steps decides what the user finally sees.
    ''' </summary>
    Sub 변수내용을text로옮기기()
        GetFaxTextBox().Text = ButtonTexts(0)
        GetRemarkTextBox().Text = ButtonTexts(1)
        GetOwnerTextBox().Text = ButtonTexts(2)
        GetAdminPasswordTextBox().Text = ButtonTexts(3)
        GetAddressTextBox().Text = ButtonTexts(4)
        GetDateMaskedTextBox().Text = ButtonTexts(5)
        GetPhoneTextBox().Text = ButtonTexts(6)
        GetRemarkBox().Text = ButtonTexts(7)
        GetRegionTextBox().Text = ButtonTexts(8)
        GetCompanyTextBox().Text = ButtonTexts(9)
        GetBranchTextBox().Text = ButtonTexts(10)
        GetZipTextBox().Text = ButtonTexts(11)
        GetNameTextBox().Text = ButtonTexts(12)
        GetCodeTextBox().Text = ButtonTexts(13)

        ' Only the exact mark "√" checks the box; an empty string or any other text leaves it
        ' unchecked.
        If ButtonTexts(14) = "√" Then
            GetActiveCheckBox().Checked = True
        Else
            GetActiveCheckBox().Checked = False
        End If

        Dim kindIndex As Integer = 0
        ' An empty label or "공업사" selects button index 0, and any other label, for example "개인",
        ' selects index 1.
        If GroupLabel = "" Or GroupLabel = "공업사" Then
            kindIndex = 0
        Else
            kindIndex = 1
        End If

        해당버턴_설정하기("업체구분", kindIndex)


        GetDealerComboBox2().Text = ButtonTexts(17)

        If CreditLimit = 1 Then
            GetCreditLimitCheckBox().Checked = True
        Else
            GetCreditLimitCheckBox().Checked = False
        End If

        ' AccountType 1 selects combo index 1, puts slot 16 in TextBox1, and disables and clears
        ' the person, period, rate and amount inputs. Any other value puts slot 16 in the person
        ' box instead, selecting index 2 for AccountType 2 and index 0 otherwise.
        If AccountType = 1 Then
            GetComboBox1().SelectedIndex = 1
            GetTextBox1().Text = ButtonTexts(16)

            GetPersonTextBox().Enabled = False
            GetPersonTextBox().Text = ""
            GetPeriodComboBox().Enabled = False
            GetPeriodComboBox().Text = ""
            GetRateInput().Enabled = False
            GetRateInput().Text = ""
            GetAmountInput2().Enabled = False
            GetAmountInput2().Text = ""
        Else
            GetTextBox1().Text = ""
            GetPersonTextBox().Text = ButtonTexts(16)
            If AccountType = 2 Then
                GetComboBox1().SelectedIndex = 2
            Else
                GetComboBox1().SelectedIndex = 0
            End If

            GetPersonTextBox().Enabled = True
            GetPeriodComboBox().Enabled = True
            GetRateInput().Enabled = True
            GetAmountInput2().Enabled = True

            ' Slot 18 chooses which inputs are visible. "한도금액" shows the extra button and the
            ' amount box, "수수료율" hides all four, and any other text, even empty, is shown as
            ' "반영한도" with the rate and second amount inputs.
            If ButtonTexts(18) = "한도금액" Then
                GetPeriodComboBox().Text = "한도금액"

                GetExtraButton().Visible = True
                GetAmountMaskedTextBox().Visible = True

                GetRateInput().Visible = False
                GetAmountInput2().Visible = False

            ElseIf ButtonTexts(18) = "수수료율" Then
                GetPeriodComboBox().Text = "수수료율"

                GetExtraButton().Visible = False
                GetAmountMaskedTextBox().Visible = False

                GetRateInput().Visible = False
                GetAmountInput2().Visible = False
            Else
                GetPeriodComboBox().Text = "반영한도"

                GetExtraButton().Visible = False
                GetAmountMaskedTextBox().Visible = False

                GetRateInput().Visible = True
                GetAmountInput2().Visible = True

            End If
        End If

        GetAmountMaskedTextBox().Text = ButtonTexts(19)
        GetDealerNameTextBox().Text = ButtonTexts(20)

        ' Only the exact text "반영" sets the X금액 button to 1; anything else sets it to 0.
        If ButtonTexts(21) = "반영" Then
            해당버턴_설정하기("X금액", 1)
        Else
            해당버턴_설정하기("X금액", 0)
        End If

        GetSearchTextBox2().Text = ButtonTexts(22)

        ' Val reads only the leading number, so "" or non-numeric text gives 0, and "12abc" gives
        ' 12.
        GetLimitAmountUpDown().Value = Val(ButtonTexts(23)) '한도금액
        GetPriceInput().Value = Val(ButtonTexts(24))   '토각비율
        GetLimitInput().Value = Val(ButtonTexts(25))   ' -%적용
        GetPerCaseFeeUpDown().Value = Val(ButtonTexts(26))   ' 건당수수료

        GetRemarksTextBox().Text = ButtonTexts(27)
        GetDealerNameBox().Text = ButtonTexts(28)
        GetDealerCodeBox().Text = ButtonTexts(29)
        GetRegionComboBox().Text = ButtonTexts(30)
        GetGradeComboBox().Text = ButtonTexts(31)
        GetBranchComboBox().Text = ButtonTexts(32)

        ' Runs after the AccountType branch, so the rate input gets slot 33 even when that branch
        ' cleared it a moment before.
        GetRateInput().Text = ButtonTexts(33)

        ' Levels 1, 2 and 3 map to version names, and any other value shows "비표준". Because the
        ' reverse method saves that name as 5, a Level of 4 comes back as 5.
        Select Case Level
            Case 1
                GetTypeComboBox().Text = "버전1.0"
            Case 3
                GetTypeComboBox().Text = "버전3.0"
            Case 2
                GetTypeComboBox().Text = "버전2.0"
            Case Else
                GetTypeComboBox().Text = "비표준"
        End Select

        PhoneTextBox().Text = ReferenceCode
        CommissionInput().Text = CreditLimit2

        ' A Grade of 0 or less, including the -1 stored when nothing was selected, shows item 0.
        If Grade > 0 Then
            SelectedItemText = GetVatAccrualComboBox().Items(Grade)
            GetVatAccrualComboBox().Text = SelectedItemText
        Else
            SelectedItemText = GetVatAccrualComboBox().Items(0)
            GetVatAccrualComboBox().Text = SelectedItemText
        End If

        StoreCountInput().Text = StockCount
        LimitInput().Text = Branch
        RegionComboBox().Text = DealerCode
        GetFirstNumberInput().Text = PhoneNumber
        GetSecondNumberInput().Text = PhoneNumber
        GetSecondNumberInput().Text = AltPhoneNumber

        GetThirdNumberInput().Text = Category
        GetFourthNumberInput().Text = ProfitRate

        ' Codes 1 and 2 set the reason text and check the box. Any other code unchecks the box and
        ' leaves the reason combo's text as it was.
        If ClassCode2 = 1 Or ClassCode2 = 2 Then
            If ClassCode2 = 1 Then
                SecondComboBox().Text = "거래거절"
            Else
                SecondComboBox().Text = "보험금환수"
            End If
            GetFirstCheckBox().Checked = True
        Else
            GetFirstCheckBox().Checked = False
        End If

        해당버턴_설정하기("추심", AppGlobals.GlobalState.pastCallsFirst)
        해당버턴_설정하기("도난", AppGlobals.GlobalState.remainingTimeSort)
        해당버턴_설정하기("협조", Channel)
        해당버턴_설정하기("특약", Area)
        해당버턴_설정하기("Ⅱ라인", EleventhToggleState)


        ' -1 stands for "not set" and is replaced in the fields themselves before display, so a
        ' later save stores 200 and 400.
        If MaxLength = -1 Then
            MaxLength = 200
        End If
        If ListLimit = -1 Then
            ListLimit = 400
        End If
        GetSixthNumberInput().Text = MaxLength
        GetFifthNumberInput().Text = ListLimit

        SixthNumberInput().Text = FourthButtonState

        해당버턴_설정하기("보안", DefaultButtonKind)

    End Sub

    ''' <summary>
    ''' Reads the controls back into ButtonTexts and the fields, the reverse of the method above.
    ''' </summary>
    Sub 변수내용_text자료를변수로옮기기()

        ButtonTexts(0) = GetFaxTextBox().Text
        ButtonTexts(1) = GetRemarkTextBox().Text
        ButtonTexts(2) = GetOwnerTextBox().Text
        ButtonTexts(3) = GetAdminPasswordTextBox().Text
        ButtonTexts(4) = GetAddressTextBox().Text
        ButtonTexts(5) = GetDateMaskedTextBox().Text
        ButtonTexts(6) = GetPhoneTextBox().Text
        ButtonTexts(7) = GetRemarkBox().Text
        ButtonTexts(8) = GetRegionTextBox().Text
        ButtonTexts(9) = GetCompanyTextBox().Text
        ButtonTexts(10) = GetBranchTextBox().Text
        ButtonTexts(11) = GetZipTextBox().Text
        ButtonTexts(12) = GetNameTextBox().Text
        ButtonTexts(13) = GetCodeTextBox().Text

        If GetActiveCheckBox().Checked Then
            ButtonTexts(14) = "√"
        Else
            ButtonTexts(14) = ""
        End If

        ' Only a label of exactly "개인" gives "개인대리점"; every other label, including "" and "공업사",
        ' gives "공업사대리점".
        If GroupLabel = "개인" Then
            ButtonTexts(15) = "개인대리점"
        Else
            ButtonTexts(15) = "공업사대리점"
        End If


        ' Mirrors the display rule: combo index 1 means slot 16 lives in TextBox1, and any other
        ' index means it lives in the person box.
        If GetComboBox1().SelectedIndex = 1 Then
            ButtonTexts(16) = GetTextBox1().Text
        Else
            ButtonTexts(16) = GetPersonTextBox().Text
        End If

        ButtonTexts(17) = GetDealerComboBox2().Text

        ' Any period text other than the two named values is saved as "반영한도", matching how the
        ' first method shows unknown values.
        If GetPeriodComboBox().Text = "한도금액" Then
            ButtonTexts(18) = "한도금액"
        ElseIf GetPeriodComboBox().Text = "수수료율" Then
            ButtonTexts(18) = "수수료율"
        Else
            ButtonTexts(18) = "반영한도"
        End If

        ButtonTexts(19) = GetAmountMaskedTextBox().Text
        ButtonTexts(20) = GetDealerNameTextBox().Text
        ' Tests the slot's current value, not a control. "반영" stays as it is, while anything else,
        ' including "", becomes "반영하지않음"; the X금액 button is set to match in both cases.
        If ButtonTexts(21) = "반영" Then
            해당버턴_설정하기("X금액", 1)
            ButtonTexts(21) = "반영"
        Else
            ButtonTexts(21) = "반영하지않음"
            해당버턴_설정하기("X금액", 0)
        End If

        ButtonTexts(22) = GetSearchTextBox2().Text


        ' The numeric values are stored in string slots and are read back later with Val.
        ButtonTexts(23) = GetLimitAmountUpDown().Value '한도금액
        ButtonTexts(24) = GetPriceInput().Value   '토각비율
        ButtonTexts(25) = GetLimitInput().Value  ' -%적용
        ButtonTexts(26) = GetPerCaseFeeUpDown().Value  ' 건당수수료

        ButtonTexts(27) = GetRemarksTextBox().Text
        ButtonTexts(28) = GetDealerNameBox().Text
        ButtonTexts(29) = GetDealerCodeBox().Text
        ButtonTexts(30) = GetRegionComboBox().Text
        ButtonTexts(31) = GetGradeComboBox().Text
        ButtonTexts(32) = GetBranchComboBox().Text

        ' Stores TextNoComma, while the first method writes this slot back through Text.
        ButtonTexts(33) = GetRateInput().TextNoComma

        ' Any text other than the three version names, including "비표준", is saved as 5.
        Dim typeText As String = GetTypeComboBox().Text
        If typeText = "버전1.0" Then
            Level = 1
        ElseIf typeText = "버전3.0" Then
            Level = 3
        ElseIf typeText = "버전2.0" Then
            Level = 2
        Else
            Level = 5
        End If

        If GetFirstFlagCheckBox().Checked Then
            FirstCheckFlag = 1
        Else
            FirstCheckFlag = 0
        End If
        If GetAutoRenewCheckBox().Checked Then
            _rowCount = 1
        Else
            _rowCount = 0
        End If

        If GetCreditLimitCheckBox().Checked Then
            CreditLimit = 1
        Else
            CreditLimit = 0
        End If

        ComboText = GetNoteBox().Text
        ' SelectedIndex is -1 when no item is selected; the display rule maps that to item 0.
        Grade = GetVatAccrualComboBox().SelectedIndex
        CreditLimit2 = Val(CommissionInput().TextNoComma)
        StockCount = Val(StoreCountInput().TextNoComma)
        Branch = Val(LimitInput().TextNoComma)
        DealerCode = RegionComboBox().Text
        PhoneNumber = GetFirstNumberInput().TextNoComma
        AltPhoneNumber = GetSecondNumberInput().TextNoComma
        Category = Val(GetThirdNumberInput().TextNoComma)
        ProfitRate = Val(GetFourthNumberInput().TextNoComma)

        ' The code is kept only when the box is checked and the reason is one of the two known
        ' texts. An unknown reason resets the code to 0 and unchecks the box, so the form matches
        ' what was saved.
        If GetFirstCheckBox().Checked = True Then
            Dim reasonText As String
            reasonText = SecondComboBox().Text
            If reasonText = "거래거절" Then
                ClassCode2 = 1
                GetFirstCheckBox().Checked = True
            ElseIf reasonText = "보험금환수" Then
                ClassCode2 = 2
                GetFirstCheckBox().Checked = True
            Else
                ClassCode2 = 0
                GetFirstCheckBox().Checked = False
            End If
        Else
            ClassCode2 = 0
        End If

        MaxLength = Val(GetSixthNumberInput().TextNoComma)
        ListLimit = Val(GetFifthNumberInput().TextNoComma)

        ' The "0" prefix turns empty text into "0". It also stops Val at a leading minus sign, so
        ' "-5" reads as 0. AreaCode has no prefix, so "-5" gives -5 there.
        CountryCode = Val("0" & ThirdNumberInput().TextNoComma)
        AreaCode = Val(SecondNumberInput().TextNoComma)
        BranchCode = Val("0" & FourthNumberInput().TextNoComma)
        RegionCode = Val("0" & GetNinthNumberInput().TextNoComma)
        Discount = Val("0" & GetPerformanceInput().TextNoComma)
        Bonus = Val("0" & GetOtherAmountInput().TextNoComma)
        FourthButtonState = Val("0" & SixthNumberInput().TextNoComma)

        ContactName = RepresentativeTextBox().Text
    End Sub

End Class
End Namespace
