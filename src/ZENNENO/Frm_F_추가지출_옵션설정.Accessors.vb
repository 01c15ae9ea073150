' Members that the code of Frm_F_추가지출_옵션설정 uses under other names: the controls its InitializeComponent
' creates under names no file declares, and the Get/Set accessors its code and designer reach them through.
Namespace ZENNENO
Partial Class Frm_F_추가지출_옵션설정



    Friend Function GetAmountBox() As System.Windows.Forms.TextBox
        Return AmountBox
    End Function

    Friend Function GetAmountLabel() As System.Windows.Forms.Label
        Return AmountLabel
    End Function

    Friend Function GetAmountTextBox() As System.Windows.Forms.TextBox
        Return AmountTextBox
    End Function

    Friend Function GetInUsePauseCheckBox() As System.Windows.Forms.CheckBox
        Return InUsePauseCheckBox
    End Function

    Friend Function GetBodyPanel() As System.Windows.Forms.Panel
        Return BodyPanel
    End Function

    Friend Function GetCancelButton2() As System.Windows.Forms.Button
        Return CancelButton2
    End Function

    Friend Function GetCloseButton() As System.Windows.Forms.Button
        Return CloseButton
    End Function

    Friend Function GetConfirmButton() As System.Windows.Forms.Button
        Return ConfirmButton
    End Function

    Friend Function GetDepositAgentCombo() As System.Windows.Forms.ComboBox
        Return DepositAgentCombo
    End Function

    Friend Function GetDetailGrid() As System.Windows.Forms.DataGridView
        Return DetailGrid
    End Function

    Friend Function GetEndDateBox() As System.Windows.Forms.MaskedTextBox
        Return EndDateBox
    End Function

    Friend Function GetExpenseGrid() As System.Windows.Forms.DataGridView
        Return ExpenseGrid
    End Function

    Friend Function GetExpenseGrid2() As System.Windows.Forms.DataGridView
        Return ExpenseGrid2
    End Function

    Friend Function GetFixedAmountRadio() As System.Windows.Forms.RadioButton
        Return FixedAmountRadio
    End Function

    Friend Function GetHeaderPanel() As System.Windows.Forms.Panel
        Return HeaderPanel
    End Function

    Private Function GetHelpButton() As System.Windows.Forms.Button
        Return HelpInfoButton
    End Function

    Friend Function GetHistoryGrid() As System.Windows.Forms.DataGridView
        Return HistoryGrid
    End Function

    Friend Function GetMemoBox() As System.Windows.Forms.TextBox
        Return MemoBox
    End Function

    Friend Function GetModeCombo() As System.Windows.Forms.ComboBox
        Return ModeCombo
    End Function

    Friend Function GetNoneRadio() As System.Windows.Forms.RadioButton
        Return NoneRadio
    End Function

    Friend Function GetPercentRadio() As System.Windows.Forms.RadioButton
        Return PercentRadio
    End Function

    Friend Function GetPeriodCombo() As System.Windows.Forms.ComboBox
        Return PeriodCombo
    End Function

    Friend Function GetDayCountInput() As NumberInputControl.NumberInput
        Return DayCountInput
    End Function

    Friend Function GetReasonCombo() As System.Windows.Forms.ComboBox
        Return ReasonCombo
    End Function

    Friend Function GetStartDateBox() As System.Windows.Forms.MaskedTextBox
        Return StartDateBox
    End Function

    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return StatusLabel
    End Function

    Friend Function GetSummaryPanel() As System.Windows.Forms.Panel
        Return SummaryPanel
    End Function

    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return TitleLabel
    End Function

    Friend Function GetBaseAgencyCombo() As System.Windows.Forms.ComboBox
        Return BaseAgencyCombo
    End Function

    Friend Function GetUnitLabel() As System.Windows.Forms.Label
        Return UnitLabel
    End Function

    Friend Sub SetEndDateBox(value As System.Windows.Forms.MaskedTextBox)
        EndDateBox = value
    End Sub

    Friend Sub SetPeriodCombo(value As System.Windows.Forms.ComboBox)
        PeriodCombo = value
    End Sub

    Friend Sub SetStartDateBox(value As System.Windows.Forms.MaskedTextBox)
        StartDateBox = value
    End Sub

    ' The input reset clears the expense type choice, which the view holds in ExpenseTypeCombo.
    Private ReadOnly Property TypeSelectCombo As System.Windows.Forms.ComboBox
        Get
            Return ExpenseTypeCombo
        End Get
    End Property

    ' Hooks the handlers that nothing wired to the controls and events their names and bodies serve.
    Private Sub WireHandlers()
        ' The view holds a single check box, the pause-in-use check that the reset clears.
        _pauseInUseCheckBox = InUsePauseCheckBox
        AddHandler Me.Load, AddressOf OnSettingsLoad
        AddHandler CancelButton2.Click, AddressOf OnCancelClick
        AddHandler CloseButton.Click, AddressOf OnCloseClick
        AddHandler SaveButton.Click, AddressOf SaveClick
        AddHandler SearchTextBox.KeyUp, AddressOf SearchTextBox_KeyUp
        AddHandler SearchCloseButton.Click, AddressOf ClearSearch_Click
        For Each radio As RadioButton In New RadioButton() {PercentRadio, NoneRadio, FixedAmountRadio}
            AddHandler radio.Click, AddressOf OnOptionChanged
        Next
        For Each combo As ComboBox In New ComboBox() {TypeCombo, PeriodCombo, CategoryCombo}
            AddHandler combo.TextChanged, AddressOf UpdateDealerNoticeVisibility
        Next
        AddHandler TypeCombo.SelectedIndexChanged, AddressOf TransactionTypeChanged
        AddHandler AccountCombo.SelectedIndexChanged, AddressOf AgentNameChanged
        AddHandler ModeCombo.TextChanged, AddressOf OnDeductionTextChanged
        AddHandler BaseAgencyCombo.SelectedIndexChanged, AddressOf OnTargetTextChanged
        AddHandler PeriodCombo.SelectedIndexChanged, AddressOf OnAgencyChanged
        AddHandler StartDateMaskBox.Click, AddressOf OnStartDateClick
        AddHandler EndDateMaskBox.Click, AddressOf OnEndDateClick
        AddHandler StartDateBox.MouseDown, AddressOf OnFirstMaskMouseDown
        AddHandler EndDateBox.MouseDown, AddressOf OnSecondMaskMouseDown
        AddHandler DayCountInput.TextChanged, AddressOf OnDayCountChanged
        AddHandler DetailGrid.CellMouseDown, AddressOf OnGridCellMouseDown
        AddHandler ExpenseGrid2.CellMouseClick, AddressOf OnGridRowSelected
        ' ConfirmButton2 is Btn_검색하기 of the first commit's fields (Frm_F_추가지출_옵션설정.vb): it sits in the
        ' row of the search boxes that 설정내용보기_20240813 reads, as on Frm_0_0_1_추가지출_옵션설정.
        AddHandler ConfirmButton2.Click, AddressOf OnShowSettingsRequested
        AddHandler SaveSettingButton.Click, AddressOf OnOpenFolderClick
        AddHandler ResetButton.Click, AddressOf OnResetDataClick
        AddHandler ConfirmButton.Click, AddressOf OnEditButtonClick
        AddHandler ApplyButton.Click, AddressOf OnDeleteClicked
        AddHandler CancelOptionButton.Click, AddressOf OnDeleteSelectedClick
        AddHandler AmountInput.KeyPress, AddressOf HandleKeyPress
    End Sub

End Class
End Namespace
