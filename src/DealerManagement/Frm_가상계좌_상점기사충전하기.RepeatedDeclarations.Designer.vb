Namespace DealerManagement
Partial Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _chargePanel As System.Windows.Forms.Panel
    Friend WithEvents _memoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _amountInput As NumberInputControl.NumberInput
    Friend WithEvents _chargeButton As System.Windows.Forms.Button
    Friend WithEvents _rosterGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _thirdButton As System.Windows.Forms.Button
    Friend WithEvents _historyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _agencyNameLabel As System.Windows.Forms.Label
    Friend WithEvents _fourthButton As System.Windows.Forms.Button
    Friend WithEvents _searchStartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _captionLabel7 As System.Windows.Forms.Label
    Friend WithEvents _searchEndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _captionLabel2 As System.Windows.Forms.Label
    Friend WithEvents _storeDriverNameLabel As System.Windows.Forms.Label
    Friend WithEvents _selectedBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _selectedNameLabel As System.Windows.Forms.Label
    Friend WithEvents _dbSelectedNameLabel As System.Windows.Forms.Label
    Friend WithEvents _selectedStoreBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _excelExportButton As System.Windows.Forms.Button
    Friend WithEvents _advancePointBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _captionLabel12 As System.Windows.Forms.Label
    Friend WithEvents _chargeTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _finalAdvanceSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _finalBalanceSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _sourceNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _selectedStoreLabel As System.Windows.Forms.Label
    Friend WithEvents _rosterExcelButton As System.Windows.Forms.Button
    Friend WithEvents _captionLabel3 As System.Windows.Forms.Label
    Friend WithEvents _storeNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _balanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _advanceBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
