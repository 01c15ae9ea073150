Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProductGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonPanel2 As System.Windows.Forms.Panel
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents NameTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MemberPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemberIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
