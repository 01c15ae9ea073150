Namespace DealerManagement
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents _ksnetPgPriorityPaymentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _ksnetPgTerminalIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label24 As System.Windows.Forms.Label
    Friend WithEvents _dailyAutoDeductionPanel As System.Windows.Forms.Panel
    Friend WithEvents _dailyAutoDeductionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _label26 As System.Windows.Forms.Label
    Friend WithEvents _label25 As System.Windows.Forms.Label
    Friend WithEvents _dailyAutoDeductionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label27 As System.Windows.Forms.Label
    Friend WithEvents _autoDailyDeductionStartDateMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _storeWithholdingPercentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _businessNumber3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _businessNumber2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _businessNumber1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _emailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label37 As System.Windows.Forms.Label
    Friend WithEvents _businessRegistrationNumberLabel As System.Windows.Forms.Label
    Friend WithEvents _storeGroupComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label31 As System.Windows.Forms.Label
    Friend WithEvents _monthlyAutoDeductionVatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _monthlyAutoDeductionVatAccrualComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _comboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents _label32 As System.Windows.Forms.Label
    Friend WithEvents _perCallDeductionVatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _openSettingsDialogButton As System.Windows.Forms.Button
    Friend WithEvents _kiccPaymentInfoButton As System.Windows.Forms.Button
    Friend WithEvents _kiccCatPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _kiccApplicationLabel As System.Windows.Forms.Label
    Friend WithEvents _kiccCatIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label46 As System.Windows.Forms.Label
    Friend WithEvents _label47 As System.Windows.Forms.Label
    Friend WithEvents _kcpPriorityCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
