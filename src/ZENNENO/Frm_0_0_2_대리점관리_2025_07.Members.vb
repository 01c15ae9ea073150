' Members that the code of Frm_0_0_2_대리점관리_2025_07 uses under names that its files do not declare: each accessor
' points a name at the control it stands for (the branch grid, the tree of distributors and branches, the
' text boxes of the branch record), and the fields below are the controls and values that stand nowhere else.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07

    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents AmountInput2 As NumberInputControl.NumberInput
    Friend WithEvents TaxInvoiceCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AutoRenewCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BlockReasonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BlockedLabel As System.Windows.Forms.Label
    Friend WithEvents BottomPanel2 As System.Windows.Forms.Panel
    Friend WithEvents BranchComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents CHK밴사용 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK사업자등록관리자비밀번호 As System.Windows.Forms.CheckBox
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ContactEmailBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CommissionInput As NumberInputControl.NumberInput
    Friend WithEvents CompanyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DirectTradeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContentPanel10 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel11 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel12 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel14 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel15 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel22 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel3 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel4 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel5 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel7 As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel9 As System.Windows.Forms.Panel
    Friend WithEvents CreditLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DealerCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents VatAccrualComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DealerComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents DealerNameBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DiscountInput As NumberInputControl.NumberInput
    Friend WithEvents ReceivablesInput As NumberInputControl.NumberInput
    Friend WithEvents LimitAmountUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PerformanceInput As NumberInputControl.NumberInput
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents AdminPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExemptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExemptPanel As System.Windows.Forms.Panel
    Friend WithEvents ExtraButton As System.Windows.Forms.Button
    Friend WithEvents ExtraOptionsBox As System.Windows.Forms.Panel
    Friend WithEvents FifthNumberInput As NumberInputControl.NumberInput
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstFlagCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstNumberInput As NumberInputControl.NumberInput
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel2 As System.Windows.Forms.Label
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents FourthNumberInput As NumberInputControl.NumberInput
    Friend WithEvents GradeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel11 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel13 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel14 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel15 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel17 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel2 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel3 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel4 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel5 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel7 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel9 As System.Windows.Forms.Label
    Friend WithEvents LabelText24 As System.Windows.Forms.Label
    Friend WithEvents LabelText25 As System.Windows.Forms.Label
    Friend WithEvents LabelText26 As System.Windows.Forms.Label
    Friend WithEvents LabelText27 As System.Windows.Forms.Label
    Friend WithEvents LimitInput As NumberInputControl.NumberInput
    Friend WithEvents LimitUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ListPanel As System.Windows.Forms.Panel
    Friend WithEvents MailAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MarkAsACheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContractDateBox As System.Windows.Forms.TextBox
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NinthNumberInput As NumberInputControl.NumberInput
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NumberInput3 As NumberInputControl.NumberInput
    Friend WithEvents OwnerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PanelSection2 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection3 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection4 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection5 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection6 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection7 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection8 As System.Windows.Forms.Panel
    Friend WithEvents PanelSection9 As System.Windows.Forms.Panel
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PersonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneNumberInput As NumberInputControl.NumberInput
    Friend WithEvents PhoneNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents BranchInChargeInput As NumberInputControl.NumberInput
    Friend WithEvents BusinessNumberInput As NumberInputControl.NumberInput
    Friend WithEvents PerCaseFeeUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents QuotaLabel As System.Windows.Forms.Label
    Friend WithEvents QuotaPanel As System.Windows.Forms.Panel
    Friend WithEvents RateInput As NumberInputControl.NumberInput
    Friend WithEvents RealBusinessNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents RegionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RemarkBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RepresentativeContactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents SearchTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondNumberInput As NumberInputControl.NumberInput
    Friend WithEvents OtherAmountInput As NumberInputControl.NumberInput
    Friend WithEvents SixthNumberInput As NumberInputControl.NumberInput
    Friend WithEvents SpecInput As NumberInputControl.NumberInput
    Friend WithEvents StatusCombo As System.Windows.Forms.ComboBox
    Friend WithEvents StatusLabel5 As System.Windows.Forms.Label
    Friend WithEvents StoreCountInput As NumberInputControl.NumberInput
    Friend WithEvents SupplyPriceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_BP_CODE As System.Windows.Forms.TextBox
    Friend BusinessItemTextBox As System.Windows.Forms.TextBox
    Friend PostalCodeTextBox As System.Windows.Forms.TextBox
    Friend BusinessTypeTextBox As System.Windows.Forms.TextBox
    Friend TextBox13 As System.Windows.Forms.TextBox
    Friend TextBox14 As System.Windows.Forms.TextBox
    Friend TextBox15 As System.Windows.Forms.TextBox
    Friend TextBox5 As System.Windows.Forms.TextBox
    Friend RepresentativeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MonthEndAmountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ThirdNumberInput As NumberInputControl.NumberInput
    Friend WithEvents TitleLabel4 As System.Windows.Forms.Label
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WriterCodeInput As NumberInputControl.NumberInput
    Friend WithEvents ZipTextBox As System.Windows.Forms.TextBox

    Private SelectedSerialNo As Long
    Private OnlineContractId As Integer

    Private Function AgencyNameTextBox() As System.Windows.Forms.TextBox
        Return txt대달대행업체명
    End Function

    Private Function GetActiveCheckBox() As System.Windows.Forms.CheckBox
        Return ActiveCheckBox
    End Function

    Private Function GetAddressTextBox() As System.Windows.Forms.TextBox
        Return txt주소
    End Function

    Private Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function

    Private Function GetAmountInput2() As NumberInputControl.NumberInput
        Return AmountInput2
    End Function

    Private Function GetAmountMaskedTextBox() As System.Windows.Forms.MaskedTextBox
        Return msk계약종료일자
    End Function

    Private Function GetTaxInvoiceCheck() As System.Windows.Forms.CheckBox
        Return TaxInvoiceCheck
    End Function

    Private Function GetAutoRenewCheckBox() As System.Windows.Forms.CheckBox
        Return AutoRenewCheckBox
    End Function

    Private Function GetBlockedLabel() As System.Windows.Forms.Label
        Return BlockedLabel
    End Function

    Private Function GetBottomPanel2() As System.Windows.Forms.Panel
        Return BottomPanel2
    End Function

    Private Function GetBranchComboBox() As System.Windows.Forms.ComboBox
        Return BranchComboBox
    End Function

    Private Function GetBranchTextBox() As System.Windows.Forms.TextBox
        Return txt지사명
    End Function

    Private Function GetButton5() As System.Windows.Forms.Button
        Return Button5
    End Function

    Private Function GetButtonPanel() As System.Windows.Forms.Panel
        Return ButtonPanel
    End Function

    Private Function GetCategoryComboBox() As System.Windows.Forms.ComboBox
        Return CategoryComboBox
    End Function

    Private Function GetContactEmailBox() As System.Windows.Forms.TextBox
        Return ContactEmailBox
    End Function

    Private Function GetCodeLabel2() As System.Windows.Forms.Label
        Return CodeLabel2
    End Function

    Private Function GetCodeTextBox() As System.Windows.Forms.TextBox
        Return CodeTextBox
    End Function

    Private Function GetComboBox1() As System.Windows.Forms.ComboBox
        Return ComboBox1
    End Function

    Private Function GetComboBox2() As System.Windows.Forms.ComboBox
        Return ComboBox2
    End Function

    Private Function GetComboBox3() As System.Windows.Forms.ComboBox
        Return ComboBox3
    End Function

    Private Function GetCompanyTextBox() As System.Windows.Forms.TextBox
        Return CompanyTextBox
    End Function

    Private Function GetConfirmCheckBox1() As System.Windows.Forms.CheckBox
        Return ConfirmCheckBox1
    End Function

    Private Function GetDirectTradeCheckBox() As System.Windows.Forms.CheckBox
        Return DirectTradeCheckBox
    End Function

    Private Function GetContentPanel10() As System.Windows.Forms.Panel
        Return ContentPanel10
    End Function

    Private Function GetContentPanel11() As System.Windows.Forms.Panel
        Return ContentPanel11
    End Function

    Private Function GetContentPanel12() As System.Windows.Forms.Panel
        Return ContentPanel12
    End Function

    Private Function GetContentPanel14() As System.Windows.Forms.Panel
        Return ContentPanel14
    End Function

    Private Function GetContentPanel15() As System.Windows.Forms.Panel
        Return ContentPanel15
    End Function

    Private Function GetContentPanel2() As System.Windows.Forms.Panel
        Return ContentPanel2
    End Function

    Private Function GetContentPanel22() As System.Windows.Forms.Panel
        Return ContentPanel22
    End Function

    Private Function GetContentPanel3() As System.Windows.Forms.Panel
        Return ContentPanel3
    End Function

    Private Function GetContentPanel4() As System.Windows.Forms.Panel
        Return ContentPanel4
    End Function

    Private Function GetContentPanel5() As System.Windows.Forms.Panel
        Return ContentPanel5
    End Function

    Private Function GetContentPanel7() As System.Windows.Forms.Panel
        Return ContentPanel7
    End Function

    Private Function GetContentPanel9() As System.Windows.Forms.Panel
        Return ContentPanel9
    End Function

    Private Function GetCreditLimitCheckBox() As System.Windows.Forms.CheckBox
        Return CreditLimitCheckBox
    End Function

    Private Function GetDateLabel() As System.Windows.Forms.Label
        Return DateLabel
    End Function

    Private Function GetDateMaskedTextBox() As System.Windows.Forms.MaskedTextBox
        Return msk등록일자
    End Function

    Private Function GetDealerCodeBox() As System.Windows.Forms.TextBox
        Return DealerCodeBox
    End Function

    Private Function GetVatAccrualComboBox() As System.Windows.Forms.ComboBox
        Return VatAccrualComboBox
    End Function

    Private Function GetDealerComboBox2() As System.Windows.Forms.ComboBox
        Return DealerComboBox2
    End Function

    Private Function GetDealerGrid() As System.Windows.Forms.DataGridView
        Return dbg대리점관리
    End Function

    Private Function GetDealerNameBox() As System.Windows.Forms.TextBox
        Return DealerNameBox
    End Function

    Private Function GetDealerNameTextBox() As System.Windows.Forms.TextBox
        Return txt대리점명
    End Function

    Private Function GetDetailPanel2() As System.Windows.Forms.Panel
        Return DetailPanel2
    End Function

    Private Function GetLimitAmountUpDown() As System.Windows.Forms.NumericUpDown
        Return LimitAmountUpDown
    End Function

    Private Function GetReceivablesInput() As NumberInputControl.NumberInput
        Return ReceivablesInput
    End Function

    Private Function GetEditButton() As System.Windows.Forms.Button
        Return btn_대리점명
    End Function

    Friend Function GetPerformanceInput() As NumberInputControl.NumberInput
        Return PerformanceInput
    End Function

    Private Function GetEleventhLabel() As System.Windows.Forms.Label
        Return EleventhLabel
    End Function

    Private Function GetAdminPasswordTextBox() As System.Windows.Forms.TextBox
        Return AdminPasswordTextBox
    End Function

    Private Function GetExemptPanel() As System.Windows.Forms.Panel
        Return ExemptPanel
    End Function

    Private Function GetExtraButton() As System.Windows.Forms.Button
        Return ExtraButton
    End Function

    Private Function GetExtraOptionsBox() As System.Windows.Forms.Panel
        Return ExtraOptionsBox
    End Function

    Private Function GetFaxTextBox() As System.Windows.Forms.TextBox
        Return TXT_전화_FAX
    End Function

    Private Function GetFifthNumberInput() As NumberInputControl.NumberInput
        Return FifthNumberInput
    End Function

    Private Function GetFirstButton() As System.Windows.Forms.Button
        Return FirstButton
    End Function

    Private Function GetFirstCheckBox() As System.Windows.Forms.CheckBox
        Return FirstCheckBox
    End Function

    Private Function GetFirstFlagCheckBox() As System.Windows.Forms.CheckBox
        Return FirstFlagCheckBox
    End Function

    Private Function GetFirstNumberInput() As NumberInputControl.NumberInput
        Return FirstNumberInput
    End Function

    Private Function GetFooterLabel() As System.Windows.Forms.Label
        Return FooterLabel
    End Function

    Private Function GetFooterLabel2() As System.Windows.Forms.Label
        Return FooterLabel2
    End Function

    Private Function GetFooterPanel2() As System.Windows.Forms.Panel
        Return FooterPanel2
    End Function

    Private Function GetFourthNumberInput() As NumberInputControl.NumberInput
        Return FourthNumberInput
    End Function

    Private Function GetGradeComboBox() As System.Windows.Forms.ComboBox
        Return GradeComboBox
    End Function

    Private Function GetGridPanel() As System.Windows.Forms.Panel
        Return GridPanel
    End Function

    Private Function GetInfoLabel1() As System.Windows.Forms.Label
        Return InfoLabel1
    End Function

    Private Function GetInfoLabel11() As System.Windows.Forms.Label
        Return InfoLabel11
    End Function

    Private Function GetInfoLabel13() As System.Windows.Forms.Label
        Return InfoLabel13
    End Function

    Private Function GetInfoLabel14() As System.Windows.Forms.Label
        Return InfoLabel14
    End Function

    Private Function GetInfoLabel15() As System.Windows.Forms.Label
        Return InfoLabel15
    End Function

    Private Function GetInfoLabel17() As System.Windows.Forms.Label
        Return InfoLabel17
    End Function

    Private Function GetInfoLabel2() As System.Windows.Forms.Label
        Return InfoLabel2
    End Function

    Private Function GetInfoLabel3() As System.Windows.Forms.Label
        Return InfoLabel3
    End Function

    Private Function GetInfoLabel4() As System.Windows.Forms.Label
        Return InfoLabel4
    End Function

    Private Function GetInfoLabel5() As System.Windows.Forms.Label
        Return InfoLabel5
    End Function

    Private Function GetInfoLabel7() As System.Windows.Forms.Label
        Return InfoLabel7
    End Function

    Private Function GetInfoLabel9() As System.Windows.Forms.Label
        Return InfoLabel9
    End Function

    Private Function GetLabel4() As System.Windows.Forms.Label
        Return Label4
    End Function

    Private Function GetLabel6() As System.Windows.Forms.Label
        Return Label6
    End Function

    Private Function GetLabel7() As System.Windows.Forms.Label
        Return Label7
    End Function

    Private Function GetLabelText24() As System.Windows.Forms.Label
        Return LabelText24
    End Function

    Private Function GetLabelText25() As System.Windows.Forms.Label
        Return LabelText25
    End Function

    Private Function GetLabelText26() As System.Windows.Forms.Label
        Return LabelText26
    End Function

    Private Function GetLabelText27() As System.Windows.Forms.Label
        Return LabelText27
    End Function

    Private Function GetLimitInput() As System.Windows.Forms.NumericUpDown
        Return LimitUpDown
    End Function

    Private Function GetListPanel() As System.Windows.Forms.Panel
        Return ListPanel
    End Function

    Private Function GetMailAddressTextBox() As System.Windows.Forms.TextBox
        Return MailAddressTextBox
    End Function

    Private Function GetMarkAsACheckBox() As System.Windows.Forms.CheckBox
        Return MarkAsACheckBox
    End Function

    Private Function GetContractDateBox() As System.Windows.Forms.TextBox
        Return ContractDateBox
    End Function

    Private Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function

    Friend Function GetNinthNumberInput() As NumberInputControl.NumberInput
        Return NinthNumberInput
    End Function

    Private Function GetNoteBox() As System.Windows.Forms.TextBox
        Return NoteBox
    End Function

    Private Function GetNoteLabel() As System.Windows.Forms.Label
        Return NoteLabel
    End Function

    Private Function GetNumberInput3() As NumberInputControl.NumberInput
        Return NumberInput3
    End Function

    Private Function GetOwnerTextBox() As System.Windows.Forms.TextBox
        Return OwnerTextBox
    End Function

    Private Function GetPanel2() As System.Windows.Forms.Panel
        Return Panel2
    End Function

    Private Function GetPanelSection2() As System.Windows.Forms.Panel
        Return PanelSection2
    End Function

    Private Function GetPanelSection3() As System.Windows.Forms.Panel
        Return PanelSection3
    End Function

    Private Function GetPanelSection4() As System.Windows.Forms.Panel
        Return PanelSection4
    End Function

    Private Function GetPanelSection5() As System.Windows.Forms.Panel
        Return PanelSection5
    End Function

    Private Function GetPanelSection6() As System.Windows.Forms.Panel
        Return PanelSection6
    End Function

    Private Function GetPanelSection7() As System.Windows.Forms.Panel
        Return PanelSection7
    End Function

    Private Function GetPanelSection8() As System.Windows.Forms.Panel
        Return PanelSection8
    End Function

    Private Function GetPanelSection9() As System.Windows.Forms.Panel
        Return PanelSection9
    End Function

    Private Function GetPeriodComboBox() As System.Windows.Forms.ComboBox
        Return PeriodComboBox
    End Function

    Private Function GetPersonTextBox() As System.Windows.Forms.TextBox
        Return PersonTextBox
    End Function

    Private Function GetPhoneTextBox() As System.Windows.Forms.TextBox
        Return txt전화번호
    End Function

    Private Function GetPriceInput() As System.Windows.Forms.NumericUpDown
        Return PriceUpDown
    End Function

    Private Function GetPerCaseFeeUpDown() As System.Windows.Forms.NumericUpDown
        Return PerCaseFeeUpDown
    End Function

    Friend Function GetBusinessNumberInput() As NumberInputControl.NumberInput
        Return BusinessNumberInput
    End Function

    Private Function GetQuotaLabel() As System.Windows.Forms.Label
        Return QuotaLabel
    End Function

    Private Function GetQuotaPanel() As System.Windows.Forms.Panel
        Return QuotaPanel
    End Function

    Private Function GetRateInput() As NumberInputControl.NumberInput
        Return RateInput
    End Function

    Private Function GetRecordGrid() As System.Windows.Forms.DataGridView
        Return DBG_총판지사등록테이블
    End Function

    Private Function GetRegionCombo() As System.Windows.Forms.ComboBox
        Return RegionCombo
    End Function

    Private Function GetRegionComboBox() As System.Windows.Forms.ComboBox
        Return RegionComboBox
    End Function

    Private Function GetRegionTextBox() As System.Windows.Forms.TextBox
        Return txt지역
    End Function

    Private Function GetRemarkBox() As System.Windows.Forms.TextBox
        Return RemarkBox
    End Function

    Private Function GetRemarkTextBox() As System.Windows.Forms.TextBox
        Return TXT메모
    End Function

    Private Function GetRemarksTextBox() As System.Windows.Forms.TextBox
        Return RemarksTextBox
    End Function

    Private Function GetRightPanel() As System.Windows.Forms.Panel
        Return RightPanel
    End Function

    Private Function GetSearchTextBox() As System.Windows.Forms.TextBox
        Return txt검색내용
    End Function

    Private Function GetSearchTextBox2() As System.Windows.Forms.TextBox
        Return SearchTextBox2
    End Function

    Private Function GetSecondCheckBox() As System.Windows.Forms.CheckBox
        Return SecondCheckBox
    End Function

    Private Function GetSecondNumberInput() As NumberInputControl.NumberInput
        Return SecondNumberInput
    End Function

    Friend Function GetOtherAmountInput() As NumberInputControl.NumberInput
        Return OtherAmountInput
    End Function

    Private Function GetSixthNumberInput() As NumberInputControl.NumberInput
        Return SixthNumberInput
    End Function

    Private Function GetSpecInput() As NumberInputControl.NumberInput
        Return SpecInput
    End Function

    Private Function GetStatusCombo() As System.Windows.Forms.ComboBox
        Return StatusCombo
    End Function

    Private Function GetStatusLabel5() As System.Windows.Forms.Label
        Return StatusLabel5
    End Function

    Private Function GetSupplyPriceCheckBox() As System.Windows.Forms.CheckBox
        Return SupplyPriceCheckBox
    End Function

    Private Function GetTextBox1() As System.Windows.Forms.TextBox
        Return TextBox1
    End Function

    Private Function GetTextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function

    Private Function GetThirdNumberInput() As NumberInputControl.NumberInput
        Return ThirdNumberInput
    End Function

    Private Function GetTitleLabel4() As System.Windows.Forms.Label
        Return TitleLabel4
    End Function

    Private Function GetTopPanel() As System.Windows.Forms.Panel
        Return TopPanel
    End Function

    Private Function GetTotalLabel() As System.Windows.Forms.Label
        Return TotalLabel
    End Function

    Private Function GetTreeView() As System.Windows.Forms.TreeView
        Return TV__총판지사_대리점
    End Function

    Private Function GetTypeComboBox() As System.Windows.Forms.ComboBox
        Return TypeComboBox
    End Function

    Private Function GetValueLabel() As System.Windows.Forms.Label
        Return ValueLabel
    End Function

    Private Function GetVisibleCheckBox() As System.Windows.Forms.CheckBox
        Return VisibleCheckBox
    End Function

    Private Function GetWriterCodeInput() As NumberInputControl.NumberInput
        Return WriterCodeInput
    End Function

    Private Function GetZipTextBox() As System.Windows.Forms.TextBox
        Return ZipTextBox
    End Function

    ' The time-sort value read with the branch row, kept to see whether it was changed.
    Private Function PreviousRemainingTimeSort() As Integer
        Return _timeSortOption
    End Function

    Private Function RepresentativeTextBox() As System.Windows.Forms.TextBox
        Return txt대표자
    End Function

    Private Sub SetAmountMaskedTextBox(value As System.Windows.Forms.MaskedTextBox)
        msk계약종료일자 = value
    End Sub

    Private Sub SetDateMaskedTextBox(value As System.Windows.Forms.MaskedTextBox)
        msk등록일자 = value
    End Sub

    Private Function get_TextBox1() As System.Windows.Forms.TextBox
        Return TextBox1
    End Function

    Private Function get_BusinessItemTextBox() As System.Windows.Forms.TextBox
        Return BusinessItemTextBox
    End Function

    Private Function get_PostalCodeTextBox() As System.Windows.Forms.TextBox
        Return PostalCodeTextBox
    End Function

    Private Function get_BusinessTypeTextBox() As System.Windows.Forms.TextBox
        Return BusinessTypeTextBox
    End Function

    Private Function get_TextBox13() As System.Windows.Forms.TextBox
        Return TextBox13
    End Function

    Private Function get_TextBox14() As System.Windows.Forms.TextBox
        Return TextBox14
    End Function

    Private Function get_TextBox15() As System.Windows.Forms.TextBox
        Return TextBox15
    End Function

    Private Function get_TextBox2() As System.Windows.Forms.TextBox
        Return TextBox2
    End Function

    Private Function get_TextBox3() As System.Windows.Forms.TextBox
        Return TextBox3
    End Function

    Private Function get_TextBox4() As System.Windows.Forms.TextBox
        Return TextBox4
    End Function

    Private Function get_TextBox5() As System.Windows.Forms.TextBox
        Return TextBox5
    End Function

    Private Function get_ContactPhoneTextBox() As System.Windows.Forms.TextBox
        Return ContactPhoneTextBox
    End Function

    Private Function get_RepresentativeNameTextBox() As System.Windows.Forms.TextBox
        Return RepresentativeNameTextBox
    End Function

    Private Function get_TaxInvoiceMemoTextBox() As System.Windows.Forms.TextBox
        Return TaxInvoiceMemoTextBox
    End Function

    Private Function get_BusinessRegistrationNumberTextBox() As System.Windows.Forms.TextBox
        Return BusinessRegistrationNumberTextBox
    End Function

    Private Function 버턴_총판() As System.Windows.Forms.Button
        Return btn_총판설정보기
    End Function

    Friend Function 텍스트_대리점코드() As System.Windows.Forms.TextBox
        Return txt대리점코드
    End Function

    Private Function 텍스트_지역지사_update() As System.Windows.Forms.TextBox
        Return txt_A지역지사명
    End Function

End Class
End Namespace
