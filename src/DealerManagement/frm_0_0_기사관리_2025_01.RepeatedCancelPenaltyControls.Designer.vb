Namespace DealerManagement
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents _appDestinationDistanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _cancelCallPanel As System.Windows.Forms.Panel
    Friend WithEvents _label36 As System.Windows.Forms.Label
    Friend WithEvents _cancelPenaltyDelaySecondsInput As NumberInputControl.NumberInput
    Friend WithEvents _label44 As System.Windows.Forms.Label
    Friend WithEvents _panel12 As System.Windows.Forms.Panel
    Friend WithEvents _cancelPenaltyStartCountInput As NumberInputControl.NumberInput
    Friend WithEvents _cancelPenaltyDelayMethodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _label62 As System.Windows.Forms.Label
    Friend WithEvents _label60 As System.Windows.Forms.Label
    Friend WithEvents _panel13 As System.Windows.Forms.Panel
    Friend WithEvents _showByRemainingTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _virtualAccountSettingTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _agencyPointRetainPanel As System.Windows.Forms.Panel
    Friend WithEvents _agencyPointRetainSaveButton As System.Windows.Forms.Button
    Friend WithEvents _label66 As System.Windows.Forms.Label
    Friend WithEvents _agencyPointRetainInput As NumberInputControl.NumberInput
    Friend WithEvents _label67 As System.Windows.Forms.Label
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _driverWithholdingUsedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _topLabel As System.Windows.Forms.Label
    Friend WithEvents _button22 As System.Windows.Forms.Button
    Friend WithEvents _integratedAccountChangeSaveButton As System.Windows.Forms.Button
    Friend WithEvents _destinationChangeAllowedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _assignCancelPenaltyStartCountInput As NumberInputControl.NumberInput
    Friend WithEvents _label53 As System.Windows.Forms.Label
    Friend WithEvents _panel11 As System.Windows.Forms.Panel
    Friend WithEvents _label68 As System.Windows.Forms.Label
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label61 As System.Windows.Forms.Label
    Friend WithEvents _safetyLastCheckMaskedBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _helmetOwnedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _label69 As System.Windows.Forms.Label
    Friend WithEvents _label70 As System.Windows.Forms.Label
    Friend WithEvents _driverCautionConfirmButton As System.Windows.Forms.Button
    Friend WithEvents _statisticsDisplaySettingTabPage As System.Windows.Forms.TabPage
End Class
End Namespace
