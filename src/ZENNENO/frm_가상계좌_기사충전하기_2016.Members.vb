' Members that the code of frm_가상계좌_기사충전하기_2016 uses under other names: accessors over the controls
' that its InitializeComponent creates.
Namespace ZENNENO
Partial Public Class frm_가상계좌_기사충전하기_2016

    ' The advance (가불) balances fill the grid the designer creates as ChargeGrid.
    Friend ReadOnly Property _advanceHistoryGrid As System.Windows.Forms.DataGridView
        Get
            Return ChargeGrid
        End Get
    End Property
    Friend Function GetHistoryGrid2() As System.Windows.Forms.DataGridView
        Return HistoryGrid2
    End Function
    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function
    Friend Function GetDriverGrid() As System.Windows.Forms.DataGridView
        Return DriverGrid
    End Function
    Friend Function GetPeriodComboBox() As System.Windows.Forms.ComboBox
        Return PeriodComboBox
    End Function
    Friend Function GetChargeGrid() As System.Windows.Forms.DataGridView
        Return ChargeGrid
    End Function
    Friend Function GetDetailGrid() As System.Windows.Forms.DataGridView
        Return DetailGrid
    End Function
    Friend Function GetHistoryGrid() As System.Windows.Forms.DataGridView
        Return HistoryGrid
    End Function
    Friend Function GetPaymentGrid() As System.Windows.Forms.DataGridView
        Return PaymentGrid
    End Function
    Friend Function GetResidentNumberBox() As System.Windows.Forms.MaskedTextBox
        Return ResidentNumberBox
    End Function
    Friend Function GetPhoneNumberBox() As System.Windows.Forms.MaskedTextBox
        Return PhoneNumberBox
    End Function
    Friend Function GetAccountNumberBox() As System.Windows.Forms.TextBox
        Return AccountNumberBox
    End Function
    Friend Function GetChargePanel() As System.Windows.Forms.Panel
        Return ChargePanel
    End Function
    Friend Function GetChargeTypeBox() As System.Windows.Forms.ComboBox
        Return ChargeTypeBox
    End Function
    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return StatusLabel
    End Function
    Friend Function GetStatusLabel2() As System.Windows.Forms.Label
        Return StatusLabel2
    End Function
    Friend Function GetNoteLabel() As System.Windows.Forms.Label
        Return NoteLabel
    End Function
    Friend Function GetBankLabel() As System.Windows.Forms.Label
        Return BankLabel
    End Function
    Friend Function GetPhoneLabel() As System.Windows.Forms.Label
        Return PhoneLabel
    End Function
    Friend Function GetDateLabel() As System.Windows.Forms.Label
        Return DateLabel
    End Function
    Friend Function GetMemoLabel() As System.Windows.Forms.Label
        Return MemoLabel
    End Function
    Friend Function GetBalanceLabel() As System.Windows.Forms.Label
        Return BalanceLabel
    End Function
    Friend Function GetDriverNameLabel() As System.Windows.Forms.Label
        Return DriverNameLabel
    End Function
    Friend Function GetFeeLabel() As System.Windows.Forms.Label
        Return FeeLabel
    End Function
    Friend Function GetCardNumberLabel() As System.Windows.Forms.Label
        Return CardNumberLabel
    End Function
    Friend Function GetTotalLabel() As System.Windows.Forms.Label
        Return TotalLabel
    End Function
    Friend Function GetNoticeLabel() As System.Windows.Forms.Label
        Return NoticeLabel
    End Function
    Friend Sub SetResidentNumberBox(box As System.Windows.Forms.MaskedTextBox)
        ResidentNumberBox = box
    End Sub
    Friend Sub SetPhoneNumberBox(box As System.Windows.Forms.MaskedTextBox)
        PhoneNumberBox = box
    End Sub
End Class
End Namespace
