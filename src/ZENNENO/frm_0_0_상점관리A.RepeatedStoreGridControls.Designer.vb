Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents _agencyMenuTabs As TabControl
    Friend WithEvents _agencyTitleLabel As TLabel
    Friend WithEvents _storeManagementTab As TabPage
    Friend WithEvents _instantCallComboBox As ComboBox
    Friend WithEvents _storeWon1Label As Label
    Friend WithEvents _storeSaveButton As Button
    Friend WithEvents _storeLabel32 As Label
    Friend WithEvents _storeOpeningTextBox As TextBox
    Friend WithEvents _storeLabel20 As Label
    Friend WithEvents _defaultAgencyComboBox As ComboBox
    Friend WithEvents _storeLabel22 As Label
    Friend WithEvents _closingTextBox As TextBox
    Friend WithEvents _instantCallSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents _storeButton14 As Button
    Friend WithEvents _contractCallLabel As Label
    Friend WithEvents _storeDataGrid As DataGridView
    Friend WithEvents _storeSelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents _remainingCallInput As NumberInputControl.NumberInput
    Friend WithEvents _storeLabel34 As Label
    Friend WithEvents _addressNumberTextBox As TextBox
    Friend WithEvents _contractCallInput As NumberInputControl.NumberInput
    Friend WithEvents _storeLabel2 As Label
    Friend WithEvents _storeLabel4 As Label
    Friend WithEvents _storeLabel13 As Label
    Friend WithEvents _latitudeTextBox As TextBox
    Friend WithEvents _ksnetApprovalPendingPanel As Panel
    Friend WithEvents _activeCheckBox As CheckBox
    Friend WithEvents _ksnetDocumentCheckingPanel As Panel
    Friend WithEvents _storeButton9 As Button
    Friend WithEvents _storeCheckBox1 As CheckBox
    Friend WithEvents _versionNumericUpDown As NumericUpDown
    Friend WithEvents _selectAllStoresButton As Button
    Friend WithEvents _agencyComboBox As ComboBox
    Friend WithEvents _longitudeTextBox As TextBox
    Friend WithEvents _storeLabel1 As Label
End Class
End Namespace
