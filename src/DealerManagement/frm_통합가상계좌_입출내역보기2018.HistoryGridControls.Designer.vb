Namespace ZENNENO
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HistoryTab As System.Windows.Forms.TabPage
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents AgencySelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ApproveColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClearDriverSelectionButton As Button
    Friend WithEvents ClearButton As Button
    Friend WithEvents MemoSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents ClearStoreSelectionButton As Button
    Friend WithEvents ClearAgencySelectionButton As Button
    Friend WithEvents AccountGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ReportGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LogGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PeriodLabel As System.Windows.Forms.Label
    Friend WithEvents AccountCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel12 As System.Windows.Forms.Label
    Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents StatusCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents BankCombo As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel13 As System.Windows.Forms.Label
    Friend WithEvents DailyStatsButton As Button
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ConfirmColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
End Class
End Namespace
