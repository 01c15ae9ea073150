Namespace DealerManagement
Partial Class Frm_06_이동정산_입출내역
    Inherits System.Windows.Forms.Form

    Friend WithEvents _button17 As System.Windows.Forms.Button
    Friend WithEvents _startSearchMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _endSearchMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _viewChargeHistoryButton As System.Windows.Forms.Button
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _dealerHistoryPanel As System.Windows.Forms.Panel
    Friend WithEvents _dealerCardChargeBackupGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _transferDetailByItemGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _dealerSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _nameSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _driverSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _dealerSearchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _dealerMemoSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label121 As System.Windows.Forms.Label
    Friend WithEvents _label120 As System.Windows.Forms.Label
    Friend WithEvents _dealerSearchResetButton As System.Windows.Forms.Button
    Friend WithEvents _dealerMemoSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label118 As System.Windows.Forms.Label
    Friend WithEvents _label119 As System.Windows.Forms.Label
    Friend WithEvents _otherHistoryPanel As System.Windows.Forms.Panel
    Friend WithEvents _previousBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _chargeDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label21 As System.Windows.Forms.Label
    Friend WithEvents _transferDateLabel As System.Windows.Forms.Label
    Friend WithEvents _settlementSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _label112 As System.Windows.Forms.Label
    Friend WithEvents _dealerLoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents _keyInputTimer As System.Windows.Forms.Timer
    Friend WithEvents _exportDetailExcelButton As System.Windows.Forms.Button
    Friend WithEvents _settlementHistoryButton As System.Windows.Forms.Button
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _settlementHistoryGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
