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
    Friend Function GetStartDateBox() As System.Windows.Forms.MaskedTextBox
        Return StartDateBox
    End Function
    Friend Function GetEndDateBox() As System.Windows.Forms.MaskedTextBox
        Return EndDateBox
    End Function
    Friend Function GetAccountNumberBox() As System.Windows.Forms.TextBox
        Return AccountNumberBox
    End Function
    Friend Function GetChargePanel() As System.Windows.Forms.Panel
        Return ChargePanel
    End Function
    Friend Function GetCarNumberBox() As System.Windows.Forms.ComboBox
        Return CarNumberBox
    End Function
    Friend Function GetEmployeeCodeLabel() As System.Windows.Forms.Label
        Return EmployeeCodeLabel
    End Function
    Friend Function GetStatusLabel2() As System.Windows.Forms.Label
        Return StatusLabel2
    End Function
    Friend Function GetEmployeeCodeLabel2() As System.Windows.Forms.Label
        Return EmployeeCodeLabel2
    End Function
    Friend Function GetDriverBalanceLabel2() As System.Windows.Forms.Label
        Return DriverBalanceLabel2
    End Function
    Friend Function GetDriverBalanceLabel() As System.Windows.Forms.Label
        Return DriverBalanceLabel
    End Function
    Friend Function GetDateLabel() As System.Windows.Forms.Label
        Return DateLabel
    End Function
    Friend Function GetPreviousClosingDateLabel() As System.Windows.Forms.Label
        Return PreviousClosingDateLabel
    End Function
    Friend Function GetBalanceLabel() As System.Windows.Forms.Label
        Return BalanceLabel
    End Function
    Friend Function GetAgencyNameLabel() As System.Windows.Forms.Label
        Return AgencyNameLabel
    End Function
    Friend Function GetSellingOutLabel() As System.Windows.Forms.Label
        Return SellingOutLabel
    End Function
    Friend Function GetSellingInLabel() As System.Windows.Forms.Label
        Return SellingInLabel
    End Function
    Friend Function GetPointOutLabel() As System.Windows.Forms.Label
        Return PointOutLabel
    End Function
    Friend Function GetPointInLabel() As System.Windows.Forms.Label
        Return PointInLabel
    End Function
    Friend Sub SetStartDateBox(box As System.Windows.Forms.MaskedTextBox)
        StartDateBox = box
    End Sub
    Friend Sub SetEndDateBox(box As System.Windows.Forms.MaskedTextBox)
        EndDateBox = box
    End Sub
End Class
End Namespace
