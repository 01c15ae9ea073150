Namespace DealerManagement
Partial Class Frm_0_설정_대리점_상점관리_일괄설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents _driverStoreAutoChargeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _navFeeEnabledCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _checkBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents _requirePaymentAmountCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _requirePrepaidAmountCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _requireCustomerPhoneCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _driverPaymentLabel As System.Windows.Forms.Label
    Friend WithEvents _navFeeLabel As System.Windows.Forms.Label
    Friend WithEvents _expenseReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents _timeChangeLabel As System.Windows.Forms.Label
    Friend WithEvents _destinationChangeLabel2 As System.Windows.Forms.Label
    Friend WithEvents _destChangeAllowedCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _timeChangeAllowedCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _applyBatchButton As System.Windows.Forms.Button
    Friend WithEvents _cancelChangeButton As System.Windows.Forms.Button
    Friend WithEvents _customerPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents _prepaidAmountLabel As System.Windows.Forms.Label
    Friend WithEvents _driverAssignLabel As System.Windows.Forms.Label
    Friend WithEvents _callPaymentLabel As System.Windows.Forms.Label
    Friend WithEvents _mapSettingLabel As System.Windows.Forms.Label
    Friend WithEvents _driverDestChangeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _driverWithholdingCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _withholdingAccrualCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _nonMemberPerCallSettingsButton As System.Windows.Forms.Button
    Friend WithEvents _driverUsageLabel As System.Windows.Forms.Label
    Friend WithEvents _driverUsageCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _driverNonManagedPerCallBox As System.Windows.Forms.TextBox
    Friend WithEvents _driverQuickDeductBox As System.Windows.Forms.TextBox
    Friend WithEvents _comboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents _driverPenaltyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _callDisplayDelayLabel As System.Windows.Forms.Label
    Friend WithEvents _driverLabel13 As System.Windows.Forms.Label
    Friend WithEvents _driverCallCountCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _driverSecondDelayNumber As NumberInputControl.NumberInput
End Class
End Namespace
