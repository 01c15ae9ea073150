Namespace ZENNENO
Partial Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents OptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents OptionsTab As System.Windows.Forms.TabPage
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateMaskedBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TimeMaskedBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents CurrencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ExcelExportButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsSearchButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents ShowAllButton As System.Windows.Forms.Button
End Class
End Namespace
