Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents MaskedTextBox1 As MaskedTextBox
    Friend WithEvents MaskedTextBox2 As MaskedTextBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents Panel23 As Panel
    Friend WithEvents NumberInput12 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput23 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput3 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput4 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput5 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput6 As NumberInputControl.NumberInput
    Friend WithEvents Button3 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Panel32 As Panel
    Friend WithEvents NumberInput7 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput8 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput9 As NumberInputControl.NumberInput
    Friend WithEvents Label153 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Button42 As Button
End Class
End Namespace
