Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
	Inherits System.Windows.Forms.Form

    Friend WithEvents titleLabel5 As System.Windows.Forms.Label
    Friend WithEvents subtitleLabel As System.Windows.Forms.Label
    Friend WithEvents dealerNameLabel As System.Windows.Forms.Label
    Friend WithEvents dealerCodeLabel As System.Windows.Forms.Label
    Friend WithEvents searchTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents regionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents regionLabel As System.Windows.Forms.Label
    Friend WithEvents statusComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents monthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents typeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents typeLabel As System.Windows.Forms.Label
    Friend WithEvents exportButton As System.Windows.Forms.Button
    Friend WithEvents errorLabel2 As System.Windows.Forms.Label
    Friend WithEvents remarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents remarksHint As TextBoxHint
    Friend WithEvents remarksLabel As System.Windows.Forms.Label
    Friend WithEvents phoneLabel As System.Windows.Forms.Label
    Friend WithEvents emailLabel As System.Windows.Forms.Label
    Friend WithEvents viewComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents viewLabel As System.Windows.Forms.Label
    Friend WithEvents noticeLabel2 As System.Windows.Forms.Label
    Friend WithEvents showHiddenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents autoRefreshCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents selectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
End Class
End Namespace
