' Members that the code of frm__0_설정_방식_할증설정하기 uses under other names: the controls its InitializeComponent
' creates under names no file declares, and the Get/Set accessors its code and designer reach them through.
Namespace ZENNENO
Partial Class frm__0_설정_방식_할증설정하기

    Friend WithEvents SaveRatesButton2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents DefaultCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EnableCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ActionPanel As System.Windows.Forms.Panel
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents StoreSearchBox As TextBoxHint
    Friend WithEvents AmountUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SelectAllButton2 As System.Windows.Forms.Button
    Friend WithEvents ApplyButton2 As System.Windows.Forms.Button
    Friend WithEvents BaseInput As NumberInputControl.NumberInput
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As New System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents EditRatesButton As System.Windows.Forms.Button
    Friend WithEvents CancelSelectionButton As System.Windows.Forms.Button
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents DetailsTab As System.Windows.Forms.TabPage
    Friend WithEvents DiscountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnableCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EnabledColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EndColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderPanel2 As System.Windows.Forms.Panel
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel2 As System.Windows.Forms.Label
    Friend WithEvents IndexColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents LabelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreSelectComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LimitInput As NumberInputControl.NumberInput
    Friend WithEvents LimitUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MaximumCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MaxInput As NumberInputControl.NumberInput
    Friend WithEvents MemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinimumCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MinimumInput As NumberInputControl.NumberInput
    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NumberInput1 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput2 As NumberInputControl.NumberInput
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OffsetInput As NumberInputControl.NumberInput
    Friend WithEvents OptionLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents OptionsPanel2 As System.Windows.Forms.Panel
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents PrefixLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents RateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RateInput As NumberInputControl.NumberInput
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents RateLabel2 As System.Windows.Forms.Label
    Friend WithEvents RateUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents EditRatesButton2 As System.Windows.Forms.Button
    Friend WithEvents RoundCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StoreListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents StartColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents StepUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SuffixLabel As System.Windows.Forms.Label
    Friend WithEvents SuffixLabel2 As System.Windows.Forms.Label
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents SurchargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SurchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SurchargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SurchargeGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents SurchargeLabel As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TailPanel As New System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents TitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalsGrid As New System.Windows.Forms.DataGridView
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel2 As System.Windows.Forms.Label
    Friend WithEvents UnitLabel3 As System.Windows.Forms.Label
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButtonHandler As System.Windows.Forms.Button
    Friend WithEvents ResultGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SectionPanel As System.Windows.Forms.Panel

    Friend Function GetActionPanel() As System.Windows.Forms.Panel
        Return ActionPanel
    End Function

    Friend Function GetActiveCheckBox() As System.Windows.Forms.CheckBox
        Return ActiveCheckBox
    End Function

    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function

    Friend Function GetAmountLabel() As System.Windows.Forms.Label
        Return AmountLabel
    End Function

    Friend Function GetStoreSearchBox() As TextBoxHint
        Return StoreSearchBox
    End Function

    Friend Function GetAmountUpDown() As System.Windows.Forms.NumericUpDown
        Return AmountUpDown
    End Function

    Friend Function GetSelectAllButton2() As System.Windows.Forms.Button
        Return SelectAllButton2
    End Function

    Friend Function GetApplyButton2() As System.Windows.Forms.Button
        Return ApplyButton2
    End Function

    Friend Function GetBaseInput() As NumberInputControl.NumberInput
        Return BaseInput
    End Function

    Friend Function GetButton1() As System.Windows.Forms.Button
        Return Button1
    End Function

    Friend Function GetButton2() As System.Windows.Forms.Button
        Return Button2
    End Function

    Friend Function GetButton3() As System.Windows.Forms.Button
        Return Button3
    End Function

    Friend Function GetButton4() As System.Windows.Forms.Button
        Return Button4
    End Function

    Friend Function GetButton5() As System.Windows.Forms.Button
        Return Button5
    End Function

    Friend Function GetButton6() As System.Windows.Forms.Button
        Return Button6
    End Function

    Friend Function GetButton7() As System.Windows.Forms.Button
        Return Button7
    End Function

    Friend Function GetButton8() As System.Windows.Forms.Button
        Return Button8
    End Function

    Friend Function GetButtonPanel() As System.Windows.Forms.Panel
        Return ButtonPanel
    End Function

    Friend Function GetButtonPanel2() As System.Windows.Forms.Panel
        Return ButtonPanel2
    End Function

    Friend Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function

    Friend Function GetSaveRatesButton2() As System.Windows.Forms.Button
        Return SaveRatesButton2
    End Function

    Friend Function GetSelectAllButton() As System.Windows.Forms.Button
        Return SelectAllButton
    End Function

    Friend Function GetCaptionLabel() As System.Windows.Forms.Label
        Return CaptionLabel
    End Function

    Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
        Return CheckBox1
    End Function

    Friend Function GetCheckBox2() As System.Windows.Forms.CheckBox
        Return CheckBox2
    End Function

    Friend Function GetCheckBox3() As System.Windows.Forms.CheckBox
        Return CheckBox3
    End Function

    Friend Function GetEditRatesButton() As System.Windows.Forms.Button
        Return EditRatesButton
    End Function

    Friend Function GetCancelSelectionButton() As System.Windows.Forms.Button
        Return CancelSelectionButton
    End Function

    Friend Function GetCodeColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return CodeColumn
    End Function

    Friend Function GetComboBox1() As System.Windows.Forms.ComboBox
        Return ComboBox1
    End Function

    Friend Function GetConfirmButton() As System.Windows.Forms.Button
        Return ConfirmButton
    End Function

    Friend Function GetContentPanel() As System.Windows.Forms.Panel
        Return ContentPanel
    End Function

    Friend Function GetContentPanel2() As System.Windows.Forms.Panel
        Return ContentPanel2
    End Function

    Friend Function GetDefaultCheckBox() As System.Windows.Forms.CheckBox
        Return DefaultCheckBox
    End Function

    Friend Function GetDescriptionLabel() As System.Windows.Forms.Label
        Return DescriptionLabel
    End Function

    Friend Function GetDescriptionLabel2() As System.Windows.Forms.Label
        Return DescriptionLabel2
    End Function

    Friend Function GetDetailGrid() As System.Windows.Forms.DataGridView
        Return DetailGrid
    End Function

    Friend Function GetDetailsTab() As System.Windows.Forms.TabPage
        Return DetailsTab
    End Function

    Friend Function GetDiscountColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return DiscountColumn
    End Function

    Friend Function GetEnableCheckBox() As System.Windows.Forms.CheckBox
        Return EnableCheckBox
    End Function

    Friend Function GetEnableCheckBox2() As System.Windows.Forms.CheckBox
        Return EnableCheckBox2
    End Function

    Friend Function GetEnableCheckBox3() As System.Windows.Forms.CheckBox
        Return EnableCheckBox3
    End Function

    Friend Function GetEnabledColumn() As System.Windows.Forms.DataGridViewCheckBoxColumn
        Return EnabledColumn
    End Function

    Friend Function GetEndColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return EndColumn
    End Function

    Friend Function GetErrorLabel() As System.Windows.Forms.Label
        Return ErrorLabel
    End Function

    Friend Function GetFooterPanel() As System.Windows.Forms.Panel
        Return FooterPanel
    End Function

    Friend Function GetFooterPanel2() As System.Windows.Forms.Panel
        Return FooterPanel2
    End Function

    Friend Function GetGridPanel() As System.Windows.Forms.Panel
        Return GridPanel
    End Function

    Friend Function GetHeaderLabel() As System.Windows.Forms.Label
        Return HeaderLabel
    End Function

    Friend Function GetHeaderPanel() As System.Windows.Forms.Panel
        Return HeaderPanel
    End Function

    Friend Function GetHeaderPanel2() As System.Windows.Forms.Panel
        Return HeaderPanel2
    End Function

    Friend Function GetHintLabel() As System.Windows.Forms.Label
        Return HintLabel
    End Function

    Friend Function GetHintLabel2() As System.Windows.Forms.Label
        Return HintLabel2
    End Function

    Friend Function GetImageList1() As System.Windows.Forms.ImageList
        Return ImageList1
    End Function

    Friend Function GetIndexColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return IndexColumn
    End Function

    Friend Function GetInputPanel() As System.Windows.Forms.Panel
        Return InputPanel
    End Function

    Friend Function GetLabel1() As System.Windows.Forms.Label
        Return Label1
    End Function

    Friend Function GetLabel10() As System.Windows.Forms.Label
        Return Label10
    End Function

    Friend Function GetLabel2() As System.Windows.Forms.Label
        Return Label2
    End Function

    Friend Function GetLabel3() As System.Windows.Forms.Label
        Return Label3
    End Function

    Friend Function GetLabel4() As System.Windows.Forms.Label
        Return Label4
    End Function

    Friend Function GetLabel5() As System.Windows.Forms.Label
        Return Label5
    End Function

    Friend Function GetLabel6() As System.Windows.Forms.Label
        Return Label6
    End Function

    Friend Function GetLabel7() As System.Windows.Forms.Label
        Return Label7
    End Function

    Friend Function GetLabel8() As System.Windows.Forms.Label
        Return Label8
    End Function

    Friend Function GetLabel9() As System.Windows.Forms.Label
        Return Label9
    End Function

    Friend Function GetLabelColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return LabelColumn
    End Function

    Friend Function GetStoreSelectComboBox() As System.Windows.Forms.ComboBox
        Return StoreSelectComboBox
    End Function

    Friend Function GetLimitInput() As NumberInputControl.NumberInput
        Return LimitInput
    End Function

    Friend Function GetLimitUpDown() As System.Windows.Forms.NumericUpDown
        Return LimitUpDown
    End Function

    Friend Function GetMaximumCheckBox() As System.Windows.Forms.CheckBox
        Return MaximumCheckBox
    End Function

    Friend Function GetMaxInput() As NumberInputControl.NumberInput
        Return MaxInput
    End Function

    Friend Function GetMemoColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return MemoColumn
    End Function

    Friend Function GetMinimumCheckBox() As System.Windows.Forms.CheckBox
        Return MinimumCheckBox
    End Function

    Friend Function GetMinimumInput() As NumberInputControl.NumberInput
        Return MinimumInput
    End Function

    Friend Function GetModeComboBox() As System.Windows.Forms.ComboBox
        Return ModeComboBox
    End Function

    Friend Function GetNameColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return NameColumn
    End Function

    Friend Function GetNameColumn2() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return NameColumn2
    End Function

    Friend Function GetNoteLabel() As System.Windows.Forms.Label
        Return NoteLabel
    End Function

    Friend Function GetNumberInput1() As NumberInputControl.NumberInput
        Return NumberInput1
    End Function

    Friend Function GetNumberInput2() As NumberInputControl.NumberInput
        Return NumberInput2
    End Function

    Friend Function GetNumericUpDown1() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown1
    End Function

    Friend Function GetNumericUpDown2() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown2
    End Function

    Friend Function GetNumericUpDown3() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown3
    End Function

    Friend Function GetNumericUpDown4() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown4
    End Function

    Friend Function GetNumericUpDown5() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown5
    End Function

    Friend Function GetNumericUpDown6() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown6
    End Function

    Friend Function GetNumericUpDown7() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown7
    End Function

    Friend Function GetNumericUpDown8() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown8
    End Function

    Friend Function GetNumericUpDown9() As System.Windows.Forms.NumericUpDown
        Return NumericUpDown9
    End Function

    Friend Function GetOffsetInput() As NumberInputControl.NumberInput
        Return OffsetInput
    End Function

    Friend Function GetOptionLabel() As System.Windows.Forms.Label
        Return OptionLabel
    End Function

    Friend Function GetOptionsPanel() As System.Windows.Forms.Panel
        Return OptionsPanel
    End Function

    Friend Function GetOptionsPanel2() As System.Windows.Forms.Panel
        Return OptionsPanel2
    End Function

    Friend Function GetPercentLabel() As System.Windows.Forms.Label
        Return PercentLabel
    End Function

    Friend Function GetPrefixLabel() As System.Windows.Forms.Label
        Return PrefixLabel
    End Function

    Friend Function GetRangeLabel() As System.Windows.Forms.Label
        Return RangeLabel
    End Function

    Friend Function GetRateColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return RateColumn
    End Function

    Friend Function GetRateGrid() As System.Windows.Forms.DataGridView
        Return RateGrid
    End Function

    Friend Function GetRateInput() As NumberInputControl.NumberInput
        Return RateInput
    End Function

    Friend Function GetRateLabel() As System.Windows.Forms.Label
        Return RateLabel
    End Function

    Friend Function GetRateLabel2() As System.Windows.Forms.Label
        Return RateLabel2
    End Function

    Friend Function GetRateUpDown() As System.Windows.Forms.NumericUpDown
        Return RateUpDown
    End Function

    Friend Function GetEditRatesButton2() As System.Windows.Forms.Button
        Return EditRatesButton2
    End Function

    Friend Function GetRoundCheckBox() As System.Windows.Forms.CheckBox
        Return RoundCheckBox
    End Function

    Friend Function GetStoreListGrid() As System.Windows.Forms.DataGridView
        Return StoreListGrid
    End Function

    Friend Function GetSaveButton() As System.Windows.Forms.Button
        Return SaveButton
    End Function

    Friend Function GetSaveButton2() As System.Windows.Forms.Button
        Return SaveButton2
    End Function

    Friend Function GetSelectColumn() As System.Windows.Forms.DataGridViewCheckBoxColumn
        Return SelectColumn
    End Function

    Friend Function GetShopDataGrid() As System.Windows.Forms.DataGridView
        Return ShopDataGrid
    End Function

    Friend Function GetStartColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return StartColumn
    End Function

    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return StatusLabel
    End Function

    Friend Function GetStatusLabel2() As System.Windows.Forms.Label
        Return StatusLabel2
    End Function

    Friend Function GetStepUpDown() As System.Windows.Forms.NumericUpDown
        Return StepUpDown
    End Function

    Friend Function GetSuffixLabel() As System.Windows.Forms.Label
        Return SuffixLabel
    End Function

    Friend Function GetSuffixLabel2() As System.Windows.Forms.Label
        Return SuffixLabel2
    End Function

    Friend Function GetSummaryLabel() As System.Windows.Forms.Label
        Return SummaryLabel
    End Function

    Friend Function GetSurchargeCheckBox() As System.Windows.Forms.CheckBox
        Return SurchargeCheckBox
    End Function

    Friend Function GetSurchargeColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return SurchargeColumn
    End Function

    Friend Function GetSurchargeGrid() As System.Windows.Forms.DataGridView
        Return SurchargeGrid
    End Function

    Friend Function GetSurchargeGrid2() As System.Windows.Forms.DataGridView
        Return SurchargeGrid2
    End Function

    Friend Function GetSurchargeLabel() As System.Windows.Forms.Label
        Return SurchargeLabel
    End Function

    Friend Function GetTabControl1() As System.Windows.Forms.TabControl
        Return TabControl1
    End Function

    Friend Function GetTabPage1() As System.Windows.Forms.TabPage
        Return TabPage1
    End Function

    Friend Function GetTabPage2() As System.Windows.Forms.TabPage
        Return TabPage2
    End Function

    Friend Function GetTailPanel() As System.Windows.Forms.Panel
        Return TailPanel
    End Function

    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return TitleLabel
    End Function

    Friend Function GetTitleLabel2() As System.Windows.Forms.Label
        Return TitleLabel2
    End Function

    Friend Function GetTitleLabel3() As System.Windows.Forms.Label
        Return TitleLabel3
    End Function

    Friend Function GetTotalColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return TotalColumn
    End Function

    Friend Function GetTotalsGrid() As System.Windows.Forms.DataGridView
        Return TotalsGrid
    End Function

    Friend Function GetTypeComboBox() As System.Windows.Forms.ComboBox
        Return TypeComboBox
    End Function

    Friend Function GetUnitColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return UnitColumn
    End Function

    Friend Function GetUnitLabel() As System.Windows.Forms.Label
        Return UnitLabel
    End Function

    Friend Function GetUnitLabel2() As System.Windows.Forms.Label
        Return UnitLabel2
    End Function

    Friend Function GetUnitLabel3() As System.Windows.Forms.Label
        Return UnitLabel3
    End Function

    Friend Function GetValueColumn() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return ValueColumn
    End Function

    Friend Function GetValueColumn2() As System.Windows.Forms.DataGridViewTextBoxColumn
        Return ValueColumn2
    End Function

    Friend Function GetValueLabel() As System.Windows.Forms.Label
        Return ValueLabel
    End Function

    Friend Sub SetActionPanel(value As System.Windows.Forms.Panel)
        ActionPanel = value
    End Sub

    Friend Sub SetActiveCheckBox(value As System.Windows.Forms.CheckBox)
        ActiveCheckBox = value
    End Sub

    Friend Sub SetAmountInput(value As NumberInputControl.NumberInput)
        AmountInput = value
    End Sub

    Friend Sub SetAmountLabel(value As System.Windows.Forms.Label)
        AmountLabel = value
    End Sub

    Friend Sub SetStoreSearchBox(value As TextBoxHint)
        StoreSearchBox = value
    End Sub

    Friend Sub SetAmountUpDown(value As System.Windows.Forms.NumericUpDown)
        AmountUpDown = value
    End Sub

    Friend Sub SetSelectAllButton2(value As System.Windows.Forms.Button)
        SelectAllButton2 = value
    End Sub

    Friend Sub SetApplyButton2(value As System.Windows.Forms.Button)
        ApplyButton2 = value
    End Sub

    Friend Sub SetBaseInput(value As NumberInputControl.NumberInput)
        BaseInput = value
    End Sub

    Friend Sub SetButton1(value As System.Windows.Forms.Button)
        Button1 = value
    End Sub

    Friend Sub SetButton2(value As System.Windows.Forms.Button)
        Button2 = value
    End Sub

    Friend Sub SetButton3(value As System.Windows.Forms.Button)
        Button3 = value
    End Sub

    Friend Sub SetButton4(value As System.Windows.Forms.Button)
        Button4 = value
    End Sub

    Friend Sub SetButton5(value As System.Windows.Forms.Button)
        Button5 = value
    End Sub

    Friend Sub SetButton6(value As System.Windows.Forms.Button)
        Button6 = value
    End Sub

    Friend Sub SetButton7(value As System.Windows.Forms.Button)
        Button7 = value
    End Sub

    Friend Sub SetButtonPanel(value As System.Windows.Forms.Panel)
        ButtonPanel = value
    End Sub

    Friend Sub SetButtonPanel2(value As System.Windows.Forms.Panel)
        ButtonPanel2 = value
    End Sub

    Friend Sub SetCancelButton(value As System.Windows.Forms.Button)
        CancelButton = value
    End Sub

    Friend Sub SetSaveRatesButton2(value As System.Windows.Forms.Button)
        SaveRatesButton2 = value
    End Sub

    Friend Sub SetSelectAllButton(value As System.Windows.Forms.Button)
        SelectAllButton = value
    End Sub

    Friend Sub SetCaptionLabel(value As System.Windows.Forms.Label)
        CaptionLabel = value
    End Sub

    Friend Sub SetCheckBox1(value As System.Windows.Forms.CheckBox)
        CheckBox1 = value
    End Sub

    Friend Sub SetCheckBox2(value As System.Windows.Forms.CheckBox)
        CheckBox2 = value
    End Sub

    Friend Sub SetCheckBox3(value As System.Windows.Forms.CheckBox)
        CheckBox3 = value
    End Sub

    Friend Sub SetEditRatesButton(value As System.Windows.Forms.Button)
        EditRatesButton = value
    End Sub

    Friend Sub SetCancelSelectionButton(value As System.Windows.Forms.Button)
        CancelSelectionButton = value
    End Sub

    Friend Sub SetCodeColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        CodeColumn = value
    End Sub

    Friend Sub SetComboBox1(value As System.Windows.Forms.ComboBox)
        ComboBox1 = value
    End Sub

    Friend Sub SetConfirmButton(value As System.Windows.Forms.Button)
        ConfirmButton = value
    End Sub

    Friend Sub SetConfirmButtonHandler(value As System.Windows.Forms.Button)
        ConfirmButtonHandler = value
    End Sub

    Friend Sub SetContentPanel(value As System.Windows.Forms.Panel)
        ContentPanel = value
    End Sub

    Friend Sub SetContentPanel2(value As System.Windows.Forms.Panel)
        ContentPanel2 = value
    End Sub

    Friend Sub SetDefaultCheckBox(value As System.Windows.Forms.CheckBox)
        DefaultCheckBox = value
    End Sub

    Friend Sub SetDescriptionLabel(value As System.Windows.Forms.Label)
        DescriptionLabel = value
    End Sub

    Friend Sub SetDescriptionLabel2(value As System.Windows.Forms.Label)
        DescriptionLabel2 = value
    End Sub

    Friend Sub SetDetailGrid(value As System.Windows.Forms.DataGridView)
        DetailGrid = value
    End Sub

    Friend Sub SetDetailsTab(value As System.Windows.Forms.TabPage)
        DetailsTab = value
    End Sub

    Friend Sub SetDiscountColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        DiscountColumn = value
    End Sub

    Friend Sub SetEnableCheckBox(value As System.Windows.Forms.CheckBox)
        EnableCheckBox = value
    End Sub

    Friend Sub SetEnableCheckBox2(value As System.Windows.Forms.CheckBox)
        EnableCheckBox2 = value
    End Sub

    Friend Sub SetEnableCheckBox3(value As System.Windows.Forms.CheckBox)
        EnableCheckBox3 = value
    End Sub

    Friend Sub SetEnabledColumn(value As System.Windows.Forms.DataGridViewCheckBoxColumn)
        EnabledColumn = value
    End Sub

    Friend Sub SetEndColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        EndColumn = value
    End Sub

    Friend Sub SetErrorLabel(value As System.Windows.Forms.Label)
        ErrorLabel = value
    End Sub

    Friend Sub SetFooterPanel(value As System.Windows.Forms.Panel)
        FooterPanel = value
    End Sub

    Friend Sub SetFooterPanel2(value As System.Windows.Forms.Panel)
        FooterPanel2 = value
    End Sub

    Friend Sub SetGridPanel(value As System.Windows.Forms.Panel)
        GridPanel = value
    End Sub

    Friend Sub SetHeaderLabel(value As System.Windows.Forms.Label)
        HeaderLabel = value
    End Sub

    Friend Sub SetHeaderPanel(value As System.Windows.Forms.Panel)
        HeaderPanel = value
    End Sub

    Friend Sub SetHeaderPanel2(value As System.Windows.Forms.Panel)
        HeaderPanel2 = value
    End Sub

    Friend Sub SetHintLabel(value As System.Windows.Forms.Label)
        HintLabel = value
    End Sub

    Friend Sub SetHintLabel2(value As System.Windows.Forms.Label)
        HintLabel2 = value
    End Sub

    Friend Sub SetImageList1(value As System.Windows.Forms.ImageList)
        ImageList1 = value
    End Sub

    Friend Sub SetIndexColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        IndexColumn = value
    End Sub

    Friend Sub SetInputPanel(value As System.Windows.Forms.Panel)
        InputPanel = value
    End Sub

    Friend Sub SetLabel1(value As System.Windows.Forms.Label)
        Label1 = value
    End Sub

    Friend Sub SetLabel10(value As System.Windows.Forms.Label)
        Label10 = value
    End Sub

    Friend Sub SetLabel2(value As System.Windows.Forms.Label)
        Label2 = value
    End Sub

    Friend Sub SetLabel3(value As System.Windows.Forms.Label)
        Label3 = value
    End Sub

    Friend Sub SetLabel4(value As System.Windows.Forms.Label)
        Label4 = value
    End Sub

    Friend Sub SetLabel5(value As System.Windows.Forms.Label)
        Label5 = value
    End Sub

    Friend Sub SetLabel6(value As System.Windows.Forms.Label)
        Label6 = value
    End Sub

    Friend Sub SetLabel7(value As System.Windows.Forms.Label)
        Label7 = value
    End Sub

    Friend Sub SetLabel8(value As System.Windows.Forms.Label)
        Label8 = value
    End Sub

    Friend Sub SetLabel9(value As System.Windows.Forms.Label)
        Label9 = value
    End Sub

    Friend Sub SetLabelColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        LabelColumn = value
    End Sub

    Friend Sub SetStoreSelectComboBox(value As System.Windows.Forms.ComboBox)
        StoreSelectComboBox = value
    End Sub

    Friend Sub SetLimitInput(value As NumberInputControl.NumberInput)
        LimitInput = value
    End Sub

    Friend Sub SetLimitUpDown(value As System.Windows.Forms.NumericUpDown)
        LimitUpDown = value
    End Sub

    Friend Sub SetMaximumCheckBox(value As System.Windows.Forms.CheckBox)
        MaximumCheckBox = value
    End Sub

    Friend Sub SetMaxInput(value As NumberInputControl.NumberInput)
        MaxInput = value
    End Sub

    Friend Sub SetMemoColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        MemoColumn = value
    End Sub

    Friend Sub SetMinimumCheckBox(value As System.Windows.Forms.CheckBox)
        MinimumCheckBox = value
    End Sub

    Friend Sub SetMinimumInput(value As NumberInputControl.NumberInput)
        MinimumInput = value
    End Sub

    Friend Sub SetModeComboBox(value As System.Windows.Forms.ComboBox)
        ModeComboBox = value
    End Sub

    Friend Sub SetNameColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        NameColumn = value
    End Sub

    Friend Sub SetNameColumn2(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        NameColumn2 = value
    End Sub

    Friend Sub SetNoteLabel(value As System.Windows.Forms.Label)
        NoteLabel = value
    End Sub

    Friend Sub SetNumberInput1(value As NumberInputControl.NumberInput)
        NumberInput1 = value
    End Sub

    Friend Sub SetNumberInput2(value As NumberInputControl.NumberInput)
        NumberInput2 = value
    End Sub

    Friend Sub SetNumericUpDown1(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown1 = value
    End Sub

    Friend Sub SetNumericUpDown2(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown2 = value
    End Sub

    Friend Sub SetNumericUpDown3(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown3 = value
    End Sub

    Friend Sub SetNumericUpDown4(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown4 = value
    End Sub

    Friend Sub SetNumericUpDown5(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown5 = value
    End Sub

    Friend Sub SetNumericUpDown6(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown6 = value
    End Sub

    Friend Sub SetNumericUpDown7(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown7 = value
    End Sub

    Friend Sub SetNumericUpDown8(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown8 = value
    End Sub

    Friend Sub SetNumericUpDown9(value As System.Windows.Forms.NumericUpDown)
        NumericUpDown9 = value
    End Sub

    Friend Sub SetOffsetInput(value As NumberInputControl.NumberInput)
        OffsetInput = value
    End Sub

    Friend Sub SetOptionLabel(value As System.Windows.Forms.Label)
        OptionLabel = value
    End Sub

    Friend Sub SetOptionsPanel(value As System.Windows.Forms.Panel)
        OptionsPanel = value
    End Sub

    Friend Sub SetOptionsPanel2(value As System.Windows.Forms.Panel)
        OptionsPanel2 = value
    End Sub

    Friend Sub SetPercentLabel(value As System.Windows.Forms.Label)
        PercentLabel = value
    End Sub

    Friend Sub SetPrefixLabel(value As System.Windows.Forms.Label)
        PrefixLabel = value
    End Sub

    Friend Sub SetRangeLabel(value As System.Windows.Forms.Label)
        RangeLabel = value
    End Sub

    Friend Sub SetRateColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        RateColumn = value
    End Sub

    Friend Sub SetRateGrid(value As System.Windows.Forms.DataGridView)
        RateGrid = value
    End Sub

    Friend Sub SetRateInput(value As NumberInputControl.NumberInput)
        RateInput = value
    End Sub

    Friend Sub SetRateLabel(value As System.Windows.Forms.Label)
        RateLabel = value
    End Sub

    Friend Sub SetRateLabel2(value As System.Windows.Forms.Label)
        RateLabel2 = value
    End Sub

    Friend Sub SetRateUpDown(value As System.Windows.Forms.NumericUpDown)
        RateUpDown = value
    End Sub

    Friend Sub SetEditRatesButton2(value As System.Windows.Forms.Button)
        EditRatesButton2 = value
    End Sub

    Friend Sub SetResultGrid(value As System.Windows.Forms.DataGridView)
        ResultGrid = value
    End Sub

    Friend Sub SetRoundCheckBox(value As System.Windows.Forms.CheckBox)
        RoundCheckBox = value
    End Sub

    Friend Sub SetStoreListGrid(value As System.Windows.Forms.DataGridView)
        StoreListGrid = value
    End Sub

    Friend Sub SetSaveButton(value As System.Windows.Forms.Button)
        SaveButton = value
    End Sub

    Friend Sub SetSaveButton2(value As System.Windows.Forms.Button)
        SaveButton2 = value
    End Sub

    Friend Sub SetSectionPanel(value As System.Windows.Forms.Panel)
        SectionPanel = value
    End Sub

    Friend Sub SetSelectColumn(value As System.Windows.Forms.DataGridViewCheckBoxColumn)
        SelectColumn = value
    End Sub

    Friend Sub SetShopDataGrid(value As System.Windows.Forms.DataGridView)
        ShopDataGrid = value
    End Sub

    Friend Sub SetStartColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        StartColumn = value
    End Sub

    Friend Sub SetStatusLabel(value As System.Windows.Forms.Label)
        StatusLabel = value
    End Sub

    Friend Sub SetStatusLabel2(value As System.Windows.Forms.Label)
        StatusLabel2 = value
    End Sub

    Friend Sub SetStepUpDown(value As System.Windows.Forms.NumericUpDown)
        StepUpDown = value
    End Sub

    Friend Sub SetSuffixLabel(value As System.Windows.Forms.Label)
        SuffixLabel = value
    End Sub

    Friend Sub SetSuffixLabel2(value As System.Windows.Forms.Label)
        SuffixLabel2 = value
    End Sub

    Friend Sub SetSummaryLabel(value As System.Windows.Forms.Label)
        SummaryLabel = value
    End Sub

    Friend Sub SetSurchargeCheckBox(value As System.Windows.Forms.CheckBox)
        SurchargeCheckBox = value
    End Sub

    Friend Sub SetSurchargeColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        SurchargeColumn = value
    End Sub

    Friend Sub SetSurchargeGrid(value As System.Windows.Forms.DataGridView)
        SurchargeGrid = value
    End Sub

    Friend Sub SetSurchargeGrid2(value As System.Windows.Forms.DataGridView)
        SurchargeGrid2 = value
    End Sub

    Friend Sub SetSurchargeLabel(value As System.Windows.Forms.Label)
        SurchargeLabel = value
    End Sub

    Friend Sub SetTabControl1(value As System.Windows.Forms.TabControl)
        TabControl1 = value
    End Sub

    Friend Sub SetTabPage1(value As System.Windows.Forms.TabPage)
        TabPage1 = value
    End Sub

    Friend Sub SetTabPage2(value As System.Windows.Forms.TabPage)
        TabPage2 = value
    End Sub

    Friend Sub SetTitleLabel(value As System.Windows.Forms.Label)
        TitleLabel = value
    End Sub

    Friend Sub SetTitleLabel2(value As System.Windows.Forms.Label)
        TitleLabel2 = value
    End Sub

    Friend Sub SetTitleLabel3(value As System.Windows.Forms.Label)
        TitleLabel3 = value
    End Sub

    Friend Sub SetTotalColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        TotalColumn = value
    End Sub

    Friend Sub SetTypeComboBox(value As System.Windows.Forms.ComboBox)
        TypeComboBox = value
    End Sub

    Friend Sub SetUnitColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        UnitColumn = value
    End Sub

    Friend Sub SetUnitLabel(value As System.Windows.Forms.Label)
        UnitLabel = value
    End Sub

    Friend Sub SetUnitLabel2(value As System.Windows.Forms.Label)
        UnitLabel2 = value
    End Sub

    Friend Sub SetUnitLabel3(value As System.Windows.Forms.Label)
        UnitLabel3 = value
    End Sub

    Friend Sub SetValueColumn(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        ValueColumn = value
    End Sub

    Friend Sub SetValueColumn2(value As System.Windows.Forms.DataGridViewTextBoxColumn)
        ValueColumn2 = value
    End Sub

    Friend Sub SetValueLabel(value As System.Windows.Forms.Label)
        ValueLabel = value
    End Sub

    ' Hooks the handlers that nothing wired to the controls and events their names and bodies serve.
    ' Each tab's buttons are told apart by the first commit's fields (frm__0_설정_방식_할증설정하기.vb): the view adds
    ' each container's children in the reverse order of those declarations, so Button4/Button5 are
    ' btn설정저장/btn설정취소 (their creation also lines up with the declarations by type), Button7/Button8
    ' btn상점설정저장하기/btn상점설정나가기, SaveButton/CancelButton their _A copies on the totals tab, and
    ' ApplyButton2/CancelSelectionButton btn_그룹선택/btn_선택취소. SelectAllButton and SelectAllButton2 sit on the
    ' header of the check-box grid under them: the select-all buttons (btn모두선택, btn시간할증모두선택).
    Private Sub WireHandlers()
        AddHandler Me.Load, AddressOf HandleFormLoad
        AddHandler DefaultCheckBox.Click, AddressOf OnLevel1Clicked
        AddHandler CheckBox3.Click, AddressOf OnLevel2Clicked
        AddHandler EnableCheckBox2.Click, AddressOf OnLevel3Clicked
        AddHandler SurchargeCheckBox.Click, AddressOf OnApplyRate1Click
        AddHandler EnableCheckBox3.Click, AddressOf OnApplyRate2Click
        AddHandler ActiveCheckBox.Click, AddressOf OnApplyRate3Click
        AddHandler MinimumCheckBox.Click, AddressOf OnMode1ToggleClick
        AddHandler RoundCheckBox.Click, AddressOf OnMode2ToggleClick
        AddHandler MaximumCheckBox.Click, AddressOf OnMode3ToggleClick
        AddHandler Button8.Click, AddressOf OnCloseClicked
        AddHandler CancelButton.Click, AddressOf OnCancelClick
        AddHandler Button5.Click, AddressOf OnCloseButtonClick
        AddHandler EditRatesButton.Click, AddressOf EnableEditing
        AddHandler SaveButton2.Click, AddressOf OnSaveSelectedRates
        AddHandler EditRatesButton2.Click, AddressOf OnEditModeEnter
        AddHandler SaveRatesButton2.Click, AddressOf OnEditModeSave
        AddHandler Button7.Click, AddressOf SaveSurcharges
        AddHandler SaveButton.Click, AddressOf SaveSelectedRows
        AddHandler Button4.Click, AddressOf ApplyToAllRows
        AddHandler CancelSelectionButton.Click, AddressOf OnClearRatesClicked
        AddHandler ModeComboBox.SelectedIndexChanged, AddressOf OnFirstComboChanged
        AddHandler TypeComboBox.SelectedIndexChanged, AddressOf OnSecondComboChanged
        AddHandler StoreSelectComboBox.SelectedIndexChanged, AddressOf OnSearchSelectRows
        AddHandler StoreSearchBox.KeyUp, AddressOf OnSearchKeyUp
        AddHandler GetTotalsGrid().CellMouseClick, AddressOf OnCellMouseClickShowStore
        AddHandler GetTotalsGrid().CellMouseDown, AddressOf OnCellMouseDown
        AddHandler SurchargeGrid.CellMouseDown, AddressOf OnGridCellMouseDown
        AddHandler SelectAllButton.MouseClick, AddressOf OnToggleAllRowsA
        AddHandler SelectAllButton2.MouseClick, AddressOf OnToggleAllRowsB
    End Sub

End Class
End Namespace
