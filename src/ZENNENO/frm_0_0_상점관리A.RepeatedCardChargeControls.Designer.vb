Namespace ZENNENO
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents headerLabel As Label
    Friend WithEvents depositFeeExemptionAmountInput As NumberInputControl.NumberInput
    Friend WithEvents integratedVirtualAccountHistoryPanel As Panel
    Friend WithEvents virtualAccountChargeButton As Button
    Friend WithEvents closeButton As Button
    Friend WithEvents virtualAccountNumberCaptionLabel As Label
    Friend WithEvents integratedVirtualAccountApplyPanel As Panel
    Friend WithEvents integratedVirtualAccountBankComboBox As ComboBox
    Friend WithEvents virtualAccountNumberApplyButton As Button
    Friend WithEvents label42 As Label
    Friend WithEvents integratedVirtualAccountBankNameLabel As Label
    Friend WithEvents integratedVirtualAccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents cardChargeRegistrationTab As TabPage
    Friend WithEvents cardChargeRegistrationPanel As System.Windows.Forms.Panel
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents cardChargeRegisterButton As System.Windows.Forms.Button
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents expiryMonthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents expiryYearTextBox As System.Windows.Forms.TextBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents cardNumber2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents cardNumber3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents cardNumber4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents cardRegistrationUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents corporateNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents residentNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents corporateLineLabel As System.Windows.Forms.Label
    Friend WithEvents residentNumber2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumber1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents label1V As System.Windows.Forms.Label
    Friend WithEvents residentNumberRequiredLabel As System.Windows.Forms.Label
End Class
End Namespace
