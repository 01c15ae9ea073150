Namespace DealerManagement
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents confirmButton As Button
    Friend WithEvents enabledCheckBox As CheckBox
    Friend WithEvents detailPanel As Panel
    Friend WithEvents countLabel3 As Label
    Friend WithEvents cancelButton2 As Button
    Friend WithEvents closeButton5 As Button
    Friend WithEvents dealerGrid2 As DataGridView
    Friend WithEvents nameColumn As DataGridViewTextBoxColumn
    Friend WithEvents codeColumn As DataGridViewTextBoxColumn
    Friend WithEvents phoneColumn As DataGridViewTextBoxColumn
    Friend WithEvents settingsTab As TabPage
    Friend WithEvents settingsPanel As Panel
    Friend WithEvents activeCheckBox4 As CheckBox
    Friend WithEvents noteLabel As Label
    Friend WithEvents memoTextBox As RichTextBox
    Friend WithEvents summaryLabel As Label
    Friend WithEvents saveButton3 As Button
    Friend WithEvents rateColumn As DataGridViewTextBoxColumn
    Friend WithEvents regionColumn As DataGridViewTextBoxColumn
    Friend WithEvents addressColumn As DataGridViewTextBoxColumn
    Friend WithEvents statusColumn As DataGridViewTextBoxColumn
    Friend WithEvents dateColumn As DataGridViewTextBoxColumn
    Friend WithEvents levelColumn As DataGridViewTextBoxColumn
    Friend WithEvents limitColumn As DataGridViewTextBoxColumn
    Friend WithEvents balanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents ownerColumn As DataGridViewTextBoxColumn
    Friend WithEvents lastUpdateColumn As DataGridViewTextBoxColumn
    Friend WithEvents filterPanel As Panel
    Friend WithEvents refreshButton As Button
    Friend WithEvents exportButton2 As Button
    Friend WithEvents printButton As Button
End Class
End Namespace
