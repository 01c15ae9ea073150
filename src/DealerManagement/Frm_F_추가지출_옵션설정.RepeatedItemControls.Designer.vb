Namespace DealerManagement
Partial Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents _userLabel As Label
    Friend WithEvents _registeredItemsGrid As DataGridView
    Friend WithEvents _expenseItemPanel As Panel
    Friend WithEvents _deleteRegistrationButton As Button
    Friend WithEvents _saveChangesButton As Button
    Friend WithEvents _newRegistrationButton As Button
    Friend WithEvents _rosterGrid As DataGridView
    Friend WithEvents _closeButton As Button
    Friend WithEvents _contentPanel As Panel
    Friend WithEvents _agencyRadio As RadioButton
    Friend WithEvents _driverRadio As RadioButton
    Friend WithEvents _storeRadio As RadioButton
    Friend WithEvents _labelEight As Label
    Friend WithEvents _withdrawalItemCombo As ComboBox
    Friend WithEvents _agencySelectCombo As ComboBox
    Friend WithEvents _defaultAgencyCombo As ComboBox
    Friend WithEvents _storeBranchButton As Button
    Friend WithEvents _agencyAssignPanel As Panel
    Friend WithEvents _labelTen As Label
    Friend WithEvents _extraPercentLabel As Label
    Friend WithEvents _extraPercentPanel As Panel
    Friend WithEvents _labelTwelve As Label
    Friend WithEvents _withdrawalPercentBox As TextBox
    Friend WithEvents _extraLabel As Label
    Friend WithEvents _depositAgencyCombo As ComboBox
    Friend WithEvents _depositAgencySelectLabel As Label
    Friend WithEvents _calculateButton As Button
    Friend WithEvents _dayCountInput As NumberInputControl.NumberInput
    Friend WithEvents _storeMonthlyDeductPanel As Panel
    Friend WithEvents _storeLabelA As Label
    Friend WithEvents _storeLabelB As Label
    Friend WithEvents _storeDeductDateCombo As ComboBox
End Class
End Namespace
