Namespace DealerManagement
Partial Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    Friend WithEvents bundleCallUsagePanel As System.Windows.Forms.Panel
    Friend WithEvents panel7 As System.Windows.Forms.Panel
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents bundleCallUsageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents bundleCallDiscountInput As NumberInputControl.NumberInput
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents storeManagementTabs As System.Windows.Forms.TabControl
    Friend WithEvents storeBasicInfoTab As System.Windows.Forms.TabPage
    Friend WithEvents storeLabel47 As System.Windows.Forms.Label
    Friend WithEvents storeLabel19 As System.Windows.Forms.Label
    Friend WithEvents storePanel3 As System.Windows.Forms.Panel
    Friend WithEvents mobilePhoneInput As InputTel
    Friend WithEvents phoneNumberInput As InputTel
    Friend WithEvents agencySetupPanel As System.Windows.Forms.Panel
    Friend WithEvents vatAccrualComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents extraChargeOptionRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents extraChargeOptionButton As System.Windows.Forms.Button
    Friend WithEvents label59 As System.Windows.Forms.Label
    Friend WithEvents spcCodeOldTextBox As System.Windows.Forms.TextBox
    Friend WithEvents label58 As System.Windows.Forms.Label
    Friend WithEvents vatInput As NumberInputControl.NumberInput
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label60 As System.Windows.Forms.Label
    Friend WithEvents businessNameChangeButton As System.Windows.Forms.Button
    Friend WithEvents managementTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents companyTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents businessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents businessTypeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents storeLabel25 As System.Windows.Forms.Label
    Friend WithEvents addressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents passwordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents codeLabel As System.Windows.Forms.Label
    Friend WithEvents storeLabel18 As System.Windows.Forms.Label
    Friend WithEvents idTextBox As System.Windows.Forms.TextBox
    Friend WithEvents mapLocationButton As System.Windows.Forms.Button
    Friend WithEvents customerNameLabel As System.Windows.Forms.Label
End Class
End Namespace
