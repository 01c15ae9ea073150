Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents businessLabel As System.Windows.Forms.Label
    Friend WithEvents catPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents businessNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents registeredBusinessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents additionalInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents depositAccountHolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents deliveryTimeSettingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents naviFeePlanUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents expenseEvidenceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents depositAccountUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents minute1Label As System.Windows.Forms.Label
    Friend WithEvents orderEndMinuteNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents dailyMonthlyCallLimitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents orderStartMinuteNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents storeLabel44 As System.Windows.Forms.Label
    Friend WithEvents time2Label As System.Windows.Forms.Label
    Friend WithEvents monthlyContractPanel As System.Windows.Forms.Panel
    Friend WithEvents monthlyCallDeadlineComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents monthlyCallSettingInput As NumberInputControl.NumberInput
    Friend WithEvents storeLabel38 As System.Windows.Forms.Label
    Friend WithEvents storeLabel37 As System.Windows.Forms.Label
    Friend WithEvents storeLabel36 As System.Windows.Forms.Label
    Friend WithEvents orderStartHourNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents creditBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents time1Label As System.Windows.Forms.Label
    Friend WithEvents dailyContractPanel As System.Windows.Forms.Panel
    Friend WithEvents dailyCallSettingInput As NumberInputControl.NumberInput
    Friend WithEvents storeLabel39 As System.Windows.Forms.Label
    Friend WithEvents orderEndHourNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents monthlyAutoDeductionPanel As System.Windows.Forms.Panel
    Friend WithEvents monthlyAutoDeductionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents storeLabel41 As System.Windows.Forms.Label
    Friend WithEvents storeLabel42 As System.Windows.Forms.Label
    Friend WithEvents contactLabel As System.Windows.Forms.Label
    Friend WithEvents monthlyAutoDeductionDateComboBox As System.Windows.Forms.ComboBox

End Class
End Namespace
