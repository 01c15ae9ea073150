Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents AmountInput1 As NumberInputControl.NumberInput
    Friend WithEvents AmountInput2 As NumberInputControl.NumberInput
    Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents AmountInput3 As NumberInputControl.NumberInput
    Friend WithEvents ActionButton1 As System.Windows.Forms.Button
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents ActionButton3 As System.Windows.Forms.Button
    Friend WithEvents ActionButton4 As System.Windows.Forms.Button
    Friend WithEvents SelectionComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents ActionButton6 As System.Windows.Forms.Button
    Friend WithEvents ActionButton7 As System.Windows.Forms.Button
    Friend WithEvents ActionButton8 As System.Windows.Forms.Button
    Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents ActionButton9 As System.Windows.Forms.Button
    Friend WithEvents ActionButton10 As System.Windows.Forms.Button
    Friend WithEvents ActionButton112 As System.Windows.Forms.Button
    Friend WithEvents ActionButton12 As System.Windows.Forms.Button
    Friend WithEvents ActionButton13 As System.Windows.Forms.Button
    Friend WithEvents ActionButton14 As System.Windows.Forms.Button
    Friend WithEvents OptionCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents SelectionComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents AmountInput4 As NumberInputControl.NumberInput
    Friend WithEvents OptionCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ActionButton15 As System.Windows.Forms.Button
    Friend WithEvents ActionButton162 As System.Windows.Forms.Button
    Friend WithEvents ActionButton172 As System.Windows.Forms.Button
    Friend WithEvents ActionButton182 As System.Windows.Forms.Button
    Friend WithEvents ActionButton19 As System.Windows.Forms.Button
    Friend WithEvents ActionButton20 As System.Windows.Forms.Button
End Class
End Namespace
