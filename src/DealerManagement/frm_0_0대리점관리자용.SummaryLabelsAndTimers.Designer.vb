Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents FirstMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ItemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FirstTimer As System.Windows.Forms.Timer
    Friend WithEvents SecondTimer As System.Windows.Forms.Timer
    Friend WithEvents ThirdMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents FourthMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FifthMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstPanel As System.Windows.Forms.Panel
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SecondPanel As System.Windows.Forms.Panel
    Friend WithEvents ThirdTimer As System.Windows.Forms.Timer
    Friend WithEvents ThirdPanel As System.Windows.Forms.Panel
    Friend WithEvents MainRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourthButton As System.Windows.Forms.Button
End Class
End Namespace
