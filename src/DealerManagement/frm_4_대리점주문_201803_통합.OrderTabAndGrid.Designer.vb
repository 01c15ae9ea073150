Namespace ZENNENO
Partial Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents OrderNoBox As System.Windows.Forms.TextBox
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowClosedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton2 As System.Windows.Forms.Button
    Friend WithEvents OrderGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents OrderTabPage As System.Windows.Forms.TabPage
    Friend WithEvents NewOrderButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveButton3 As System.Windows.Forms.Button
    Friend WithEvents PrintButton2 As System.Windows.Forms.Button
    Friend WithEvents CloseButton3 As System.Windows.Forms.Button
    Friend WithEvents CustomerCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteTextBox As TextBoxHint
    Friend WithEvents DealerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton2 As System.Windows.Forms.Button
End Class
End Namespace
