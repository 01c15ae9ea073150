Namespace DealerManagement
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents driverAssignLabel As System.Windows.Forms.Label
    Friend WithEvents prepaymentAmountLabel As System.Windows.Forms.Label
    Friend WithEvents customerPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents timeChangeLabel As System.Windows.Forms.Label
    Friend WithEvents destinationChangeLabel As System.Windows.Forms.Label
    Friend WithEvents destinationChangeAllowedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents timeChangeAllowedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents arrivalTimeLabel As System.Windows.Forms.Label
    Friend WithEvents storeDelayTimeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents label54 As System.Windows.Forms.Label
    Friend WithEvents storeDailyDeductionPanel As System.Windows.Forms.Panel
    Friend WithEvents label55 As System.Windows.Forms.Label
    Friend WithEvents storeAutoDailyDeductionStartMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents storeDailyDeductionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents label56 As System.Windows.Forms.Label
    Friend WithEvents dailyDeductionLabel As System.Windows.Forms.Label
    Friend WithEvents storeDailyDeductionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents storeMonthlyDeductionPanel As System.Windows.Forms.Panel
    Friend WithEvents storeMonthlyDeductionVatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents storeMonthlyDeductionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents label57 As System.Windows.Forms.Label
    Friend WithEvents label61 As System.Windows.Forms.Label
    Friend WithEvents label63 As System.Windows.Forms.Label
    Friend WithEvents storeMonthlyDeductionDateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents monthlyDeductionLabel As System.Windows.Forms.Label
    Friend WithEvents storeMonthlyDeductionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents storePanel1 As System.Windows.Forms.Panel
    Friend WithEvents storePerCallDeductionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents label64 As System.Windows.Forms.Label
    Friend WithEvents storePerCallDeductionVatCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents storeFeeOptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents feeOptionLabel As System.Windows.Forms.Label
    Friend WithEvents callOptionLabel As System.Windows.Forms.Label
    Friend WithEvents feeMethodLabel As System.Windows.Forms.Label
End Class
End Namespace
