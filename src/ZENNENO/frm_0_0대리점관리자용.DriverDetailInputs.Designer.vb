Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents ComboBox13 As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label152 As Label
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents MaskedTextBox12 As MaskedTextBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label172 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label21 As Label
End Class
End Namespace
