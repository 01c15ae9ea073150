Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents firstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents residentNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents thirdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents confirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents mainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents secondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents thirdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents outerPanel As System.Windows.Forms.Panel
    Friend WithEvents firstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents firstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents virtualAccountHistoryButton As System.Windows.Forms.Button
    Friend WithEvents showPanelCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents fourthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents fifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents fifthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents secondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents sixthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents fourthPanel As System.Windows.Forms.Panel
    Friend WithEvents titleLabel6 As System.Windows.Forms.Label
End Class
End Namespace
