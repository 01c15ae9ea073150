' Members that the code of frm_기사충전하기_2016 uses under other names: accessors over the controls
' that its InitializeComponent creates.
Namespace ZENNENO
Partial Public Class frm_기사충전하기_2016

    ' The advance (가불) history fills the grid the designer creates as ChargeGrid.
    Friend ReadOnly Property AdvanceHistoryGrid As System.Windows.Forms.DataGridView
        Get
            Return ChargeGrid
        End Get
    End Property
    Friend Function GetDriverGrid() As System.Windows.Forms.DataGridView
        Return DriverGrid
    End Function
    Friend Function GetSummaryGrid() As System.Windows.Forms.DataGridView
        Return SummaryGrid
    End Function
    Friend Function GetHistoryGrid() As System.Windows.Forms.DataGridView
        Return HistoryGrid
    End Function
    Friend Function GetHistoryGrid2() As System.Windows.Forms.DataGridView
        Return HistoryGrid2
    End Function
    Friend Function GetReportGrid() As System.Windows.Forms.DataGridView
        Return ReportGrid
    End Function
    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function
    Friend Function GetChargeReasonBox() As System.Windows.Forms.TextBox
        Return ChargeReasonBox
    End Function
    Friend Function GetPeriodComboBox() As System.Windows.Forms.ComboBox
        Return PeriodComboBox
    End Function
    Friend Function GetRegionComboBox() As System.Windows.Forms.ComboBox
        Return RegionComboBox
    End Function
    Friend Function GetStartDateBox() As System.Windows.Forms.MaskedTextBox
        Return StartDateBox
    End Function
    Friend Function GetEndDateBox() As System.Windows.Forms.MaskedTextBox
        Return EndDateBox
    End Function
    Friend Function GetAddressLabel() As System.Windows.Forms.Label
        Return AddressLabel
    End Function
    Friend Function GetMemoLabel() As System.Windows.Forms.Label
        Return MemoLabel
    End Function
    Friend Function GetModeLabel() As System.Windows.Forms.Label
        Return ModeLabel
    End Function
    Friend Function GetPointLabel() As System.Windows.Forms.Label
        Return PointLabel
    End Function
    Friend Function GetRateLabel() As System.Windows.Forms.Label
        Return RateLabel
    End Function
    Friend Function GetReceiptLabel() As System.Windows.Forms.Label
        Return ReceiptLabel
    End Function
    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return StatusLabel
    End Function
    Friend Function GetDriverIdLabel() As System.Windows.Forms.Label
        Return DriverIdLabel
    End Function
End Class
End Namespace
