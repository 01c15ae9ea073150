Namespace DealerManagement
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents virtualAccountBasicPanel As Panel
    Friend WithEvents withdrawHolderTextBox As TextBox
    Friend WithEvents withdrawAccountNumberTextBox As TextBox
    Friend WithEvents depositAccountUsedCheckBox As CheckBox
    Friend WithEvents withdrawBankComboBox As ComboBox
    Friend WithEvents accountExistsCheckBox As CheckBox
    Friend WithEvents withdrawAccountCheckPanel As Panel
    Friend WithEvents depositCheckButton As Button
    Friend WithEvents showAgencyBalanceCheckBox As CheckBox
    Friend WithEvents showOwnCallsCheckBox As CheckBox
    Friend WithEvents extraChargeOptionRichTextBox As RichTextBox
    Friend WithEvents extraChargeOptionButton As Button
    Friend WithEvents bankBalanceKeepInput As NumberInputControl.NumberInput
    Friend WithEvents withholdingAgencyAccrualCheckBox As CheckBox
    Friend WithEvents infoPanel9 As Panel
    Friend WithEvents assignmentCancelRequestCheckBox As CheckBox
    Friend WithEvents assignmentCancelAllowSecondButton As Button
    Friend WithEvents assignmentCancelAllowInput As NumberInputControl.NumberInput
    Friend WithEvents preAssignTimePanel As Panel
    Friend WithEvents oneClickPreAssignTimeButton As Button
    Friend WithEvents oneClickPreAssignTimeInput As NumberInputControl.NumberInput
    Friend WithEvents agencyAppPhoneTextBox As TextBox
    Friend WithEvents assignPenaltySaveButton As Button
    Friend WithEvents cancelPenaltyStartSecondsInput As NumberInputControl.NumberInput
    Friend WithEvents cancelPenaltyAmountInput As NumberInputControl.NumberInput
    Friend WithEvents appDestinationDistancePanel As Panel
    Friend WithEvents appDestinationDistanceCheckBox As CheckBox
End Class
End Namespace
