' The main screen's event handlers that no Handles clause or AddHandler joined to a control:
' each is added here to the control and event that its name and body show it serves
' (the box whose Checked or Text it reads, the grid whose rows it reads, the panel it drags,
' the toolbar button named for the screen it opens). InitializeComponent calls WireHandlers
' once the controls exist. Handlers whose control can't be told stay unwired.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Private Sub WireHandlers()
        AddHandler Me.activeCheckBox3.Click, AddressOf OnOwnCallToggleClicked
        AddHandler Me.enableCheckBox.Click, AddressOf OnBalloonToggleClicked
        AddHandler Me.CheckBox1.Click, AddressOf OnPastCallsFirstToggled
        AddHandler Me.defaultCheckBox.Click, AddressOf OnRemainingTimeSortToggled
        AddHandler Me.ActiveCheckBox6.Click, AddressOf ToggleRejectAssignment
        AddHandler Me.ApprovedCheckBox.Click, AddressOf ToggleForcedPickup
        AddHandler Me.CheckBoxSix.Click, AddressOf ToggleMessageSending
        AddHandler Me.rdo_wifi자동로그인사용.Click, AddressOf ToggleWifiOption
        AddHandler Me.checkBoxActive.CheckedChanged, AddressOf OnPickupForceCheckedChanged
        AddHandler Me.CheckBox2.CheckedChanged, AddressOf OnStoreChargeCheckChanged
        AddHandler Me.ExportCheck.CheckedChanged, AddressOf OnMessageCheckChanged
        AddHandler Me.ActiveCheckBox.Click, AddressOf OnAdminPasswordClick
        AddHandler Me.ActiveCheckBox8.CheckedChanged, AddressOf OnConfirmCheckChanged
        AddHandler Me.AutoSaveCheckBox2.Click, AddressOf HandleDistanceToggle
        AddHandler Me.CheckBox42.Click, AddressOf ToggleBranchDriverView
        AddHandler Me.ClosedCheckBox.CheckedChanged, AddressOf ToggleDistanceInputVisibility
        AddHandler Me.ClosedCheckBox.Click, AddressOf OnDistanceCheckChanged
        AddHandler Me.AutoCheckBox3.Click, AddressOf OnDispatchRejectToggleClick
        AddHandler Me.CheckBox5.CheckedChanged, AddressOf OnCallCatchCheckedChanged
        AddHandler Me.CheckBox5.Click, AddressOf ConfirmSaveCallCatch
        AddHandler Me.ActiveCheck.CheckedChanged, AddressOf ConfirmToggleOff
        AddHandler Me.CheckBoxFifteen.Click, AddressOf ToggleAllArticleCalls
        AddHandler Me.CheckBox4.Click, AddressOf OnPrepaidAutoChargeClick
        AddHandler Me.CheckBoxTwelve.CheckedChanged, AddressOf HandleWifiCheckChanged
        AddHandler Me.CheckBoxEleven.CheckedChanged, AddressOf HandleDistanceCheckChanged
        AddHandler Me.CheckBoxTen.CheckedChanged, AddressOf HandleOneTouchCheckedChanged
        AddHandler Me.CheckBoxTen.Click, AddressOf HandleOneTouchCallChanged
        AddHandler Me.CheckBoxEight.Click, AddressOf Ck_원터치콜잡기_Click
        AddHandler Me.CheckBoxSeven.Click, AddressOf HandleRemainingTimeOrderClick
        AddHandler Me.InactiveCheckBox.Click, AddressOf HandlePastOrderClick
        AddHandler Me.CheckBoxFive.Click, AddressOf OnDestinationDistanceToggle
        AddHandler Me.CheckBoxFour.Click, AddressOf OnCompanyCallToggle
        AddHandler Me.CheckBoxThree.Click, AddressOf OnCallDeductSummaryToggle
        AddHandler Me.CheckBoxTwo.CheckedChanged, AddressOf OnCallModeCheckedChanged
        AddHandler Me.CheckBoxOne.CheckedChanged, AddressOf OnDetailAddressCheckedChanged
        AddHandler Me.CheckBox22.MouseClick, AddressOf OnToggleDetailsMouseClick
        AddHandler Me.comboBoxRegion.SelectedIndexChanged, AddressOf comboBoxRegion_SelectedIndexChanged
        AddHandler Me.ComboBox7.SelectedIndexChanged, AddressOf OnDealerTextToggle
        AddHandler Me.ComboBox5.SelectedIndexChanged, AddressOf OnBranchTextToggle
        AddHandler Me.ComboBox6.SelectedIndexChanged, AddressOf UpdateSaveButtonState
        AddHandler Me.viewComboBox.SelectedIndexChanged, AddressOf UpdateFirstStatusOnChange
        AddHandler Me.TypeComboBox2.SelectedIndexChanged, AddressOf UpdateSecondStatusOnChange
        AddHandler Me.ComboBox14.SelectedIndexChanged, AddressOf OnDealerSelectionChanged
        AddHandler Me.AmountInput5.KeyUp, AddressOf OnKeyUpClampValue
        AddHandler Me.searchHintBox.MouseDown, AddressOf Tx_검색항목_MouseDown
        AddHandler Me.searchHintBox.MouseUp, AddressOf Tx_검색항목_MouseUp
        AddHandler Me.FilterTextBox.KeyDown, AddressOf OnDriverSearchKeyDown
        AddHandler Me.NameTextBox5.KeyDown, AddressOf OnDriverFilterKeyDown
        AddHandler Me.nameTextBox.KeyDown, AddressOf OnStoreFilterKeyDown
        AddHandler Me.CodeTextBox2.KeyUp, AddressOf 상점전화번호_KeyUp
        AddHandler Me.BusinessNameTextBox.KeyDown, AddressOf OnAgencySearchKeyDown
        AddHandler Me.MemberIdTextBox.KeyDown, AddressOf OnAgencyNameKeyDown
        AddHandler Me.MemberPhoneTextBox.KeyDown, AddressOf OnAgencyCodeKeyDown
        AddHandler Me.PhoneTextBox.KeyDown, AddressOf OnAgencyCodeSearchKeyDown
        AddHandler Me.nameHintBox.KeyDown, AddressOf OnShopSearchKeyDown
        AddHandler Me.nameHintBox.KeyUp, AddressOf OnShopSearchTextKeyUp
        AddHandler Me.CodeMaskBox.Click, AddressOf OnApplyMaskClick
        AddHandler Me.PhoneMaskBox.MouseDown, AddressOf HandleMaskedBoxMouseDown
        AddHandler Me.PhoneTextBox.DoubleClick, AddressOf txt_종료2_DoubleClick
        AddHandler Me.FaxTextBox.DoubleClick, AddressOf OnAmountBoxConfirmed
        AddHandler Me.accountGrid.ColumnDisplayIndexChanged, AddressOf OnAccountGridColumnDisplayIndexChanged
        AddHandler Me.dealerGrid.CellMouseClick, AddressOf HandleCellMouseClick
        AddHandler Me.DealerGrid3.CellFormatting, AddressOf OnCellFormattingColorRows
        AddHandler Me.DealerGrid3.CellDoubleClick, AddressOf HandleDispatchCellClick
        AddHandler Me.gridResults.CellMouseClick, AddressOf OnGridCellClickSelect
        AddHandler Me.gridResults.KeyDown, AddressOf OnDriverGridKeyDown
        AddHandler Me.SummaryGrid3.CellClick, AddressOf OnVoucherCellClick
        AddHandler Me.ItemsGrid.CellEnter, AddressOf OnDriverCellEnter
        AddHandler Me.ItemGrid.CellEnter, AddressOf OnShopCellEnter
        AddHandler Me.ClockTimer.Tick, AddressOf OnTimerTick3
        AddHandler Me.refreshTimer4.Tick, AddressOf OnGridRecalcTick
        AddHandler Me.barcodePicture.Click, AddressOf OnOpenGroupSettingsClick
        AddHandler Me.barcodePicture.MouseLeave, AddressOf OnButtonMouseLeave
        AddHandler Me.barcodePicture.MouseMove, AddressOf OnButtonMouseMove
        AddHandler Me.sixthPicture.MouseDown, AddressOf OnButtonMouseDown
        AddHandler Me.sixthPicture.MouseHover, AddressOf OnButtonHover
        AddHandler Me.sixthPicture.MouseLeave, AddressOf OnButtonMouseLeave2
        AddHandler Me.DragPanel.MouseDown, AddressOf OnLeftSplitterMouseDown
        AddHandler Me.DragPanel.MouseMove, AddressOf OnLeftSplitterMouseMove
        AddHandler Me.DragPanel.MouseUp, AddressOf OnLeftSplitterMouseUp
        AddHandler Me.HandlePanel.MouseDown, AddressOf OnRightSplitterMouseDown
        AddHandler Me.HandlePanel.MouseMove, AddressOf OnRightSplitterMouseMove
        AddHandler Me.HandlePanel.MouseUp, AddressOf OnRightSplitterMouseUp
        AddHandler Me.Btn_도착시간설정_2025.Click, AddressOf OnArrivalTimeChangeClick
        AddHandler Me.Btn_배달지역설정_2025.Click, AddressOf OpenDeliveryAreaSettings
        AddHandler Me.Btn_상점_광고배너설정_2025.Click, AddressOf OpenBannerAdSettings
        AddHandler Me.Btn_기사관리_2025.Click, AddressOf OnManageDriversClick
        AddHandler Me.Btn_상점충전.Click, AddressOf OnChargeButtonClick
        AddHandler Me.ApplyButton.Click, AddressOf OnEditDriverName
        AddHandler Me.saveFeeLimitButton.Click, AddressOf ConfirmSaveFeeLimit
        AddHandler Me.exportMenuItem2.Click, AddressOf btnMemoExcel_Click
        AddHandler Me.GetCloseButton7.Click, AddressOf OnHideFormClick
        AddHandler Me.btn_좌표열기.Click, AddressOf OnOpenFormAndHidePanel
        AddHandler Me.SubmitButton.Click, AddressOf OnSaveGroupUsageClick
        AddHandler Me.CancelButton11.Click, AddressOf OnHidePanelClick
        AddHandler Me.saveButton5.Click, AddressOf OnRefreshClick2
        AddHandler Me.cancelButton5.Click, AddressOf OnHideVoucherPanel
        AddHandler Me.CancelButton12.Click, AddressOf OnStatsPanelReset
        AddHandler Me.HighlightCheckBox.MouseClick, AddressOf OnFilterCheckClick
    End Sub

    ' the user-management button opens the user permission settings.
    Private Sub OnUserPermissionSettingsClick(sender As Object, e As EventArgs) Handles Btn_사용자관리.Click
        My.Forms.frm_0_설정_사용권한설정.ShowDialog()
    End Sub

    ' the VAT batch-setting button opens the stores' VAT batch settings.
    Private Sub OnVatBatchSettingsClick(sender As Object, e As EventArgs) Handles Btn_부가세_일괄설정.Click
        My.Forms.Frm_0_설정_3_부가세일괄설정.ShowDialog()
    End Sub

    ' the penalty button opens the drivers' penalty settings.
    Private Sub OnPenaltySettingsClick(sender As Object, e As EventArgs) Handles Btn_페널티설정.Click
        My.Forms.FRM_00_설정_기사_배달원패널티설정.ShowDialog()
    End Sub

    ' the driver call-refusal button opens the refusals the agency registers.
    Private Sub OnDriverCallRefusalSettingsClick(sender As Object, e As EventArgs) Handles Btn_기사콜거부설정.Click
        My.Forms.frm_0_설정_E_기사거부_대리점에서_등록.ShowDialog()
    End Sub

    ' the distance-fare button opens the stores' distance fare settings.
    Private Sub OnDistanceFareSettingsClick(sender As Object, e As EventArgs) Handles Btn_거리요금설정_2025.Click
        My.Forms.frm_5_상점_거리요금제설정2020.ShowDialog()
    End Sub

    ' the store-management button opens store management, as the receipt menu's store case does.
    Private Sub OnStoreManagementClick(sender As Object, e As EventArgs) Handles Btn_상점관리2025.Click
        _dispatchActive = False
        frm_0_0_상점관리A.ShowDialog()
    End Sub

End Class
End Namespace
