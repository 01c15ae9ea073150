Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents CaptionLabel As Label
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents CodeTextBox As TextBox
    Friend WithEvents RegionComboBox3 As ComboBox
    Friend WithEvents RegionLabel2 As Label
    Friend WithEvents StatusComboBox As ComboBox
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents AmountLabel As Label
    Friend WithEvents TypeComboBox As ComboBox
    Friend WithEvents BranchComboBox As ComboBox
    Friend WithEvents BranchLabel As Label
    Friend WithEvents DeleteButton2 As Button
    Friend WithEvents SearchButton2 As Button
    Friend WithEvents SearchLabel As Label
    Friend WithEvents SearchTextBox2 As TextBox
    Friend WithEvents SearchHintBox As TextBoxHint
    Friend WithEvents SortComboBox As ComboBox
    Friend WithEvents SortLabel As Label
    Friend WithEvents RemainingTimeOrderCheckBox As CheckBox
    Friend WithEvents RetiredCheckBox As CheckBox
    Friend WithEvents LicenseCheckBox As CheckBox
    Friend WithEvents InsuredCheckBox As CheckBox
    Friend WithEvents DetailPanel2 As Panel
    Friend WithEvents DetailLabel2 As Label
    Friend WithEvents CloseButton2 As Button
End Class
End Namespace
