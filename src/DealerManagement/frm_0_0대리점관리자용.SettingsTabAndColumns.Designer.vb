Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents closeButton5 As Button
    Friend WithEvents phoneColumn As DataGridViewTextBoxColumn
    Friend WithEvents settingsTab As TabPage
    Friend WithEvents settingsPanel As Panel
    Friend WithEvents activeCheckBox4 As CheckBox
    Friend WithEvents memoTextBox As RichTextBox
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
End Class
End Namespace
