Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents dayOffTextBox As System.Windows.Forms.TextBox
    Friend WithEvents deliveryExperienceLabel As System.Windows.Forms.Label
    Friend WithEvents deliveryExperienceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents memoLabel As System.Windows.Forms.Label
    Friend WithEvents deliveryAreaLabel As System.Windows.Forms.Label
    Friend WithEvents memo1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents deliverableAreaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents textBox05 As System.Windows.Forms.TextBox
    Friend WithEvents personalInfoLabel As System.Windows.Forms.Label
    Friend WithEvents appAccessAllowedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents realNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberBackTextBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberFrontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents privacyConsentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents privacyConsentLabel As System.Windows.Forms.Label
    Friend WithEvents privacyConsentGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents driverChargePermissionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents storeChargePermissionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents panel10 As System.Windows.Forms.Panel
    Friend WithEvents settingsTabControl As System.Windows.Forms.TabControl
    Friend WithEvents basicInfoTabPage As System.Windows.Forms.TabPage
    Friend WithEvents withdrawalAccountTabPage As System.Windows.Forms.TabPage
    Friend WithEvents safetyLawTabPage As System.Windows.Forms.TabPage
    Friend WithEvents virtualAccountPanel As System.Windows.Forms.Panel
    Friend WithEvents label102 As System.Windows.Forms.Label
    Friend WithEvents virtualAccountWithdrawDayComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents label49 As System.Windows.Forms.Label
    Friend WithEvents label55 As System.Windows.Forms.Label
    Friend WithEvents label52 As System.Windows.Forms.Label
    Friend WithEvents label51 As System.Windows.Forms.Label
    Friend WithEvents label57 As System.Windows.Forms.Label
    Friend WithEvents integratedWithdrawButton As System.Windows.Forms.Button
    Friend WithEvents label46 As System.Windows.Forms.Label
    Friend WithEvents label47 As System.Windows.Forms.Label
End Class
End Namespace
