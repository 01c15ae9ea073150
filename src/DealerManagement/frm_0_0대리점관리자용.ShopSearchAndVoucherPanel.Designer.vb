Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents primaryButton As System.Windows.Forms.Button
    Friend WithEvents mainPanel3 As System.Windows.Forms.Panel
    Friend WithEvents titleLabel7 As System.Windows.Forms.Label
    Friend WithEvents secondaryButton As System.Windows.Forms.Button
    Friend WithEvents searchTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents sidePanel As System.Windows.Forms.Panel
    Friend WithEvents cancelButton5 As System.Windows.Forms.Button
    Friend WithEvents dataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents saveButton5 As System.Windows.Forms.Button
    Friend WithEvents statusLabel5 As System.Windows.Forms.Label
    Friend WithEvents nameHintBox As TextBoxHint
    Friend WithEvents activeCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents refreshTimer4 As System.Windows.Forms.Timer
    Friend WithEvents printMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents footerPanel3 As System.Windows.Forms.Panel
    Friend WithEvents autoSaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents filterPanel3 As System.Windows.Forms.Panel
    Friend WithEvents optionAllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents optionActiveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents chartPanel As System.Windows.Forms.Panel
    Friend WithEvents quantityInput2 As NumberInputControl.NumberInput
    Friend WithEvents searchHintBox As TextBoxHint
    Friend WithEvents applyButton2 As System.Windows.Forms.Button
End Class
End Namespace
