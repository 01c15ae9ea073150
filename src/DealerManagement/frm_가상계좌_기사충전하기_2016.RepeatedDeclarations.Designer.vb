Namespace DealerManagement
Partial Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    Friend WithEvents _chargePanel As System.Windows.Forms.Panel
    Friend WithEvents _memoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _depositLabel As System.Windows.Forms.Label
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents _amountInput As NumberInputControl.NumberInput
    Friend WithEvents _chargeButton As System.Windows.Forms.Button
    Friend WithEvents _driverNameLabel As System.Windows.Forms.Label
    Friend WithEvents _rosterGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _chargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _agencyNameLabel As System.Windows.Forms.Label
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _searchStartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _statusLabel As System.Windows.Forms.Label
    Friend WithEvents _searchEndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _driverPointBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _dateLabel As System.Windows.Forms.Label
    Friend WithEvents _typeLabel As System.Windows.Forms.Label
    Friend WithEvents _amountCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _currentBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _memoCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _withdrawalAmountLabel As System.Windows.Forms.Label
    Friend WithEvents _withdrawalLabel As System.Windows.Forms.Label
    Friend WithEvents _noticeLabel As System.Windows.Forms.Label
    Friend WithEvents _depositAmountLabel As System.Windows.Forms.Label
    Friend WithEvents _totalLabel As System.Windows.Forms.Label
    Friend WithEvents _previousBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _previousDateLabel As System.Windows.Forms.Label
    Friend WithEvents _typeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _typeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _nameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _refreshButton As System.Windows.Forms.Button
    Friend WithEvents _sumCaptionLabel As System.Windows.Forms.Label
End Class
End Namespace
