Namespace ZENNENO
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Friend WithEvents StartDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents DetailsTab As System.Windows.Forms.TabPage
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents SummaryTab As System.Windows.Forms.TabPage
    Friend WithEvents TransactionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents LedgerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DepositGrid As System.Windows.Forms.DataGridView
    Friend WithEvents WithdrawalTab As System.Windows.Forms.TabPage
    Friend WithEvents DailyStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DailyDepositButton As System.Windows.Forms.Button
    Friend WithEvents MonthCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ExcelPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents InterestGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FeeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AuxTab As System.Windows.Forms.TabPage
    Friend WithEvents PageGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RowGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TotalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel7 As System.Windows.Forms.Label
End Class
End Namespace
