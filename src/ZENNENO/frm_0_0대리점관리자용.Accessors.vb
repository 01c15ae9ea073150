' The accessors that the files of this form call (GetXxx(), get_Xxx()) for its controls:
' each returns the control that it stands for.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Friend Function AgencyListGrid() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function AgencySelectPanel() As Panel
        Return AgencySelectPanelControl
    End Function
    Friend Function ContentPanel5() As Panel
        Return ContentPanel3
    End Function
    Friend Function DBG_대리점검색() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function dbg_대리점리스트() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function DBG_대리점명() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function dbg_대리점목록() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function dbg대리점목록() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function DriverGrid() As DataGridView
        Return DealerGrid3
    End Function
    Friend Function DriverInfoGrid() As DataGridView
        Return accountGrid
    End Function
    Friend Function dtp화면변환날짜() As DateTimePicker
        Return dtp화면변환날짜Control
    End Function
    Friend Function get_PriceGrid() As DataGridView
        Return ProductGrid
    End Function
    Friend Function get_StockGrid2() As DataGridView
        Return dgvDealer
    End Function
    Friend Function GetAccountGrid() As DataGridView
        Return accountGrid
    End Function
    Friend Function GetActionButton4() As Button
        Return ActionButton4
    End Function
    Friend Function GetActiveCheck() As CheckBox
        Return ActiveCheck
    End Function
    Friend Function GetActiveCheckBox10() As CheckBox
        Return ActiveCheckBox10
    End Function
    Friend Function GetActiveCheckBox11() As CheckBox
        Return ActiveCheckBox11
    End Function
    Friend Function GetActiveCheckBox12() As CheckBox
        Return ActiveCheckBox12
    End Function
    Friend Function GetActiveCheckBox3() As CheckBox
        Return activeCheckBox3
    End Function
    Friend Function GetActiveCheckBox4() As CheckBox
        Return activeCheckBox4
    End Function
    Friend Function GetActiveCheckBox5() As CheckBox
        Return activeCheckBox5
    End Function
    Friend Function GetActiveCheckBox6() As CheckBox
        Return ActiveCheckBox6
    End Function
    Friend Function GetActiveCheckBox7() As CheckBox
        Return ActiveCheckBox7
    End Function
    Friend Function GetActiveCheckBox8() As CheckBox
        Return ActiveCheckBox8
    End Function
    Friend Function GetActiveCheckBox9() As CheckBox
        Return ActiveCheckBox9
    End Function
    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function
    Friend Function GetAmountInput2() As NumberInputControl.NumberInput
        Return AmountInput2
    End Function
    Friend Function GetAmountInput3() As NumberInputControl.NumberInput
        Return AmountInput3
    End Function
    Friend Function GetAmountLabel() As Label
        Return AmountLabel
    End Function
    Friend Function GetAmountLabel5() As Label
        Return amountLabel4
    End Function
    Friend Function GetAmountLabel6() As Label
        Return amountLabel3
    End Function
    Friend Function GetApprovedCheckBox() As CheckBox
        Return ApprovedCheckBox
    End Function
    Friend Function GetApprovedCheckBox2() As CheckBox
        Return ApprovedCheckBox2
    End Function
    Friend Function GetAutoCheckBox() As CheckBox
        Return autoCheckBox
    End Function
    Friend Function GetAutoCheckBox3() As CheckBox
        Return AutoCheckBox3
    End Function
    Friend Function GetAutoRefreshCheckBox() As CheckBox
        Return autoRefreshCheckBox
    End Function
    Friend Function GetAutoSaveCheckBox() As CheckBox
        Return autoSaveCheckBox
    End Function
    Friend Function GetAutoSaveCheckBox2() As CheckBox
        Return AutoSaveCheckBox2
    End Function
    Friend Function GetBalanceInput() As NumberInputControl.NumberInput
        Return BalanceInput
    End Function
    Friend Function GetBannerPictureBox() As PictureBox
        Return BannerPictureBox
    End Function
    Friend Function GetBannerPictureBox2() As PictureBox
        Return BannerPictureBox2
    End Function
    Friend Function GetBarcodePicture() As PictureBox
        Return barcodePicture
    End Function
    Friend Function GetBaseDateTextBox() As TextBox
        Return BaseDateTextBox
    End Function
    Friend Function GetButton01() As Button
        Return Button01
    End Function
    Friend Function GetCancelButton11() As Button
        Return CancelButton11
    End Function
    Friend Function GetCaptionLabel2() As Label
        Return CaptionLabel2
    End Function
    Friend Function GetCategoryComboBox() As ComboBox
        Return categoryComboBox
    End Function
    Friend Function GetCenterPanel() As Panel
        Return CenterPanel
    End Function
    Friend Function GetCheckBox1() As CheckBox
        Return CheckBox1
    End Function
    Friend Function GetCheckBox22() As CheckBox
        Return CheckBox22
    End Function
    Friend Function GetCheckBox23() As CheckBox
        Return CheckBox23
    End Function
    Friend Function GetCheckBox32() As CheckBox
        Return CheckBox32
    End Function
    Friend Function GetCheckBox42() As CheckBox
        Return CheckBox42
    End Function
    Friend Function GetCheckBoxActive() As CheckBox
        Return checkBoxActive
    End Function
    Friend Function GetCheckBoxAll() As CheckBox
        Return checkBoxAll
    End Function
    Friend Function GetCheckBoxOne() As CheckBox
        Return CheckBoxOne
    End Function
    Friend Function GetCheckBoxTwelve() As CheckBox
        Return CheckBoxTwelve
    End Function
    Friend Function GetCheckBoxTwo() As CheckBox
        Return CheckBoxTwo
    End Function
    Friend Function GetClockTimer() As Timer
        Return ClockTimer
    End Function
    Friend Function GetClosePictureBox() As PictureBox
        Return closePictureBox
    End Function
    Friend Function GetCodeLabel6() As Label
        Return codeLabel7
    End Function
    Friend Function GetColumnGrid() As DataGridView
        Return dgv_마커조회
    End Function
    Friend Function GetComboBox12() As ComboBox
        Return ComboBox12
    End Function
    Friend Function GetComboBox14() As ComboBox
        Return ComboBox14
    End Function
    Friend Function GetComboBox23() As ComboBox
        Return ComboBox23
    End Function
    Friend Function GetComboBoxAgency() As ComboBox
        Return comboBoxAgency
    End Function
    Friend Function GetComboBoxRegion() As ComboBox
        Return comboBoxRegion
    End Function
    Friend Function GetConfirmPicture() As PictureBox
        Return confirmPicture
    End Function
    Friend Function GetContentGrid() As DataGridView
        Return dgv_통계
    End Function
    Friend Function GetContentPanel() As Panel
        Return ContentPanel
    End Function
    Friend Function GetContextAddMenuItem() As ToolStripMenuItem
        Return ContextAddMenuItem
    End Function
    Friend Function GetContextRemoveMenuItem() As ToolStripMenuItem
        Return ContextRemoveMenuItem
    End Function
    Friend Function GetContractCheckBox() As CheckBox
        Return ContractCheckBox
    End Function
    Friend Function GetCountLabel10() As Label
        Return CountLabel9
    End Function
    Friend Function GetCustomerGrid() As DataGridView
        Return dgvCustomer
    End Function
    Friend Function GetDataGrid() As DataGridView
        Return dataGrid
    End Function
    Friend Function GetDataGrid1() As DataGridView
        Return DataGridViewA
    End Function
    Friend Function GetDateLabel3() As Label
        Return DateLabel3
    End Function
    Friend Function GetDateLabel5() As Label
        Return dateLabel5
    End Function
    Friend Function GetDateLabel7() As Label
        Return DateLabel6
    End Function
    Friend Function GetDateTextBox() As TextBox
        Return DateTextBox
    End Function
    Friend Function GetDealerCodeLabel() As Label
        Return dealerCodeLabel
    End Function
    Friend Function GetDealerComboBox() As ComboBox
        Return dealerComboBox
    End Function
    Friend Function GetDealerComboBox2() As ComboBox
        Return DealerComboBox2
    End Function
    Friend Function GetDealerComboBox4() As ComboBox
        Return DealerComboBox4
    End Function
    Friend Function GetDealerGrid() As DataGridView
        Return dealerGrid
    End Function
    Friend Function GetDealerGrid2() As DataGridView
        Return DealerGrid2
    End Function
    Friend Function GetDealerGrid3() As DataGridView
        Return DealerGrid3
    End Function
    Friend Function GetDealerGrid4() As DataGridView
        Return dealerGrid4
    End Function
    Friend Function GetDealerGrid6() As DataGridView
        Return dgvTOPUP_SOLD
    End Function
    Friend Function GetDealerNameLabel() As Label
        Return dealerNameLabel
    End Function
    Friend Function GetDealerReadGrid() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function GetDefaultCheckBox() As CheckBox
        Return defaultCheckBox
    End Function
    Friend Function GetDeleteButton2() As Button
        Return deleteButton2
    End Function
    Friend Function GetDeleteMenuItem() As ToolStripMenuItem
        Return DeleteMenuItem
    End Function
    Friend Function GetDetailLabel2() As Label
        Return detailLabel3
    End Function
    Friend Function GetDetailPanel() As Panel
        Return DetailPanel
    End Function
    Friend Function GetDetailPanel7() As Panel
        Return DetailPanel6
    End Function
    Friend Function GetDiscountCheckBox() As CheckBox
        Return DiscountCheckBox
    End Function
    Friend Function GetDiscountInput2() As NumberInputControl.NumberInput
        Return DiscountInput2
    End Function
    Friend Function GetTentativeAssignTimeInput() As NumberInputControl.NumberInput
        Return TentativeAssignTimeInput
    End Function
    Friend Function GetDriverGrid() As DataGridView
        Return ItemsGrid
    End Function
    Friend Function GetEditMenuItem() As ToolStripMenuItem
        Return EditMenuItem
    End Function
    Friend Function GetEmailLabel2() As Label
        Return emailLabel
    End Function
    Friend Function GetEmptyLabel() As Label
        Return emptyLabel
    End Function
    Friend Function GetEnableAlertCheckBox() As CheckBox
        Return EnableAlertCheckBox
    End Function
    Friend Function GetEnableCheckBox() As CheckBox
        Return enableCheckBox
    End Function
    Friend Function GetEnabledCheckBox() As CheckBox
        Return EnabledCheckBox
    End Function
    Friend Function GetEnabledCheckBox2() As CheckBox
        Return EnabledCheckBox2
    End Function
    Friend Function GetErrorLabel2() As Label
        Return errorLabel2
    End Function
    Friend Function GetEventedTextBox() As TextBox
        Return EventedTextBox
    End Function
    Friend Function GetExitMenuItem() As ToolStripMenuItem
        Return ExitMenuItem
    End Function
    Friend Function GetExitMenuItem2() As ToolStripMenuItem
        Return ExitMenuItem2
    End Function
    Friend Function GetExitPictureBox() As PictureBox
        Return ExitPictureBox
    End Function
    Friend Function GetExportCheckBox2() As CheckBox
        Return ExportCheckBox2
    End Function
    Friend Function GetExportCheckBox3() As CheckBox
        Return ExportCheckBox3
    End Function
    Friend Function GetExportCheckBox4() As CheckBox
        Return ExportCheckBox4
    End Function
    Friend Function GetExportMenuItem() As ToolStripMenuItem
        Return ExportMenuItem
    End Function
    Friend Function GetExportMenuItem3() As ToolStripMenuItem
        Return ExportMenuItem3
    End Function
    Friend Function GetExportMenuItem4() As ToolStripMenuItem
        Return exportMenuItem2
    End Function
    Friend Function GetFifthCheckBox() As CheckBox
        Return fifthCheckBox
    End Function
    Friend Function GetFifthPicture() As PictureBox
        Return fifthPicture
    End Function
    Friend Function GetFifthTextBox() As TextBox
        Return fifthTextBox
    End Function
    Friend Function GetFileMenuItem() As ToolStripMenuItem
        Return FileMenuItem
    End Function
    Friend Function GetFilterCheckBox() As CheckBox
        Return FilterCheckBox
    End Function
    Friend Function GetFilterCombo() As ComboBox
        Return filterCombo
    End Function
    Friend Function GetFilterPanel3() As Panel
        Return filterPanel3
    End Function
    Friend Function GetFilterTextBox() As TextBox
        Return FilterTextBox
    End Function
    Friend Function GetFirstCheckBox() As CheckBox
        Return FirstCheckBox
    End Function
    Friend Function GetFirstComboBox() As ComboBox
        Return firstComboBox
    End Function
    Friend Function GetFirstPicture() As PictureBox
        Return firstPicture
    End Function
    Friend Function GetFirstTextBox() As TextBox
        Return firstTextBox
    End Function
    Friend Function GetFooterLabel() As Label
        Return FooterLabel
    End Function
    Friend Function GetFooterLabel2() As Label
        Return FooterLabel2
    End Function
    Friend Function GetFooterLabel3() As Label
        Return footerLabel3
    End Function
    Friend Function GetFooterPanel3() As Panel
        Return footerPanel3
    End Function
    Friend Function GetFooterPanel6() As Panel
        Return FooterPanel6
    End Function
    Friend Function GetFourthCheckBox() As CheckBox
        Return FourthCheckBox
    End Function
    Friend Function GetFourthPanel() As Panel
        Return fourthPanel
    End Function
    Friend Function GetFourthPicture() As PictureBox
        Return fourthPicture
    End Function
    Friend Function GetFourthTextBox() As TextBox
        Return fourthTextBox
    End Function
    Friend Function GetGridContextMenu() As ContextMenuStrip
        Return gridContextMenu
    End Function
    Friend Function GetGridPanel2() As Panel
        Return GridPanel2
    End Function
    Friend Function GetGridResults() As DataGridView
        Return gridResults
    End Function
    Friend Function GetHeaderLabel() As Label
        Return HeaderLabel
    End Function
    Friend Function GetHeaderLabel2() As Label
        Return HeaderLabel2
    End Function
    Friend Function GetHeaderLabel3() As Label
        Return HeaderLabel4
    End Function
    Friend Function GetHeaderLabel5() As Label
        Return HeaderLabel5
    End Function
    Friend Function GetHelpMenuItem() As ToolStripMenuItem
        Return HelpMenuItem
    End Function
    Friend Function GetHelpMenuItem2() As ToolStripMenuItem
        Return HelpMenuItem2
    End Function
    Friend Function GetHelpPictureBox() As PictureBox
        Return helpPictureBox
    End Function
    Friend Function GetHighlightCheckBox() As CheckBox
        Return HighlightCheckBox
    End Function
    Friend Function GetHintLabel2() As Label
        Return HintLabel2
    End Function
    Friend Function GetHistoryGrid2() As DataGridView
        Return HistoryGrid2
    End Function
    Friend Function GetIconPictureBox() As PictureBox
        Return IconPictureBox
    End Function
    Friend Function GetInactiveCheckBox() As CheckBox
        Return InactiveCheckBox
    End Function
    Friend Function GetInputTextBox() As TextBox
        Return InputTextBox
    End Function
    Friend Function GetItemGrid() As DataGridView
        Return ItemGrid
    End Function
    Friend Function GetItemsGrid2() As DataGridView
        Return listGrid
    End Function
    Friend Function GetLabel5() As Label
        Return Label5
    End Function
    Friend Function GetLabelTotal() As Label
        Return labelTotal
    End Function
    Friend Function GetLimitAmountInput() As NumberInputControl.NumberInput
        Return LimitAmountInput
    End Function
    Friend Function GetLoadWorker() As System.ComponentModel.BackgroundWorker
        Return loadWorker
    End Function
    Friend Function GetLogoPictureBox() As PictureBox
        Return logoPictureBox
    End Function
    Friend Function GetLogoPictureBox2() As PictureBox
        Return logoPictureBox2
    End Function
    Friend Function GetMainGroupBox() As GroupBox
        Return mainGroupBox
    End Function
    Friend Function GetMainPanel2() As Panel
        Return mainPanel2
    End Function
    Friend Function GetMainPanel3() As Panel
        Return mainPanel3
    End Function
    Friend Function GetMainTabControl() As TabControl
        Return MainTabControl
    End Function
    Friend Function GetMarkCheckBox() As CheckBox
        Return markCheckBox
    End Function
    Friend Function GetMaskedTextBoxAccount() As MaskedTextBox
        Return maskedTextBoxAccount
    End Function
    Friend Function GetMaskedTextBoxDate() As MaskedTextBox
        Return maskedTextBoxDate
    End Function
    Friend Function GetMemberLabel() As Label
        Return MemberLabel
    End Function
    Friend Function GetMemoTextBox() As RichTextBox
        Return memoTextBox
    End Function
    Friend Function GetMenuItem1() As ToolStripMenuItem
        Return MenuItem1
    End Function
    Friend Function GetMenuItem12() As ToolStripMenuItem
        Return MenuItem12
    End Function
    Friend Function GetMessageTimer() As Timer
        Return MessageTimer
    End Function
    Friend Function GetModeComboBox() As ComboBox
        Return ModeComboBox
    End Function
    Friend Function GetMonthComboBox() As ComboBox
        Return monthComboBox
    End Function
    Friend Function GetMonthlyCheckBox() As CheckBox
        Return MonthlyCheckBox
    End Function
    Friend Function GetNameHintBox() As TextBoxHint
        Return nameHintBox
    End Function
    Friend Function GetNameLabel7() As Label
        Return nameLabel7
    End Function
    Friend Function GetNameTextBox2() As TextBox
        Return nameTextBox2
    End Function
    Friend Function GetNoteLabel() As Label
        Return NoteLabel
    End Function
    Friend Function GetNoteTextBox() As TextBox
        Return NoteTextBox
    End Function
    Friend Function GetNoticeLabel2() As Label
        Return noticeLabel2
    End Function
    Friend Function GetNoticeLabel3() As Label
        Return NoticeLabel3
    End Function
    Friend Function GetNumberInput01() As NumberInputControl.NumberInput
        Return NumberInput01
    End Function
    Friend Function GetNumberInput02() As NumberInputControl.NumberInput
        Return NumberInput02
    End Function
    Friend Function GetNumberInput03() As NumberInputControl.NumberInput
        Return NumberInput03
    End Function
    Friend Function GetNumberInput04() As NumberInputControl.NumberInput
        Return NumberInput04
    End Function
    Friend Function GetNumberInput1() As NumberInputControl.NumberInput
        Return NumberInput1
    End Function
    Friend Function GetNumberInput22() As NumberInputControl.NumberInput
        Return NumberInput22
    End Function
    Friend Function GetNumberInputAmount() As NumberInputControl.NumberInput
        Return numberInputAmount
    End Function
    Friend Function GetOptionOneCheckBox() As CheckBox
        Return OptionOneCheckBox
    End Function
    Friend Function GetPanel01() As Panel
        Return Panel01
    End Function
    Friend Function GetPanel12() As Panel
        Return Panel12
    End Function
    Friend Function GetPanel15() As Panel
        Return Panel15
    End Function
    Friend Function GetPanelContent() As Panel
        Return panelContent
    End Function
    Friend Function GetPanelThree() As Panel
        Return PanelThree
    End Function
    Friend Function GetPenaltyPanel() As Panel
        Return PenaltyPanel
    End Function
    Friend Function GetPhoneMaskBox() As MaskedTextBox
        Return PhoneMaskBox
    End Function
    Friend Function GetPhotoPictureBox() As PictureBox
        Return PhotoPictureBox
    End Function
    Friend Function GetPrintButton5() As Button
        Return PrintButton6
    End Function
    Friend Function GetPrintCheckBox() As CheckBox
        Return printCheckBox
    End Function
    Friend Function GetPrintCheckBox2() As CheckBox
        Return PrintCheckBox2
    End Function
    Friend Function GetPrintCheckBox4() As CheckBox
        Return PrintCheckBox5
    End Function
    Friend Function GetPrintMenuItem2() As ToolStripMenuItem
        Return printMenuItem2
    End Function
    Friend Function GetPrintMenuItem3() As ToolStripMenuItem
        Return PrintMenuItem3
    End Function
    Friend Function GetPrintMenuItem4() As ToolStripMenuItem
        Return PrintMenuItem4
    End Function
    Friend Function GetPrintPictureBox() As PictureBox
        Return printPictureBox
    End Function
    Friend Function GetQuantityInput() As NumberInputControl.NumberInput
        Return quantityInput
    End Function
    Friend Function GetAssignCancelSecondsInput() As NumberInputControl.NumberInput
        Return AssignCancelSecondsInput
    End Function
    Friend Function GetQuantityInput5() As NumberInputControl.NumberInput
        Return QuantityInput5
    End Function
    Friend Function GetQuantityInput6() As NumberInputControl.NumberInput
        Return quantityInput2
    End Function
    Friend Function GetQuantityInput7() As NumberInputControl.NumberInput
        Return QuantityInput8
    End Function
    Friend Function GetQuantityInput9() As NumberInputControl.NumberInput
        Return quantityInput9
    End Function
    Friend Function GetRateInput() As NumberInputControl.NumberInput
        Return RateInput
    End Function
    Friend Function GetAssignCancelAllowedCheckBox() As CheckBox
        Return AssignCancelAllowedCheckBox
    End Function
    Friend Function GetReadOnlyCheckBox3() As CheckBox
        Return ReadOnlyCheckBox3
    End Function
    Friend Function GetRefreshCheckBox() As CheckBox
        Return RefreshCheckBox
    End Function
    Friend Function GetRefreshTimer() As Timer
        Return RefreshTimer
    End Function
    Friend Function GetRefreshTimer2() As Timer
        Return refreshTimer2
    End Function
    Friend Function GetRefreshTimer4() As Timer
        Return refreshTimer4
    End Function
    Friend Function GetRefreshTimer5() As Timer
        Return refreshTimer3
    End Function
    Friend Function GetRefreshTimer6() As Timer
        Return refreshTimer6
    End Function
    Friend Function GetRegionComboBox() As ComboBox
        Return regionComboBox
    End Function
    Friend Function GetRegionComboBox5() As ComboBox
        Return regionComboBox5
    End Function
    Friend Function GetRegionLabel() As Label
        Return regionLabel
    End Function
    Friend Function GetReloadTimer() As Timer
        Return reloadTimer
    End Function
    Friend Function GetRemarksHint() As TextBoxHint
        Return remarksHint
    End Function
    Friend Function GetRemarksTextBox2() As TextBox
        Return remarksTextBox2
    End Function
    Friend Function GetReportCheckBox() As CheckBox
        Return ReportCheckBox
    End Function
    Friend Function GetReportMenuItem() As ToolStripMenuItem
        Return ReportMenuItem
    End Function
    Friend Function GetResultsGrid() As DataGridView
        Return resultsGrid
    End Function
    Friend Function GetReturnCheckBox() As CheckBox
        Return ReturnCheckBox
    End Function
    Friend Function GetReverseSettlementGrid() As DataGridView
        Return dgv_1_부동자금금액반영내역
    End Function
    Friend Function GetSaveButton() As Button
        Return SaveButton
    End Function
    Friend Function GetSaveButton10() As Button
        Return GetSaveButton9
    End Function
    Friend Function GetSaveButton7() As Button
        Return saveButton7
    End Function
    Friend Function GetSaveWorker() As System.ComponentModel.BackgroundWorker
        Return saveWorker
    End Function
    Friend Function GetSearchButton() As Button
        Return SearchButton
    End Function
    Friend Function GetSearchHintBox() As TextBoxHint
        Return searchHintBox
    End Function
    Friend Function GetSearchMenuItem() As ToolStripMenuItem
        Return SearchMenuItem
    End Function
    Friend Function GetSearchModeButton() As Button
        Return SearchModeButton
    End Function
    Friend Function GetSearchPictureBox2() As PictureBox
        Return searchPictureBox2
    End Function
    Friend Function GetSearchTextBox() As TextBox
        Return searchTextBox
    End Function
    Friend Function GetSearchTextBox2() As TextBox
        Return searchTextBox2
    End Function
    Friend Function GetSearchTextBox3() As TextBox
        Return searchTextBox3
    End Function
    Friend Function GetSecondCheckBox() As CheckBox
        Return secondCheckBox
    End Function
    Friend Function GetSecondComboBox() As ComboBox
        Return secondComboBox
    End Function
    Friend Function GetSecondPicture() As PictureBox
        Return secondPicture
    End Function
    Friend Function GetSecondPictureBox() As PictureBox
        Return SecondPictureBox
    End Function
    Friend Function GetSelectAllCheckBox() As CheckBox
        Return selectAllCheckBox
    End Function
    Friend Function GetSelectAllCheckBox2() As CheckBox
        Return SelectAllCheckBox2
    End Function
    Friend Function GetSelectionLabel() As Label
        Return SelectionLabel
    End Function
    Friend Function GetSeventhPicture() As PictureBox
        Return seventhPicture
    End Function
    Friend Function GetShippingCheckBox() As CheckBox
        Return ShippingCheckBox
    End Function
    Friend Function GetShowAllCheckBox() As CheckBox
        Return ShowAllCheckBox
    End Function
    Friend Function GetShowHiddenCheckBox() As CheckBox
        Return showHiddenCheckBox
    End Function
    Friend Function GetShowInactiveCheckBox() As CheckBox
        Return showInactiveCheckBox
    End Function
    Friend Function GetSidePanel() As Panel
        Return sidePanel
    End Function
    Friend Function GetSidePanel2() As Panel
        Return SidePanel2
    End Function
    Friend Function GetSidePanel3() As Panel
        Return SidePanel3
    End Function
    Friend Function GetSidePanel4() As Panel
        Return SidePanel4
    End Function
    Friend Function GetSixthCheckBox() As CheckBox
        Return sixthCheckBox
    End Function
    Friend Function GetSixthPicture() As PictureBox
        Return sixthPicture
    End Function
    Friend Function GetSortComboBox() As ComboBox
        Return SortComboBox
    End Function
    Friend Function GetStatusCheckBox() As CheckBox
        Return StatusCheckBox
    End Function
    Friend Function GetStatusComboBox() As ComboBox
        Return statusComboBox
    End Function
    Friend Function GetStatusComboBox3() As ComboBox
        Return StatusComboBox3
    End Function
    Friend Function GetStatusLabel10() As Label
        Return statusLabel10
    End Function
    Friend Function GetStatusLabel5() As Label
        Return statusLabel5
    End Function
    Friend Function GetStatusTimer() As Timer
        Return statusTimer
    End Function
    Friend Function GetSubtitleLabel() As Label
        Return subtitleLabel
    End Function
    Friend Function GetSubtitleLabel3() As Label
        Return SubtitleLabel4
    End Function
    Friend Function GetSummaryGrid() As DataGridView
        Return summaryGrid
    End Function
    Friend Function GetTaxCheckBox2() As CheckBox
        Return TaxCheckBox2
    End Function
    Friend Function GetTaxCheckBox3() As CheckBox
        Return TaxCheckBox3
    End Function
    Friend Function GetTaxCheckBox4() As CheckBox
        Return TaxCheckBox4
    End Function
    Friend Function GetTaxCheckBox5() As CheckBox
        Return TaxCheckBox
    End Function
    Friend Function GetTextBox13() As TextBox
        Return TextBox13
    End Function
    Friend Function GetTextBoxAddress() As TextBox
        Return textBoxAddress
    End Function
    Friend Function GetTextBoxCode() As TextBox
        Return textBoxCode
    End Function
    Friend Function GetTextBoxEmail() As TextBox
        Return textBoxEmail
    End Function
    Friend Function GetTextBoxName() As TextBox
        Return textBoxName
    End Function
    Friend Function GetTextBoxOwner() As TextBox
        Return textBoxOwner
    End Function
    Friend Function GetTextBoxPhone() As TextBox
        Return textBoxPhone
    End Function
    Friend Function GetTextBoxRemark() As TextBox
        Return textBoxRemark
    End Function
    Friend Function GetTextBoxSearch() As TextBox
        Return textBoxSearch
    End Function
    Friend Function GetThirdTextBox() As TextBox
        Return thirdTextBox
    End Function
    Friend Function GetThumbPictureBox() As PictureBox
        Return ThumbPictureBox
    End Function
    Friend Function GetTitleLabel2() As Label
        Return titleLabel2
    End Function
    Friend Function GetTitleLabel4() As Label
        Return titleLabel4
    End Function
    Friend Function GetToolbarPanel() As Panel
        Return ToolbarPanel
    End Function
    Friend Function GetToolbarPanel2() As Panel
        Return toolbarPanel2
    End Function
    Friend Function GetToolbarPanel4() As Panel
        Return ToolbarPanel4
    End Function
    Friend Function GetTotalInput() As NumberInputControl.NumberInput
        Return TotalInput
    End Function
    Friend Function GetTotalLabel() As Label
        Return TotalLabel
    End Function
    Friend Function GetTotalLabel3() As Label
        Return TotalLabel3
    End Function
    Friend Function GetTotalLabel6() As Label
        Return TotalLabel6
    End Function
    Friend Function GetTypeComboBox() As ComboBox
        Return typeComboBox
    End Function
    Friend Function GetTypeComboBox2() As ComboBox
        Return TypeComboBox2
    End Function
    Friend Function GetUserLabel() As Label
        Return userLabel
    End Function
    Friend Function GetValueLabel() As Label
        Return ValueLabel
    End Function
    Friend Function GetValueLabel2() As Label
        Return ValueLabel2
    End Function
    Friend Function GetValueLabel3() As Label
        Return valueLabel3
    End Function
    Friend Function GetViewComboBox() As ComboBox
        Return viewComboBox
    End Function
    Friend Function GetViewLabel() As Label
        Return viewLabel
    End Function
    Friend Function GetViewMenuItem() As ToolStripMenuItem
        Return ViewMenuItem
    End Function
    Friend Function GetVisibleCheckBox() As CheckBox
        Return VisibleCheckBox
    End Function
    Friend Function GetWeeklyCheckBox() As CheckBox
        Return WeeklyCheckBox
    End Function
    Friend Function GetWorkerGrid() As DataGridView
        Return ItemsGrid
    End Function
    Friend Function GetYearComboBox() As ComboBox
        Return YearComboBox
    End Function
    Friend Function GetYearMonthTextBox() As TextBox
        Return YearMonthTextBox
    End Function
    Friend Function P_상점_가상계좌할당하기() As Panel
        Return SidePanel2
    End Function
    Friend Function PanelMapBox() As Panel
        Return PanelMapBoxControl
    End Function
    Friend Function picMaengjam() As PictureBox
        Return picMaengjamControl
    End Function
    Friend Function pic상점별거리설정() As PictureBox
        Return pic상점별거리설정Control
    End Function
    Friend Function pnl검색_통계많이늦게팝업() As CheckBox
        Return pnl검색_통계많이늦게팝업Control
    End Function
    Friend Function PriceGrid() As DataGridView
        Return ProductGrid
    End Function
    Friend Function ProfitGrid() As DataGridView
        Return AgencyGrid
    End Function
    Friend Function StartDateTextBox() As TextBox
        Return StartDateTextBoxControl
    End Function
    Friend Function StockGrid2() As DataGridView
        Return dgvDealer
    End Function
    Friend Function StoreGrid() As DataGridView
        Return ProductGrid
    End Function
    Friend Function SubFormPanel() As Panel
        Return DetailPanel
    End Function
    Friend Function totalLabel7() As Label
        Return TotalLabel8
    End Function
    Friend Function 라벨_용량초과() As Label
        Return 라벨_용량초과Control
    End Function
    Friend Function 업체명() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function 콤보_대리점명() As DataGridView
        Return dbg_대리점_읽어두기_2025
    End Function
    Friend Function 프로기사목록조회DataGridView1() As DataGridView
        Return DealerGrid3
    End Function
    Friend Function 회원가입날자() As Label
        Return 회원가입날자Control
    End Function

    Friend Function GetCheckBox14() As CheckBox
        Return CheckBox14
    End Function
    Friend Function GetButtonPanel3() As Panel
        Return ButtonPanel3
    End Function

    ' The driver-location drawing that the result grid asks of this screen is done by the driver
    ' location screen, as the dealer list's own call does.
    Public Sub 기사위치그리기_202506(ByVal S_기사명 As Object, ByVal s_기사대리점 As Object)
        frm_7_기사위치확인.기사위치그리기_202506(S_기사명, s_기사대리점)
    End Sub

    ' Setters that the files call to put a control back in its field (SetXxx(box)).
    Friend Sub SetFirstMaskedTextBox(value As System.Windows.Forms.MaskedTextBox)
        FirstMaskedTextBox = value
    End Sub

    Friend Sub SetSecondMaskedTextBox(value As System.Windows.Forms.MaskedTextBox)
        SecondMaskedTextBox = value
    End Sub

    Friend Sub SetThirdMaskedTextBox(value As System.Windows.Forms.MaskedTextBox)
        ThirdMaskedTextBox = value
    End Sub

    Friend Sub SetPhoneMaskBox(value As System.Windows.Forms.MaskedTextBox)
        PhoneMaskBox = value
    End Sub

    ' Values that the files use and that no file declares.
    Public PreviousDriverId As String = ""
    Public PreviousDriverAddress As String = ""
    Public PreviousDriverPhone As String = ""
    Public PreviousDriverMobile As String = ""
    Public PreviousLicenseType As Integer = 0
    Public PreviousLicenseRegion As Integer = 0
    Private _surchargeAmount As Long = 0L
    Private 통계쿼리 As String = ""

    ' Run on each activation and after each load (as the store screen's active호출 is): counts the
    ' activations; the main screen's own loading runs in its load and timer steps.
    Public Sub active호출()
        _activationCount = _activationCount + 1
    End Sub

    ' The column layout of the driver statistics grid (DetailGrid, filled from GetHistoryGrid2 in
    ' 기사_통계보기_선택_20241114): 0 is the row caption ("합  계"), 11 the driver name (the code
    ' bands and widens column 11 and reads it as the driver's name), the amounts follow it, and
    ' the per-call flag and settlement columns stand among the fixed-width columns 86-91.
    Private Const c거래처_기사명 As Integer = 11
    Private Const c거래처_배송지수량 As Integer = 12
    Private Const c거래처_현금매출 As Integer = 13
    Private Const c거래처_카드매출 As Integer = 14
    Private Const c거래처_외상매출 As Integer = 15
    Private Const c거래처_계산서매출 As Integer = 16
    Private Const c거래처_배송비합계 As Integer = 17
    Private Const c거래처_VAT대상 As Integer = 18
    Private Const c거래처_총지급액 As Integer = 19
    Private Const c거래처_마감금액 As Integer = 20
    Private Const c거래처_마감남은금액 As Integer = 21
    Private Const c거래처_매출입금 As Integer = 22
    Private Const c거래처_수수료 As Integer = 23
    Private Const c거래처_상하차비 As Integer = 24
    Private Const c거래처_기타비용 As Integer = 25
    Private Const c거래처_건별수수료 As Integer = 26
    Private Const c거래처_주유 As Integer = 27
    Private Const c거래처_도로통행료 As Integer = 28
    Private Const c거래처_퀵비용 As Integer = 29
    Private Const c거래처_포장비용 As Integer = 30
    Private Const c거래처_보험료 As Integer = 31
    Private Const c기사통계_건별집계여부 As Integer = 86
    Private Const c기사통계_누적금액정산 As Integer = 87
    Private Const c기사통계_정산뒤금액 As Integer = 88
    Private Const c기사통계_마감전송금액 As Integer = 89

End Class
End Namespace
