' Members that the code of Frm_0_0_1_추가지출_옵션설정 uses under other names: the controls its InitializeComponent
' creates under names no file declares, and the Get/Set accessors its code and designer reach them through.
Namespace ZENNENO
Partial Class Frm_0_0_1_추가지출_옵션설정

    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountLabel2 As System.Windows.Forms.Label
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend CategoryBox As System.Windows.Forms.ComboBox
    Friend WithEvents CloseButton2 As System.Windows.Forms.Button
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CurrencyLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend DetailGrid As System.Windows.Forms.DataGridView
    Friend EnableCheckBox As System.Windows.Forms.CheckBox
    Friend ExpenseGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend HistoryGrid As System.Windows.Forms.DataGridView
    Friend LimitInput As NumberInputControl.NumberInput
    Friend OptionGrid As System.Windows.Forms.DataGridView
    Friend RateInput As NumberInputControl.NumberInput
    Friend SummaryGrid As System.Windows.Forms.DataGridView
    Friend TaxInput As NumberInputControl.NumberInput
    Friend TypeBox As System.Windows.Forms.ComboBox
    Friend Property GetEndDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend Property GetAgencyCombo As System.Windows.Forms.ComboBox
    Friend Property GetAmountInput As NumberInputControl.NumberInput
    Friend Property GetAmountInput2 As NumberInputControl.NumberInput
    Friend Property GetAmountLabel As System.Windows.Forms.Label
    Friend Property GetButtonPanel As System.Windows.Forms.Panel
    Friend Property GetCategoryComboBox As System.Windows.Forms.ComboBox
    Friend Property GetCloseButton As System.Windows.Forms.Button
    Friend Property GetCodeLabel As System.Windows.Forms.Label
    Friend Property GetCurrencyLabel As System.Windows.Forms.Label
    Friend Property GetDateLabel As System.Windows.Forms.Label
    Friend Property GetStartDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend Property GetDescriptionLabel As System.Windows.Forms.Label
    Friend Property GetDetailPanel As System.Windows.Forms.Panel
    Friend Property GetDetailPanel2 As System.Windows.Forms.Panel
    Friend Property GetEnabledCheckBox As System.Windows.Forms.CheckBox
    Friend Property GetErrorLabel As System.Windows.Forms.Label
    Friend Property GetFooterPanel As System.Windows.Forms.Panel
    Friend Property GetHintLabel As System.Windows.Forms.Label
    Friend Property GetHistoryGrid As System.Windows.Forms.DataGridView
    Friend Property GetItemsGrid As System.Windows.Forms.DataGridView
    Friend Property GetLimitInput As NumberInputControl.NumberInput
    Friend Property GetLimitLabel As System.Windows.Forms.Label
    Friend Property GetMemoTextBox As System.Windows.Forms.TextBox
    Friend Property GetMonthComboBox As System.Windows.Forms.ComboBox
    Friend Property GetNameTextBox As System.Windows.Forms.TextBox
    Friend Property GetSearchBox As TextBoxHint
    Friend Property GetNoteLabel As System.Windows.Forms.Label
    Friend Property GetOkButton As System.Windows.Forms.Button
    Friend Property GetOptionsPanel As System.Windows.Forms.Panel
    Friend Property GetPaymentComboBox As System.Windows.Forms.ComboBox
    Friend Property GetPeriodLabel As System.Windows.Forms.Label
    Friend Property GetSearchDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend Property GetDayCountInput As NumberInputControl.NumberInput
    Friend Property GetRateLabel As System.Windows.Forms.Label
    Friend Property GetRemarkLabel As System.Windows.Forms.Label
    Friend Property GetDayCountButton As System.Windows.Forms.Button
    Friend Property GetSourceComboBox As System.Windows.Forms.ComboBox
    Friend Property GetStatusLabel As System.Windows.Forms.Label
    Friend Property GetStatusLabel2 As System.Windows.Forms.Label
    Friend Property GetSummaryGrid As System.Windows.Forms.DataGridView
    Friend Property GetSummaryLabel As System.Windows.Forms.Label
    Friend Property GetTotalLabel As System.Windows.Forms.Label
    Friend Property GetTotalLabel2 As System.Windows.Forms.Label
    Friend Property GetTypeCombo As System.Windows.Forms.ComboBox
    Friend Property GetTypeComboBox As System.Windows.Forms.ComboBox
    Friend Property GetUnitLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel2 As System.Windows.Forms.Panel
    Friend WithEvents HintLabel2 As System.Windows.Forms.Label
    Friend WithEvents ItemGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents PreviewPanel As System.Windows.Forms.Panel
    Friend WithEvents PurchaseVendorButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents SaveExpenseListButton As System.Windows.Forms.Button
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label

    Private ReadOnly Property EndDateMaskBox As System.Windows.Forms.MaskedTextBox
        Get
            Return GetEndDateMaskBox
        End Get
    End Property

    Private ReadOnly Property AmountInput As NumberInputControl.NumberInput
        Get
            Return GetAmountInput
        End Get
    End Property

    Private ReadOnly Property AmountInput2 As NumberInputControl.NumberInput
        Get
            Return GetAmountInput2
        End Get
    End Property

    Private ReadOnly Property StartDateMaskBox As System.Windows.Forms.MaskedTextBox
        Get
            Return GetStartDateMaskBox
        End Get
    End Property

    Private ReadOnly Property EnabledCheckBox As System.Windows.Forms.CheckBox
        Get
            Return GetEnabledCheckBox
        End Get
    End Property

    Friend Function get_CategoryBox() As System.Windows.Forms.ComboBox
        Return CategoryBox
    End Function

    Friend Function get_DetailGrid() As System.Windows.Forms.DataGridView
        Return DetailGrid
    End Function

    Friend Function get_EnableCheckBox() As System.Windows.Forms.CheckBox
        Return EnableCheckBox
    End Function

    Friend Function get_ExpenseGrid() As System.Windows.Forms.DataGridView
        Return ExpenseGrid
    End Function

    Friend Function get_HistoryGrid() As System.Windows.Forms.DataGridView
        Return HistoryGrid
    End Function

    Friend Function get_LimitInput() As NumberInputControl.NumberInput
        Return LimitInput
    End Function

    Friend Function get_OptionGrid() As System.Windows.Forms.DataGridView
        Return OptionGrid
    End Function

    Friend Function get_RateInput() As NumberInputControl.NumberInput
        Return RateInput
    End Function

    Friend Function get_SummaryGrid() As System.Windows.Forms.DataGridView
        Return SummaryGrid
    End Function

    Friend Function get_TaxInput() As NumberInputControl.NumberInput
        Return TaxInput
    End Function

    Friend Function get_TypeBox() As System.Windows.Forms.ComboBox
        Return TypeBox
    End Function

    Private ReadOnly Property ItemsGrid As System.Windows.Forms.DataGridView
        Get
            Return GetItemsGrid
        End Get
    End Property

    Private ReadOnly Property MonthComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetMonthComboBox
        End Get
    End Property

    Private ReadOnly Property NameTextBox As System.Windows.Forms.TextBox
        Get
            Return GetNameTextBox
        End Get
    End Property

    Private ReadOnly Property SearchBox As TextBoxHint
        Get
            Return GetSearchBox
        End Get
    End Property

    Private ReadOnly Property PaymentComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetPaymentComboBox
        End Get
    End Property

    Private ReadOnly Property SearchDateMaskBox As System.Windows.Forms.MaskedTextBox
        Get
            Return GetSearchDateMaskBox
        End Get
    End Property

    Private ReadOnly Property TotalLabel2 As System.Windows.Forms.Label
        Get
            Return GetTotalLabel2
        End Get
    End Property

    Private ReadOnly Property TypeComboBox As System.Windows.Forms.ComboBox
        Get
            Return GetTypeComboBox
        End Get
    End Property

    ' The record number and management number of the selected entry, and the extra depositor text,
    ' which the resets clear.
    Private S관리번호 As String = ""
    Private I번호 As Integer = 0
    Private ExtraDepositText As String = ""

    ' Hooks the handlers that nothing wired to the controls and events their names and bodies serve.
    ' The view creates its controls in the types of the first commit's fields (Frm_0_0_1_추가지출_옵션설정.vb), which
    ' name them: ConfirmButton Btn_닫기, SettingsSearchButton Btn_설정검색 (ends the row of the filters that
    ' 설정내용보기_202507 reads), ShowAllButton btn_전체보기_상점기사 (beside the search box over the list),
    ' ExcelExportButton btn_설정내용_엑셀출력, GetDayCountButton btn_A_일수_계산 (between the withdrawal period
    ' and the day count), PurchaseVendorButton and GetOkButton the target searches of the two twin panels.
    Private Sub WireHandlers()
        ' The deposit target label and the withdrawal percent input that the resets clear are the view's
        ' GetTotalLabel2 (filled with the deposit target) and GetAmountInput2 (the percent, at most 10).
        lblDepositShopDriver = GetTotalLabel2
        numWithdrawPercent = GetAmountInput2
        AddHandler Me.Load, AddressOf OnFormLoadInit
        AddHandler Me.FormClosing, AddressOf OnFormClosingSave
        AddHandler CloseButton.Click, AddressOf OnCancelAndClose
        AddHandler ConfirmButton.Click, AddressOf btn_cancel_Click
        AddHandler CancelButton2.Click, AddressOf OnCancelClick2
        AddHandler ExcelExportButton.Click, AddressOf OnOpenFolderClick
        AddHandler GetDayCountButton.Click, AddressOf OnCalcDaysClick
        AddHandler GetOkButton.Click, AddressOf OnResetClick2
        AddHandler PurchaseVendorButton.Click, AddressOf OnConfirmClick
        AddHandler ShowAllButton.Click, AddressOf OnGenerateReport
        AddHandler SettingsSearchButton.Click, AddressOf OnViewSettingsClick
        AddHandler SettingsTabs.SelectedIndexChanged, AddressOf OnTypeComboIndexChanged
        AddHandler PeriodComboBox.SelectedIndexChanged, AddressOf OnBranchSelectedChanged
        AddHandler CategoryComboBox.SelectedIndexChanged, AddressOf OnStoreSelectedChanged
        AddHandler GetSourceComboBox.TextChanged, AddressOf OnSearchCodeChanged
        AddHandler GetTypeComboBox.SelectedIndexChanged, AddressOf OnStoreSelected
        AddHandler TypeBox.SelectedIndexChanged, AddressOf OnCategorySelected
        AddHandler GetTypeCombo.SelectedIndexChanged, AddressOf OnBranchSelected
        AddHandler GetMonthComboBox.SelectedIndexChanged, AddressOf OnSelectionChanged
        AddHandler GetCategoryComboBox.TextChanged, AddressOf ToggleVisibilityOnTextMatch
        AddHandler GetSearchBox.KeyDown, AddressOf SearchTextKeyDown
        AddHandler GetItemsGrid.CellMouseClick, AddressOf OnGridCellMouseClick
        AddHandler DetailGrid.CellClick, AddressOf OnGridCellClick2
        AddHandler DateMaskedBox.MouseDown, AddressOf OnFirstMaskedBoxMouseDown
        AddHandler TimeMaskedBox.MouseDown, AddressOf OnSecondMaskedBoxMouseDown
        AddHandler GetSearchDateMaskBox.MouseClick, AddressOf OnDateBoxMouseClick
        AddHandler EnableCheckBox.CheckedChanged, AddressOf OnToggleInputVisibility
        AddHandler CategoryBox.SelectedIndexChanged, AddressOf OnCodeTypeChanged
        AddHandler GetEnabledCheckBox.MouseClick, AddressOf SaveRecordAndHighlight
    End Sub

End Class
End Namespace
