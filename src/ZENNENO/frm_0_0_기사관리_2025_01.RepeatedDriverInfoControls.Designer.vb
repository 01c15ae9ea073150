Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents _toggleComboBox As ComboBox
    Friend WithEvents _infoPanel1 As Panel
    Friend WithEvents _agencySettingPanel As Panel
    Friend WithEvents _showOldestCallsCheckBox As CheckBox
    Friend WithEvents _infoPanel2 As Panel
    Friend WithEvents _infoPanel3 As Panel
    Friend WithEvents _showAllDriverCallsCheckBox As CheckBox
    Friend WithEvents _autoChargePanel As Panel
    Friend WithEvents _oneTouchCallCheckBox As CheckBox
    Friend WithEvents _oneTouchPanel As Panel
    Friend WithEvents _forcePickupCheckBox As CheckBox
    Friend WithEvents _callGrabDelayPanel As Panel
    Friend WithEvents _callGrabDelayTypeComboBox As ComboBox
    Friend WithEvents _callDelayLogButton As Button
    Friend WithEvents _callGrabDelayCheckBox As CheckBox
    Friend WithEvents _secondsLabel As Label
    Friend WithEvents _allDriverCallGrabDelayInput As NumberInputControl.NumberInput
    Friend WithEvents _driverNameTextBox As TextBox
    Friend WithEvents _registrationNumberTextBox As TextBox
    Friend WithEvents _driverIdTextBox As TextBox
    Friend WithEvents _passwordTextBox As TextBox
    Friend WithEvents _affiliationCodeTextBox As TextBox
    Friend WithEvents _mobilePhoneTextBox As TextBox
    Friend WithEvents _memoTextBox As TextBox
    Friend WithEvents _birthDateMaskedBox As MaskedTextBox
    Friend WithEvents _registrationDateMaskedBox As MaskedTextBox
    Friend WithEvents _agencyButton As Button
    Friend WithEvents _defaultAgencyNameComboBox As ComboBox
    Friend WithEvents _infoLabel4 As Label
    Friend WithEvents _infoLabel3 As Label
    Friend WithEvents _infoLabel10 As Label
    Friend WithEvents _infoLabel2 As Label
    Friend WithEvents _phoneNumberMaskCheckBox As CheckBox
    Friend WithEvents _infoLabel5 As Label
    Friend WithEvents _infoLabel8 As Label
    Friend WithEvents _infoLabel6 As Label
    Friend WithEvents _infoLabel9 As Label
End Class
End Namespace
