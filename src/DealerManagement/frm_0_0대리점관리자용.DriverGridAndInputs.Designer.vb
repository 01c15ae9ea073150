Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents checkBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents panelContent As System.Windows.Forms.Panel
    Friend WithEvents comboBoxAgency As System.Windows.Forms.ComboBox
    Friend WithEvents buttonSearch As System.Windows.Forms.Button
    Friend WithEvents checkBoxAll As System.Windows.Forms.CheckBox
    Friend WithEvents labelTitle As System.Windows.Forms.Label
    Friend WithEvents numberInputAmount As NumberInputControl.NumberInput
    Friend WithEvents textBoxName As System.Windows.Forms.TextBox
    Friend WithEvents textBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents textBoxPhone As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAddress As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents textBoxRemark As System.Windows.Forms.TextBox
    Friend WithEvents textBoxOwner As System.Windows.Forms.TextBox
    Friend WithEvents maskedTextBoxDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents maskedTextBoxAccount As System.Windows.Forms.MaskedTextBox
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents comboBoxRegion As System.Windows.Forms.ComboBox
    Friend WithEvents labelStatus As System.Windows.Forms.Label
    Friend WithEvents labelCaption As System.Windows.Forms.Label
    Friend WithEvents labelCount As System.Windows.Forms.Label
    Friend WithEvents labelDate As System.Windows.Forms.Label
    Friend WithEvents checkBoxVisible As System.Windows.Forms.CheckBox
    Friend WithEvents labelHint As System.Windows.Forms.Label
    Friend WithEvents labelError As System.Windows.Forms.Label
    Friend WithEvents labelTotal As System.Windows.Forms.Label
    Friend WithEvents labelSummary As System.Windows.Forms.Label
    Friend WithEvents gridResults As System.Windows.Forms.DataGridView
    Friend WithEvents columnSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents textBoxSearch As System.Windows.Forms.TextBox
    Friend WithEvents pictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBoxPreview As System.Windows.Forms.PictureBox
End Class
End Namespace
