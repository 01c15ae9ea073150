Namespace DealerManagement
Partial Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is WithEvents, so handlers declared with a Handles clause attach through
    ''' the field itself. Assigning a different control to one of these fields detaches those
    ''' handlers from the old control and attaches them to the new one. Being Friend, the fields can
    ''' also be reached directly by other code in the same assembly.
    ''' </summary>
    Friend WithEvents _chargePanel As System.Windows.Forms.Panel
    Friend WithEvents _memoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _amountInput As NumberInputControl.NumberInput
    Friend WithEvents _chargeDriverButton As System.Windows.Forms.Button
    Friend WithEvents _driverNameLabel As System.Windows.Forms.Label
    Friend WithEvents _rosterGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _button3 As System.Windows.Forms.Button
    Friend WithEvents _chargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _agencyNameLabel As System.Windows.Forms.Label
    Friend WithEvents _button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' The date range is kept in MaskedTextBox controls. What their Text property returns depends
    ''' on each box's Mask and TextMaskFormat settings, so any code reading these dates has to agree
    ''' with those settings.
    ''' </summary>
    Friend WithEvents _searchStartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _searchEndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents _driverPointBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _currentBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _withdrawalAmountLabel As System.Windows.Forms.Label
    Friend WithEvents _withdrawalLabel As System.Windows.Forms.Label
    Friend WithEvents _depositLabel As System.Windows.Forms.Label
    Friend WithEvents _depositAmountLabel As System.Windows.Forms.Label
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _previousBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents _previousDateLabel As System.Windows.Forms.Label
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _kindComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _nameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _button2 As System.Windows.Forms.Button
    Friend WithEvents _label11 As System.Windows.Forms.Label
End Class
End Namespace
