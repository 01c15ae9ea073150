Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
    Friend WithEvents DetailPanel5 As System.Windows.Forms.Panel
    Friend WithEvents ActiveCheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CancelButton7 As System.Windows.Forms.Button
    Friend WithEvents AmountNumberInput As NumberInputControl.NumberInput
    Friend WithEvents NoteLabel5 As System.Windows.Forms.Label
    Friend WithEvents TaxCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ResetButton3 As System.Windows.Forms.Button
    Friend WithEvents RateInput As NumberInputControl.NumberInput
    Friend WithEvents QuantityInput5 As NumberInputControl.NumberInput
    Friend WithEvents SearchButton10 As System.Windows.Forms.Button
    Friend WithEvents StatusComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TypeSelectComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RegionSelectComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NameLabel4 As System.Windows.Forms.Label
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AddButton2 As System.Windows.Forms.Button
    Friend WithEvents DiscountInput2 As NumberInputControl.NumberInput
    Friend WithEvents TotalInput As NumberInputControl.NumberInput
    Friend WithEvents BalanceInput As NumberInputControl.NumberInput
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel2 As System.Windows.Forms.Label
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents ModifiedLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel8 As System.Windows.Forms.Label
End Class
End Namespace
