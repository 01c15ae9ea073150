Namespace DealerManagement
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Friend WithEvents _storeHistoryPanel As System.Windows.Forms.Panel
    Friend WithEvents _infoLabel116 As System.Windows.Forms.Label
    Friend WithEvents _storeSearchResetButton As System.Windows.Forms.Button
    Friend WithEvents _storeDetailCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _storeWithdrawalSearchCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _storeDetailSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _storeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _storeTransactionPanel As System.Windows.Forms.Panel
    Friend WithEvents _storeMemoSelectPanel As System.Windows.Forms.Panel
    Friend WithEvents _storeMemoConfirmButton As System.Windows.Forms.Button
    Friend WithEvents _storeMemoSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _memoSelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _memoTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _button2 As System.Windows.Forms.Button
    Friend WithEvents _storeWithdrawalDetailCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _storeDepositDetailCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _memoSelectButton As System.Windows.Forms.Button
    Friend WithEvents _storeTransactionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _infoLabel15 As System.Windows.Forms.Label
    Friend WithEvents _storeMemoSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _infoLabel16 As System.Windows.Forms.Label
    Friend WithEvents _storeSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _transactionMemoBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchTermLabel As System.Windows.Forms.Label
    Friend WithEvents _storeNameSummaryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _storeWithdrawalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _storeSummaryDepositColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _keyInputTimer As System.Windows.Forms.Timer
    Friend WithEvents _storeMemoSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _balanceDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceCompanyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceWithdrawalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceDepositColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
