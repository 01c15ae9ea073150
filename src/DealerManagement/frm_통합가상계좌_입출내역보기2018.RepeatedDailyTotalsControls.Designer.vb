Namespace DealerManagement
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Friend WithEvents _infoLabel7 As System.Windows.Forms.Label
    Friend WithEvents _infoLabel5 As System.Windows.Forms.Label
    Friend WithEvents _agencyDepositLabel As System.Windows.Forms.Label
    Friend WithEvents _detailHistoryTab As System.Windows.Forms.TabPage
    Friend WithEvents _agencyDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _chargePeriodColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _storeDepositColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _driverDepositColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _withdrawalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _feeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _depositTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _button1 As System.Windows.Forms.Button
    Friend WithEvents _storeWithdrawalTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _infoLabel2 As System.Windows.Forms.Label
    Friend WithEvents _storeDepositTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _infoLabel6 As System.Windows.Forms.Label
    Friend WithEvents _driverWithdrawalTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _infoLabel4 As System.Windows.Forms.Label
    Friend WithEvents _driverDepositTotalLabel As System.Windows.Forms.Label
    Friend WithEvents _infoLabel9 As System.Windows.Forms.Label
    Friend WithEvents _historyTabs As System.Windows.Forms.TabControl
    Friend WithEvents _detailsPage As System.Windows.Forms.TabPage
    Friend WithEvents _totalsPage As System.Windows.Forms.TabPage
    Friend WithEvents _dailyHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _dailyDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _itemTabs As System.Windows.Forms.TabControl
    Friend WithEvents _itemTabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents _itemTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _allItemsButton As System.Windows.Forms.Button
    Friend WithEvents _itemSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _confirmSelectionButton As System.Windows.Forms.Button
    Friend WithEvents _transactionSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _infoLabel1 As System.Windows.Forms.Label
    Friend WithEvents _transactionHistoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _transactionInOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _transactionTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _transactionStoreAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
