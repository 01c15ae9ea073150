Namespace DealerManagement
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents _residentNumberRequiredLabel As System.Windows.Forms.Label
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _cardNumber1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _itemTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _businessCategoryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _representativeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _cardBusinessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _cardRegistrationResultLabel As System.Windows.Forms.Label
    Friend WithEvents _label38 As System.Windows.Forms.Label
    Friend WithEvents _label39 As System.Windows.Forms.Label
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _label5V As System.Windows.Forms.Label
    Friend WithEvents _usageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _spcGroupPanel As System.Windows.Forms.Panel
    Friend WithEvents _spcUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _spcStoreCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _spcBrandComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _spcUsageSaveButton As System.Windows.Forms.Button
    Friend WithEvents _newAddressUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _cardTypeSettingTabs As System.Windows.Forms.TabControl
    Friend WithEvents _kcpTab As System.Windows.Forms.TabPage
    Friend WithEvents _ksnetPgTab As System.Windows.Forms.TabPage
    Friend WithEvents _ksnetVanTab As System.Windows.Forms.TabPage
    Friend WithEvents _pgSaveButton As System.Windows.Forms.Button
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _ksnetPgStoreIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label16 As System.Windows.Forms.Label
    Friend WithEvents _ksnetPgSerialNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _unitLabel5 As System.Windows.Forms.Label
    Friend WithEvents _label23 As System.Windows.Forms.Label
    Friend WithEvents _ksnetPaymentInfoButton As System.Windows.Forms.Button
    Friend WithEvents _label22 As System.Windows.Forms.Label
    Friend WithEvents _paymentPriorityKsvanCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _ksnetTerminalIdLabel As System.Windows.Forms.Label
End Class
End Namespace
