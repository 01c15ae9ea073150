Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents _driverFareChangeLimitInput As NumberInputControl.NumberInput
    Friend WithEvents _label109 As Label
    Friend WithEvents _driverPhoneCheckBox As CheckBox
    Friend WithEvents _showDeductionAmountCheckBox As CheckBox
    Friend WithEvents _driverFeeDeductionSumPanel As Panel
    Friend WithEvents _storeSumViewCheckBox As CheckBox
    Friend WithEvents _detailViewCheckBox As CheckBox
    Friend WithEvents _integratedVirtualAccountHistoryPanel As Panel
    Friend WithEvents _virtualAccountChargeButton As Button
    Friend WithEvents _virtualAccountCancelDeleteButton As Button
    Friend WithEvents _virtualAccountNumberLabel As Label
    Friend WithEvents _integratedVirtualAccountApplyPanel As Panel
    Friend WithEvents _bankNameLabel As Label
    Friend WithEvents _label114 As Label
    Friend WithEvents _integratedAccountNumberApplyButton As Button
    Friend WithEvents _label115 As Label
    Friend WithEvents _integratedBankNameLabel As Label
    Friend WithEvents _integratedAccountNumberLabel As Label
    Friend WithEvents _integratedBankSelectComboBox As ComboBox
    Friend WithEvents _driverRecnoLabel As Label
    Friend WithEvents _idUploadButton As Button
    Friend WithEvents _sendFileButton As Button
    Friend WithEvents _realNameCheckBox As CheckBox
    Friend WithEvents _transportFootBicycleCheckBox As CheckBox
    Friend WithEvents _transportFourWheelCheckBox As CheckBox
    Friend WithEvents _transportTwoWheelElectricCheckBox As CheckBox
    Friend WithEvents _industrialAccidentInsuranceCheckBox As CheckBox
    Friend WithEvents _employmentInsuranceCheckBox As CheckBox
    Friend WithEvents _helmetPhotoUploadButton As Button
    Friend WithEvents _deleteFileButton As Button
    Friend WithEvents _licenseCheckButton As Button
    Friend WithEvents _licenseCheckCheckBox As CheckBox
    Friend WithEvents _label130 As Label
    Friend WithEvents _changeHistoryTextBox As TextBox
    Friend WithEvents _employmentInsuranceDescLabel As Label
    Friend WithEvents _driverInfoSaveNowButton As Button

End Class
End Namespace
