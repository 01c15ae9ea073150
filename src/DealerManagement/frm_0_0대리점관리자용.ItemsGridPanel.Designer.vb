Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents ConfirmButton4 As System.Windows.Forms.Button
    Friend WithEvents CancelButton10 As System.Windows.Forms.Button
    Friend WithEvents DealerComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents LogoPictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents MainTabPage As System.Windows.Forms.TabPage
    Friend WithEvents TitleLabel8 As System.Windows.Forms.Label
    Friend WithEvents AssignCancelSecondsInput As NumberInputControl.NumberInput
    Friend WithEvents SearchButton7 As System.Windows.Forms.Button
    Friend WithEvents PrintButton7 As System.Windows.Forms.Button
    Friend WithEvents ToolbarPanel4 As System.Windows.Forms.Panel
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents TaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CodeLabel4 As System.Windows.Forms.Label
    Friend WithEvents FooterPanel4 As System.Windows.Forms.Panel
    Friend WithEvents NameLabel5 As System.Windows.Forms.Label
    Friend WithEvents BatchAssignCancelSecondsInput As NumberInputControl.NumberInput
    Friend WithEvents TotalLabel10 As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel3 As System.Windows.Forms.Panel
    Friend WithEvents ResetButton4 As System.Windows.Forms.Button
    Friend WithEvents DateLabel6 As System.Windows.Forms.Label
    Friend WithEvents CloseButton10 As System.Windows.Forms.Button
    Friend WithEvents ShowAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AssignCancelAllowedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SubtitleLabel4 As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
End Namespace
