Namespace DealerManagement
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents _monthlyAutoDeductionDateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _contractCallExcessAmountPanel As System.Windows.Forms.Panel
    Friend WithEvents _storeLabel48 As System.Windows.Forms.Label
    Friend WithEvents _monthlyContractDeductionExcessEndInput As NumberInputControl.NumberInput
    Friend WithEvents _monthlyContractDeductionAfterAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _monthlyContractDeductionExcessInput As NumberInputControl.NumberInput
    Friend WithEvents _storeLabel45 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel46 As System.Windows.Forms.Label
    Friend WithEvents _depositAccountCheckLabel As System.Windows.Forms.Label
    Friend WithEvents _label62 As System.Windows.Forms.Label
    Friend WithEvents _codeLabel As System.Windows.Forms.Label
    Friend WithEvents _label28 As System.Windows.Forms.Label
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel21 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel30 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel23 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel31 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel29 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel40 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel28 As System.Windows.Forms.Label
    Friend WithEvents _storeLabel27 As System.Windows.Forms.Label
    Friend WithEvents _balanceDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents _chargeBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _storeChargeButton As System.Windows.Forms.Button
    Friend WithEvents _typeFilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _monthlyAutoDeductionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _feeOptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _contractAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _storeLabel3 As System.Windows.Forms.Label
    Friend WithEvents _contractDateMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _contractSettingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _delayTimeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _storeVirtualAccountInfoTab As System.Windows.Forms.TabPage
    Friend WithEvents _label50 As System.Windows.Forms.Label
    Friend WithEvents _virtualAccountPanel As System.Windows.Forms.Panel
    Friend WithEvents _label3 As System.Windows.Forms.Label
End Class
End Namespace
