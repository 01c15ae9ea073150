Namespace ZENNENO
Partial Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ExcelExportButton = New System.Windows.Forms.Button()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.OptionComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SettingsTabs = New System.Windows.Forms.TabControl()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.GetCategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.GetRemarkLabel = New System.Windows.Forms.Label()
        Me.GetDetailPanel2 = New System.Windows.Forms.Panel()
        Me.GetPeriodLabel = New System.Windows.Forms.Label()
        Me.GetTotalLabel = New System.Windows.Forms.Label()
        Me.GetPaymentComboBox = New System.Windows.Forms.ComboBox()
        Me.GetAgencyCombo = New System.Windows.Forms.ComboBox()
        Me.GetSourceComboBox = New System.Windows.Forms.ComboBox()
        Me.GetSearchDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.GetUnitLabel = New System.Windows.Forms.Label()
        Me.GetStatusLabel2 = New System.Windows.Forms.Label()
        Me.GetButtonPanel = New System.Windows.Forms.Panel()
        Me.GetSearchBox = New TextBoxHint()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.ShowAllButton = New System.Windows.Forms.Button()
        Me.GetEnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.SettingsSearchButton = New System.Windows.Forms.Button()
        Me.GetMemoTextBox = New System.Windows.Forms.TextBox()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.GetErrorLabel = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.ExpenseGrid = New System.Windows.Forms.DataGridView()
        Me.OptionGrid = New System.Windows.Forms.DataGridView()
        Me.AmountLabel2 = New System.Windows.Forms.Label()
        Me.GetHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ItemGrid = New System.Windows.Forms.DataGridView()
        Me.GetSummaryGrid = New System.Windows.Forms.DataGridView()
        Me.SummaryGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        Me.PreviewPanel = New System.Windows.Forms.Panel()
        Me.GetTotalLabel2 = New System.Windows.Forms.Label()
        Me.PurchaseVendorButton = New System.Windows.Forms.Button()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.CurrencyLabel = New System.Windows.Forms.Label()
        Me.CategoryBox = New System.Windows.Forms.ComboBox()
        Me.TypeBox = New System.Windows.Forms.ComboBox()
        Me.SaveExpenseListButton = New System.Windows.Forms.Button()
        Me.CloseButton2 = New System.Windows.Forms.Button()
        Me.HeaderPanel2 = New System.Windows.Forms.Panel()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.HintLabel2 = New System.Windows.Forms.Label()
        Me.GetDetailPanel = New System.Windows.Forms.Panel()
        Me.GetAmountInput2 = New NumberInputControl.NumberInput()
        Me.NoteLabel2 = New System.Windows.Forms.Label()
        Me.LimitInput = New NumberInputControl.NumberInput()
        Me.GetLimitLabel = New System.Windows.Forms.Label()
        Me.GetLimitInput = New NumberInputControl.NumberInput()
        Me.FooterPanel2 = New System.Windows.Forms.Panel()
        Me.SaveButton2 = New System.Windows.Forms.Button()
        Me.ButtonPanel2 = New System.Windows.Forms.Panel()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.RateInput = New NumberInputControl.NumberInput()
        Me.ContentPanel2 = New System.Windows.Forms.Panel()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.TaxInput = New NumberInputControl.NumberInput()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.GetAmountInput = New NumberInputControl.NumberInput()
        Me.GetNoteLabel = New System.Windows.Forms.Label()
        Me.GetAmountLabel = New System.Windows.Forms.Label()
        Me.GetRateLabel = New System.Windows.Forms.Label()
        Me.GetOptionsPanel = New System.Windows.Forms.Panel()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.GetOkButton = New System.Windows.Forms.Button()
        Me.GetDescriptionLabel = New System.Windows.Forms.Label()
        Me.GetDateLabel = New System.Windows.Forms.Label()
        Me.GetTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.GetMonthComboBox = New System.Windows.Forms.ComboBox()
        Me.GetDayCountButton = New System.Windows.Forms.Button()
        Me.GetDayCountInput = New NumberInputControl.NumberInput()
        Me.GetStartDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.GetEndDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.GetHintLabel = New System.Windows.Forms.Label()
        Me.GetNameTextBox = New System.Windows.Forms.TextBox()
        Me.GetCodeLabel = New System.Windows.Forms.Label()
        Me.GetCurrencyLabel = New System.Windows.Forms.Label()
        Me.GetSummaryLabel = New System.Windows.Forms.Label()
        Me.GetItemsGrid = New System.Windows.Forms.DataGridView()
        Me.OptionsTab = New System.Windows.Forms.TabPage()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.OptionsGrid = New System.Windows.Forms.DataGridView()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CurrencyComboBox = New System.Windows.Forms.ComboBox()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.AmountTextBox = New System.Windows.Forms.TextBox()
        Me.DateMaskedBox = New System.Windows.Forms.MaskedTextBox()
        Me.TimeMaskedBox = New System.Windows.Forms.MaskedTextBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.AddButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.GetFooterPanel = New System.Windows.Forms.Panel()
        Me.GetCloseButton = New System.Windows.Forms.Button()
        Me.GetTypeCombo = New System.Windows.Forms.ComboBox()
        Me.SettingsTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.GetDetailPanel2.SuspendLayout()
        Me.GetButtonPanel.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreviewPanel.SuspendLayout()
        Me.HeaderPanel2.SuspendLayout()
        Me.GetDetailPanel.SuspendLayout()
        Me.FooterPanel2.SuspendLayout()
        Me.ButtonPanel2.SuspendLayout()
        Me.ContentPanel2.SuspendLayout()
        Me.SidePanel.SuspendLayout()
        Me.GetOptionsPanel.SuspendLayout()
        CType(Me.GetItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTab.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        CType(Me.OptionsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputPanel.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.GetFooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExcelExportButton
        '
        Me.ExcelExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExcelExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExcelExportButton.Location = New System.Drawing.Point(808, 16)
        Me.ExcelExportButton.Name = "블럭만들기"
        Me.ExcelExportButton.Size = New System.Drawing.Size(130, 32)
        Me.ExcelExportButton.TabIndex = 405
        Me.ExcelExportButton.Text = "매출목록 블럭화"
        Me.ExcelExportButton.UseVisualStyleBackColor = False
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(866, -35)
        Me.ConfirmButton.Name = "BtnSaveName"
        Me.ConfirmButton.Size = New System.Drawing.Size(90, 31)
        Me.ConfirmButton.TabIndex = 361
        Me.ConfirmButton.Text = "DB로 저장"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'OptionComboBox
        '
        Me.OptionComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptionComboBox.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OptionComboBox.FormattingEnabled = True
        Me.OptionComboBox.Location = New System.Drawing.Point(39, 3)
        Me.OptionComboBox.Name = "cb추가지출_구분명"
        Me.OptionComboBox.Size = New System.Drawing.Size(202, 24)
        Me.OptionComboBox.TabIndex = 339
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CategoryComboBox.Location = New System.Drawing.Point(121, 1)
        Me.CategoryComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CategoryComboBox.Name = "콤보박스3"
        Me.CategoryComboBox.Size = New System.Drawing.Size(238, 24)
        Me.CategoryComboBox.TabIndex = 337
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelButton.Location = New System.Drawing.Point(2, 1)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CancelButton.Name = "삭제버튼"
        Me.CancelButton.Size = New System.Drawing.Size(116, 25)
        Me.CancelButton.TabIndex = 338
        Me.CancelButton.Text = "거래처 삭제"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsTabs.Controls.Add(Me.GeneralTab)
        Me.SettingsTabs.Controls.Add(Me.OptionsTab)
        Me.SettingsTabs.ImageList = Me.IconList
        Me.SettingsTabs.Location = New System.Drawing.Point(2, 35)
        Me.SettingsTabs.Name = "TabControl1"
        Me.SettingsTabs.SelectedIndex = 0
        Me.SettingsTabs.Size = New System.Drawing.Size(1419, 829)
        Me.SettingsTabs.TabIndex = 340
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.ContentPanel)
        Me.GeneralTab.Location = New System.Drawing.Point(4, 39)
        Me.GeneralTab.Name = "TabPage1"
        Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeneralTab.Size = New System.Drawing.Size(1411, 786)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = "옵션설정_매출_주유"
        Me.GeneralTab.UseVisualStyleBackColor = True
        '
        'ContentPanel
        '
        Me.ContentPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentPanel.Controls.Add(Me.GetCategoryComboBox)
        Me.ContentPanel.Controls.Add(Me.GetRemarkLabel)
        Me.ContentPanel.Controls.Add(Me.GetDetailPanel2)
        Me.ContentPanel.Controls.Add(Me.GetAgencyCombo)
        Me.ContentPanel.Controls.Add(Me.GetSourceComboBox)
        Me.ContentPanel.Controls.Add(Me.GetSearchDateMaskBox)
        Me.ContentPanel.Controls.Add(Me.GetUnitLabel)
        Me.ContentPanel.Controls.Add(Me.GetStatusLabel2)
        Me.ContentPanel.Controls.Add(Me.GetButtonPanel)
        Me.ContentPanel.Controls.Add(Me.GetEnabledCheckBox)
        Me.ContentPanel.Controls.Add(Me.SettingsSearchButton)
        Me.ContentPanel.Controls.Add(Me.GetMemoTextBox)
        Me.ContentPanel.Controls.Add(Me.SearchTextBox)
        Me.ContentPanel.Controls.Add(Me.GetErrorLabel)
        Me.ContentPanel.Controls.Add(Me.ErrorLabel)
        Me.ContentPanel.Controls.Add(Me.ExpenseGrid)
        Me.ContentPanel.Controls.Add(Me.OptionGrid)
        Me.ContentPanel.Controls.Add(Me.AmountLabel2)
        Me.ContentPanel.Controls.Add(Me.GetHistoryGrid)
        Me.ContentPanel.Controls.Add(Me.ItemGrid)
        Me.ContentPanel.Controls.Add(Me.GetSummaryGrid)
        Me.ContentPanel.Controls.Add(Me.SummaryGrid)
        Me.ContentPanel.Controls.Add(Me.HistoryGrid)
        Me.ContentPanel.Controls.Add(Me.ApplyButton)
        Me.ContentPanel.Controls.Add(Me.CancelButton2)
        Me.ContentPanel.Controls.Add(Me.PreviewPanel)
        Me.ContentPanel.Controls.Add(Me.SaveExpenseListButton)
        Me.ContentPanel.Controls.Add(Me.CloseButton2)
        Me.ContentPanel.Controls.Add(Me.HeaderPanel2)
        Me.ContentPanel.Controls.Add(Me.FooterPanel2)
        Me.ContentPanel.Controls.Add(Me.GetOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.GetDayCountButton)
        Me.ContentPanel.Controls.Add(Me.GetDayCountInput)
        Me.ContentPanel.Controls.Add(Me.GetStartDateMaskBox)
        Me.ContentPanel.Controls.Add(Me.GetEndDateMaskBox)
        Me.ContentPanel.Controls.Add(Me.GetHintLabel)
        Me.ContentPanel.Controls.Add(Me.GetNameTextBox)
        Me.ContentPanel.Controls.Add(Me.GetCodeLabel)
        Me.ContentPanel.Controls.Add(Me.GetCurrencyLabel)
        Me.ContentPanel.Controls.Add(Me.GetSummaryLabel)
        Me.ContentPanel.Controls.Add(Me.GetItemsGrid)
        Me.ContentPanel.Location = New System.Drawing.Point(1, 3)
        Me.ContentPanel.Name = "Panel6"
        Me.ContentPanel.Size = New System.Drawing.Size(1404, 778)
        Me.ContentPanel.TabIndex = 2
        '
        'GetCategoryComboBox
        '
        Me.GetCategoryComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetCategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetCategoryComboBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCategoryComboBox.FormattingEnabled = True
        Me.GetCategoryComboBox.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(234878), StringTable.StringTable.GetResourceString(234890), StringTable.StringTable.GetResourceString(234900), StringTable.StringTable.GetResourceString(234910), StringTable.StringTable.GetResourceString(234926), ""})
        Me.GetCategoryComboBox.Location = New System.Drawing.Point(123, 486)
        Me.GetCategoryComboBox.Name = "ComboBox56"
        Me.GetCategoryComboBox.Size = New System.Drawing.Size(186, 23)
        Me.GetCategoryComboBox.TabIndex = 470
        '
        'GetRemarkLabel
        '
        Me.GetRemarkLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GetRemarkLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetRemarkLabel.Location = New System.Drawing.Point(775, 6)
        Me.GetRemarkLabel.Name = "ComboBox54"
        Me.GetRemarkLabel.Size = New System.Drawing.Size(66, 23)
        Me.GetRemarkLabel.TabIndex = 534
        Me.GetRemarkLabel.Text = "관리점"
        Me.GetRemarkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDetailPanel2
        '
        Me.GetDetailPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDetailPanel2.Controls.Add(Me.GetPeriodLabel)
        Me.GetDetailPanel2.Controls.Add(Me.GetTotalLabel)
        Me.GetDetailPanel2.Controls.Add(Me.GetPaymentComboBox)
        Me.GetDetailPanel2.Location = New System.Drawing.Point(322, 483)
        Me.GetDetailPanel2.Name = "Panel7"
        Me.GetDetailPanel2.Size = New System.Drawing.Size(139, 27)
        Me.GetDetailPanel2.TabIndex = 466
        Me.GetDetailPanel2.Visible = False
        '
        'GetPeriodLabel
        '
        Me.GetPeriodLabel.Location = New System.Drawing.Point(82, 6)
        Me.GetPeriodLabel.Name = "Label15"
        Me.GetPeriodLabel.Size = New System.Drawing.Size(29, 16)
        Me.GetPeriodLabel.TabIndex = 0
        Me.GetPeriodLabel.Text = "차량"
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.Location = New System.Drawing.Point(3, 7)
        Me.GetTotalLabel.Name = "Label43"
        Me.GetTotalLabel.Size = New System.Drawing.Size(29, 16)
        Me.GetTotalLabel.TabIndex = 0
        Me.GetTotalLabel.Text = "보조"
        '
        'GetPaymentComboBox
        '
        Me.GetPaymentComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetPaymentComboBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetPaymentComboBox.FormattingEnabled = True
        Me.GetPaymentComboBox.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(235074), StringTable.StringTable.GetResourceString(235080), StringTable.StringTable.GetResourceString(235086), StringTable.StringTable.GetResourceString(235092), StringTable.StringTable.GetResourceString(235098), StringTable.StringTable.GetResourceString(235104), StringTable.StringTable.GetResourceString(235110), StringTable.StringTable.GetResourceString(235116), StringTable.StringTable.GetResourceString(235122), StringTable.StringTable.GetResourceString(235128), StringTable.StringTable.GetResourceString(235136), StringTable.StringTable.GetResourceString(235144), StringTable.StringTable.GetResourceString(235152), StringTable.StringTable.GetResourceString(235160), StringTable.StringTable.GetResourceString(235168), StringTable.StringTable.GetResourceString(235176), StringTable.StringTable.GetResourceString(235184), StringTable.StringTable.GetResourceString(235192), StringTable.StringTable.GetResourceString(235200), StringTable.StringTable.GetResourceString(235208), StringTable.StringTable.GetResourceString(235216), StringTable.StringTable.GetResourceString(235224), StringTable.StringTable.GetResourceString(235232), StringTable.StringTable.GetResourceString(235240), StringTable.StringTable.GetResourceString(235248), StringTable.StringTable.GetResourceString(235256), StringTable.StringTable.GetResourceString(235264), StringTable.StringTable.GetResourceString(235272), StringTable.StringTable.GetResourceString(235280), StringTable.StringTable.GetResourceString(235288), StringTable.StringTable.GetResourceString(235296)})
        Me.GetPaymentComboBox.Location = New System.Drawing.Point(32, 2)
        Me.GetPaymentComboBox.Name = "ComboBox5"
        Me.GetPaymentComboBox.Size = New System.Drawing.Size(49, 23)
        Me.GetPaymentComboBox.TabIndex = 27
        '
        'GetAgencyCombo
        '
        Me.GetAgencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetAgencyCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(235334), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAgencyCombo.FormattingEnabled = True
        Me.GetAgencyCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(235342), StringTable.StringTable.GetResourceString(235354), StringTable.StringTable.GetResourceString(235364), StringTable.StringTable.GetResourceString(235374), StringTable.StringTable.GetResourceString(235394), StringTable.StringTable.GetResourceString(235410), StringTable.StringTable.GetResourceString(235426), StringTable.StringTable.GetResourceString(235444)})
        Me.GetAgencyCombo.Location = New System.Drawing.Point(845, 7)
        Me.GetAgencyCombo.Name = StringTable.StringTable.GetResourceString(235458)
        Me.GetAgencyCombo.Size = New System.Drawing.Size(186, 23)
        Me.GetAgencyCombo.TabIndex = 533
        '
        'GetSourceComboBox
        '
        Me.GetSourceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetSourceComboBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSourceComboBox.FormattingEnabled = True
        Me.GetSourceComboBox.Location = New System.Drawing.Point(265, 7)
        Me.GetSourceComboBox.Name = "cb장비_계약분류"
        Me.GetSourceComboBox.Size = New System.Drawing.Size(163, 23)
        Me.GetSourceComboBox.TabIndex = 532
        '
        'GetSearchDateMaskBox
        '
        Me.GetSearchDateMaskBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSearchDateMaskBox.Location = New System.Drawing.Point(85, 7)
        Me.GetSearchDateMaskBox.Mask = "999-99-99999"
        Me.GetSearchDateMaskBox.Name = "cb장비_업체명"
        Me.GetSearchDateMaskBox.Size = New System.Drawing.Size(92, 25)
        Me.GetSearchDateMaskBox.TabIndex = 531
        Me.GetSearchDateMaskBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GetUnitLabel
        '
        Me.GetUnitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetUnitLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetUnitLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetUnitLabel.Location = New System.Drawing.Point(11, 484)
        Me.GetUnitLabel.Name = "Combo119"
        Me.GetUnitLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetUnitLabel.TabIndex = 464
        Me.GetUnitLabel.Text = "개정/복구 옵션"
        Me.GetUnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetStatusLabel2
        '
        Me.GetStatusLabel2.BackColor = System.Drawing.Color.White
        Me.GetStatusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel2.Location = New System.Drawing.Point(5, 6)
        Me.GetStatusLabel2.Name = "Label142"
        Me.GetStatusLabel2.Size = New System.Drawing.Size(78, 26)
        Me.GetStatusLabel2.TabIndex = 530
        Me.GetStatusLabel2.Text = "사업장 코드"
        Me.GetStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetButtonPanel
        '
        Me.GetButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetButtonPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetButtonPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetButtonPanel.Controls.Add(Me.GetSearchBox)
        Me.GetButtonPanel.Controls.Add(Me.DetailGrid)
        Me.GetButtonPanel.Controls.Add(Me.NameLabel)
        Me.GetButtonPanel.Controls.Add(Me.ShowAllButton)
        Me.GetButtonPanel.ForeColor = System.Drawing.Color.Black
        Me.GetButtonPanel.Location = New System.Drawing.Point(1127, 38)
        Me.GetButtonPanel.Name = StringTable.StringTable.GetResourceString(235624)
        Me.GetButtonPanel.Size = New System.Drawing.Size(268, 661)
        Me.GetButtonPanel.TabIndex = 529
        '
        'GetSearchBox
        '
        Me.GetSearchBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSearchBox.HintDetails.HintText = "추가지출 명목 지정"
        Me.GetSearchBox.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        Me.GetSearchBox.Location = New System.Drawing.Point(80, 7)
        Me.GetSearchBox.Name = "TextBox35"
        Me.GetSearchBox.Size = New System.Drawing.Size(122, 22)
        Me.GetSearchBox.TabIndex = 524
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.AllowUserToResizeRows = False
        Me.DetailGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DetailGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DetailGrid.ColumnHeadersHeight = 28
        Me.DetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DetailGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AmountColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DetailGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.DetailGrid.Location = New System.Drawing.Point(13, 32)
        Me.DetailGrid.MultiSelect = False
        Me.DetailGrid.Name = "dgv장비목록"
        Me.DetailGrid.ReadOnly = True
        Me.DetailGrid.RowHeadersVisible = False
        Me.DetailGrid.RowTemplate.Height = 23
        Me.DetailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DetailGrid.Size = New System.Drawing.Size(241, 619)
        Me.DetailGrid.TabIndex = 515
        '
        'AmountColumn
        '
        Me.AmountColumn.HeaderText = "장비목록"
        Me.AmountColumn.Name = "장비목록"
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.Width = 220
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.NameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameLabel.ForeColor = System.Drawing.Color.Black
        Me.NameLabel.Location = New System.Drawing.Point(13, 6)
        Me.NameLabel.Name = "Label139"
        Me.NameLabel.Size = New System.Drawing.Size(66, 23)
        Me.NameLabel.TabIndex = 521
        Me.NameLabel.Text = "장비명"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShowAllButton
        '
        Me.ShowAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShowAllButton.ForeColor = System.Drawing.Color.Black
        Me.ShowAllButton.Location = New System.Drawing.Point(206, 5)
        Me.ShowAllButton.Name = "Button15"
        Me.ShowAllButton.Size = New System.Drawing.Size(48, 25)
        Me.ShowAllButton.TabIndex = 523
        Me.ShowAllButton.Text = "추가"
        Me.ShowAllButton.UseVisualStyleBackColor = False
        '
        'GetEnabledCheckBox
        '
        Me.GetEnabledCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetEnabledCheckBox.AutoSize = True
        Me.GetEnabledCheckBox.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetEnabledCheckBox.ForeColor = System.Drawing.Color.Red
        Me.GetEnabledCheckBox.Location = New System.Drawing.Point(482, 489)
        Me.GetEnabledCheckBox.Name = "Check_저장_취득_시"
        Me.GetEnabledCheckBox.Size = New System.Drawing.Size(202, 16)
        Me.GetEnabledCheckBox.TabIndex = 498
        Me.GetEnabledCheckBox.Text = "경유 저장 / 연료 취득 시 자동 생성"
        Me.GetEnabledCheckBox.UseVisualStyleBackColor = True
        '
        'SettingsSearchButton
        '
        Me.SettingsSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SettingsSearchButton.Location = New System.Drawing.Point(1047, 5)
        Me.SettingsSearchButton.Name = "exBtnDEL"
        Me.SettingsSearchButton.Size = New System.Drawing.Size(268, 28)
        Me.SettingsSearchButton.TabIndex = 527
        Me.SettingsSearchButton.Text = "사업자 및 사업장코드 DB삭제"
        Me.SettingsSearchButton.UseVisualStyleBackColor = False
        '
        'GetMemoTextBox
        '
        Me.GetMemoTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetMemoTextBox.Location = New System.Drawing.Point(652, 7)
        Me.GetMemoTextBox.Name = "TextBox77"
        Me.GetMemoTextBox.Size = New System.Drawing.Size(116, 22)
        Me.GetMemoTextBox.TabIndex = 525
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(497, 8)
        Me.SearchTextBox.Name = "TextBox78"
        Me.SearchTextBox.Size = New System.Drawing.Size(85, 22)
        Me.SearchTextBox.TabIndex = 525
        '
        'GetErrorLabel
        '
        Me.GetErrorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GetErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetErrorLabel.Location = New System.Drawing.Point(594, 7)
        Me.GetErrorLabel.Name = "Label133"
        Me.GetErrorLabel.Size = New System.Drawing.Size(57, 23)
        Me.GetErrorLabel.TabIndex = 524
        Me.GetErrorLabel.Text = "장비선택"
        Me.GetErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ErrorLabel
        '
        Me.ErrorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLabel.Location = New System.Drawing.Point(447, 7)
        Me.ErrorLabel.Name = "Label134"
        Me.ErrorLabel.Size = New System.Drawing.Size(49, 23)
        Me.ErrorLabel.TabIndex = 524
        Me.ErrorLabel.Text = "업체선택"
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExpenseGrid
        '
        Me.ExpenseGrid.AllowUserToAddRows = False
        Me.ExpenseGrid.AllowUserToResizeRows = False
        Me.ExpenseGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpenseGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ExpenseGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ExpenseGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.ExpenseGrid.Location = New System.Drawing.Point(862, 368)
        Me.ExpenseGrid.Name = "dgv장비종류목록1"
        Me.ExpenseGrid.ReadOnly = True
        Me.ExpenseGrid.RowHeadersVisible = False
        Me.ExpenseGrid.RowTemplate.Height = 23
        Me.ExpenseGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ExpenseGrid.Size = New System.Drawing.Size(115, 34)
        Me.ExpenseGrid.TabIndex = 519
        Me.ExpenseGrid.Visible = False
        '
        'OptionGrid
        '
        Me.OptionGrid.AllowUserToAddRows = False
        Me.OptionGrid.AllowUserToResizeRows = False
        Me.OptionGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OptionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.OptionGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OptionGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.OptionGrid.Location = New System.Drawing.Point(732, 366)
        Me.OptionGrid.Name = "DataGridView2"
        Me.OptionGrid.ReadOnly = True
        Me.OptionGrid.RowHeadersVisible = False
        Me.OptionGrid.RowTemplate.Height = 23
        Me.OptionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OptionGrid.Size = New System.Drawing.Size(124, 33)
        Me.OptionGrid.TabIndex = 520
        Me.OptionGrid.Visible = False
        '
        'AmountLabel2
        '
        Me.AmountLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.AmountLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel2.Location = New System.Drawing.Point(193, 7)
        Me.AmountLabel2.Name = "Label121"
        Me.AmountLabel2.Size = New System.Drawing.Size(70, 23)
        Me.AmountLabel2.TabIndex = 516
        Me.AmountLabel2.Text = "장비종류"
        Me.AmountLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetHistoryGrid
        '
        Me.GetHistoryGrid.AllowUserToAddRows = False
        Me.GetHistoryGrid.AllowUserToResizeRows = False
        Me.GetHistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GetHistoryGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetHistoryGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.GetHistoryGrid.Location = New System.Drawing.Point(730, 408)
        Me.GetHistoryGrid.Name = "DataGridView20"
        Me.GetHistoryGrid.ReadOnly = True
        Me.GetHistoryGrid.RowHeadersVisible = False
        Me.GetHistoryGrid.RowTemplate.Height = 23
        Me.GetHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetHistoryGrid.Size = New System.Drawing.Size(126, 34)
        Me.GetHistoryGrid.TabIndex = 514
        Me.GetHistoryGrid.Visible = False
        '
        'ItemGrid
        '
        Me.ItemGrid.AllowUserToAddRows = False
        Me.ItemGrid.AllowUserToResizeRows = False
        Me.ItemGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.ItemGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ItemGrid.DefaultCellStyle = DataGridViewCellStyle10
        Me.ItemGrid.Location = New System.Drawing.Point(861, 408)
        Me.ItemGrid.Name = "DataGridView24"
        Me.ItemGrid.ReadOnly = True
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.RowTemplate.Height = 23
        Me.ItemGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemGrid.Size = New System.Drawing.Size(116, 34)
        Me.ItemGrid.TabIndex = 514
        Me.ItemGrid.Visible = False
        '
        'GetSummaryGrid
        '
        Me.GetSummaryGrid.AllowUserToAddRows = False
        Me.GetSummaryGrid.AllowUserToResizeRows = False
        Me.GetSummaryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetSummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GetSummaryGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetSummaryGrid.DefaultCellStyle = DataGridViewCellStyle12
        Me.GetSummaryGrid.Location = New System.Drawing.Point(376, 368)
        Me.GetSummaryGrid.Name = "DataGridView4"
        Me.GetSummaryGrid.ReadOnly = True
        Me.GetSummaryGrid.RowHeadersVisible = False
        Me.GetSummaryGrid.RowTemplate.Height = 23
        Me.GetSummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetSummaryGrid.Size = New System.Drawing.Size(136, 36)
        Me.GetSummaryGrid.TabIndex = 514
        Me.GetSummaryGrid.Visible = False
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.SummaryGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryGrid.DefaultCellStyle = DataGridViewCellStyle14
        Me.SummaryGrid.Location = New System.Drawing.Point(545, 366)
        Me.SummaryGrid.Name = "Dgv운영매출목록"
        Me.SummaryGrid.ReadOnly = True
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowTemplate.Height = 23
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SummaryGrid.Size = New System.Drawing.Size(136, 36)
        Me.SummaryGrid.TabIndex = 514
        Me.SummaryGrid.Visible = False
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.HistoryGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid.DefaultCellStyle = DataGridViewCellStyle16
        Me.HistoryGrid.Location = New System.Drawing.Point(545, 408)
        Me.HistoryGrid.Name = "Dgv제조매출목록"
        Me.HistoryGrid.ReadOnly = True
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(136, 28)
        Me.HistoryGrid.TabIndex = 514
        Me.HistoryGrid.Visible = False
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ApplyButton.Location = New System.Drawing.Point(775, 741)
        Me.ApplyButton.Name = "Button14"
        Me.ApplyButton.Size = New System.Drawing.Size(90, 31)
        Me.ApplyButton.TabIndex = 486
        Me.ApplyButton.Text = "DB로 저장"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'CancelButton2
        '
        Me.CancelButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CancelButton2.Location = New System.Drawing.Point(11, 741)
        Me.CancelButton2.Name = StringTable.StringTable.GetResourceString(236440)
        Me.CancelButton2.Size = New System.Drawing.Size(110, 32)
        Me.CancelButton2.TabIndex = 485
        Me.CancelButton2.Text = StringTable.StringTable.GetResourceString(236468)
        Me.CancelButton2.UseVisualStyleBackColor = False
        '
        'PreviewPanel
        '
        Me.PreviewPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PreviewPanel.BackColor = System.Drawing.Color.White
        Me.PreviewPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviewPanel.Controls.Add(Me.GetTotalLabel2)
        Me.PreviewPanel.Controls.Add(Me.PurchaseVendorButton)
        Me.PreviewPanel.Controls.Add(Me.UnitLabel)
        Me.PreviewPanel.Controls.Add(Me.CurrencyLabel)
        Me.PreviewPanel.Controls.Add(Me.CategoryBox)
        Me.PreviewPanel.Controls.Add(Me.TypeBox)
        Me.PreviewPanel.Location = New System.Drawing.Point(7, 551)
        Me.PreviewPanel.Name = "Panel31"
        Me.PreviewPanel.Size = New System.Drawing.Size(1025, 38)
        Me.PreviewPanel.TabIndex = 500
        '
        'GetTotalLabel2
        '
        Me.GetTotalLabel2.BackColor = System.Drawing.Color.White
        Me.GetTotalLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTotalLabel2.Location = New System.Drawing.Point(742, 7)
        Me.GetTotalLabel2.Name = "Label5"
        Me.GetTotalLabel2.Size = New System.Drawing.Size(247, 23)
        Me.GetTotalLabel2.TabIndex = 499
        Me.GetTotalLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PurchaseVendorButton
        '
        Me.PurchaseVendorButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PurchaseVendorButton.Location = New System.Drawing.Point(620, 6)
        Me.PurchaseVendorButton.Name = "Button3"
        Me.PurchaseVendorButton.Size = New System.Drawing.Size(122, 25)
        Me.PurchaseVendorButton.TabIndex = 469
        Me.PurchaseVendorButton.Text = "매입업체 설정"
        Me.PurchaseVendorButton.UseVisualStyleBackColor = False
        '
        'UnitLabel
        '
        Me.UnitLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UnitLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitLabel.Location = New System.Drawing.Point(3, 6)
        Me.UnitLabel.Name = "Label263"
        Me.UnitLabel.Size = New System.Drawing.Size(110, 25)
        Me.UnitLabel.TabIndex = 456
        Me.UnitLabel.Text = "폐수업체 기본"
        Me.UnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrencyLabel
        '
        Me.CurrencyLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CurrencyLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrencyLabel.Location = New System.Drawing.Point(314, 5)
        Me.CurrencyLabel.Name = "Label266"
        Me.CurrencyLabel.Size = New System.Drawing.Size(104, 25)
        Me.CurrencyLabel.TabIndex = 458
        Me.CurrencyLabel.Text = "매출업체 기본"
        Me.CurrencyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CategoryBox
        '
        Me.CategoryBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CategoryBox.FormattingEnabled = True
        Me.CategoryBox.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(236650), StringTable.StringTable.GetResourceString(236658), StringTable.StringTable.GetResourceString(236666), StringTable.StringTable.GetResourceString(236676), StringTable.StringTable.GetResourceString(236684), StringTable.StringTable.GetResourceString(236692), ""})
        Me.CategoryBox.Location = New System.Drawing.Point(115, 7)
        Me.CategoryBox.Name = "Combo61"
        Me.CategoryBox.Size = New System.Drawing.Size(186, 23)
        Me.CategoryBox.TabIndex = 461
        '
        'TypeBox
        '
        Me.TypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TypeBox.FormattingEnabled = True
        Me.TypeBox.Location = New System.Drawing.Point(420, 6)
        Me.TypeBox.Name = "Combo72"
        Me.TypeBox.Size = New System.Drawing.Size(184, 23)
        Me.TypeBox.TabIndex = 460
        '
        'SaveExpenseListButton
        '
        Me.SaveExpenseListButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveExpenseListButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SaveExpenseListButton.Location = New System.Drawing.Point(895, 741)
        Me.SaveExpenseListButton.Name = "Button10"
        Me.SaveExpenseListButton.Size = New System.Drawing.Size(137, 32)
        Me.SaveExpenseListButton.TabIndex = 483
        Me.SaveExpenseListButton.Text = "추가지출 목록 저장"
        Me.SaveExpenseListButton.UseVisualStyleBackColor = False
        '
        'CloseButton2
        '
        Me.CloseButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CloseButton2.Location = New System.Drawing.Point(236, 741)
        Me.CloseButton2.Name = "Button9"
        Me.CloseButton2.Size = New System.Drawing.Size(107, 32)
        Me.CloseButton2.TabIndex = 484
        Me.CloseButton2.Text = "주유 목록 저장"
        Me.CloseButton2.UseVisualStyleBackColor = False
        '
        'HeaderPanel2
        '
        Me.HeaderPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HeaderPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.HeaderPanel2.Controls.Add(Me.EnableCheckBox)
        Me.HeaderPanel2.Controls.Add(Me.StatusLabel2)
        Me.HeaderPanel2.Controls.Add(Me.HintLabel2)
        Me.HeaderPanel2.Controls.Add(Me.GetDetailPanel)
        Me.HeaderPanel2.Controls.Add(Me.LimitInput)
        Me.HeaderPanel2.Controls.Add(Me.GetLimitLabel)
        Me.HeaderPanel2.Controls.Add(Me.GetLimitInput)
        Me.HeaderPanel2.Location = New System.Drawing.Point(9, 626)
        Me.HeaderPanel2.Name = StringTable.StringTable.GetResourceString(236844)
        Me.HeaderPanel2.Size = New System.Drawing.Size(1023, 32)
        Me.HeaderPanel2.TabIndex = 513
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EnableCheckBox.Location = New System.Drawing.Point(321, 11)
        Me.EnableCheckBox.Name = "Label224"
        Me.EnableCheckBox.Size = New System.Drawing.Size(142, 16)
        Me.EnableCheckBox.TabIndex = 411
        Me.EnableCheckBox.Text = "폐수처리업체 ON / OFF"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel2.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel2.Location = New System.Drawing.Point(693, 5)
        Me.StatusLabel2.Name = "Label56"
        Me.StatusLabel2.Size = New System.Drawing.Size(323, 24)
        Me.StatusLabel2.TabIndex = 385
        Me.StatusLabel2.Text = "폐수 처리 관련 Option"
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HintLabel2
        '
        Me.HintLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HintLabel2.BackColor = System.Drawing.Color.White
        Me.HintLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HintLabel2.Location = New System.Drawing.Point(512, 4)
        Me.HintLabel2.Name = "ComboBox6"
        Me.HintLabel2.Size = New System.Drawing.Size(85, 26)
        Me.HintLabel2.TabIndex = 375
        Me.HintLabel2.Text = "면제액"
        Me.HintLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDetailPanel
        '
        Me.GetDetailPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDetailPanel.BackColor = System.Drawing.Color.White
        Me.GetDetailPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDetailPanel.Controls.Add(Me.GetAmountInput2)
        Me.GetDetailPanel.Controls.Add(Me.NoteLabel2)
        Me.GetDetailPanel.Location = New System.Drawing.Point(245, 5)
        Me.GetDetailPanel.Name = "Button2"
        Me.GetDetailPanel.Size = New System.Drawing.Size(69, 25)
        Me.GetDetailPanel.TabIndex = 535
        '
        'GetAmountInput2
        '
        Me.GetAmountInput2.AcceptsReturn = True
        Me.GetAmountInput2.AcceptsTab = True
        Me.GetAmountInput2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetAmountInput2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GetAmountInput2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAmountInput2.Location = New System.Drawing.Point(6, 3)
        Me.GetAmountInput2.MaxLength = 12
        Me.GetAmountInput2.Name = "TextBox4"
        Me.GetAmountInput2.Size = New System.Drawing.Size(35, 18)
        Me.GetAmountInput2.TabIndex = 536
        Me.GetAmountInput2.Text = "500"
        Me.GetAmountInput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetAmountInput2.TextNoComma = StringTable.StringTable.GetResourceString(237068)
        Me.GetAmountInput2.Use1000Comma = True
        Me.GetAmountInput2.UseEnterKey = True
        Me.GetAmountInput2.UseFloatBelowZeroSize = 2
        Me.GetAmountInput2.UseFloatInput = False
        Me.GetAmountInput2.UseMinusInput = True
        '
        'NoteLabel2
        '
        Me.NoteLabel2.AutoSize = True
        Me.NoteLabel2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoteLabel2.Location = New System.Drawing.Point(44, 3)
        Me.NoteLabel2.Name = "Label22"
        Me.NoteLabel2.Size = New System.Drawing.Size(19, 15)
        Me.NoteLabel2.TabIndex = 370
        Me.NoteLabel2.Text = "L"
        '
        'LimitInput
        '
        Me.LimitInput.AcceptsReturn = True
        Me.LimitInput.AcceptsTab = True
        Me.LimitInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LimitInput.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(237106), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LimitInput.Location = New System.Drawing.Point(599, 5)
        Me.LimitInput.MaxLength = 12
        Me.LimitInput.Name = StringTable.StringTable.GetResourceString(237114)
        Me.LimitInput.Size = New System.Drawing.Size(89, 25)
        Me.LimitInput.TabIndex = 384
        Me.LimitInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LimitInput.TextNoComma = ""
        Me.LimitInput.Use1000Comma = True
        Me.LimitInput.UseEnterKey = True
        Me.LimitInput.UseFloatBelowZeroSize = 2
        Me.LimitInput.UseFloatInput = False
        Me.LimitInput.UseMinusInput = True
        '
        'GetLimitLabel
        '
        Me.GetLimitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetLimitLabel.BackColor = System.Drawing.Color.White
        Me.GetLimitLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLimitLabel.Location = New System.Drawing.Point(3, 4)
        Me.GetLimitLabel.Name = StringTable.StringTable.GetResourceString(237142)
        Me.GetLimitLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetLimitLabel.TabIndex = 502
        Me.GetLimitLabel.Text = StringTable.StringTable.GetResourceString(237160)
        Me.GetLimitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLimitInput
        '
        Me.GetLimitInput.AcceptsReturn = True
        Me.GetLimitInput.AcceptsTab = True
        Me.GetLimitInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetLimitInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetLimitInput.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetLimitInput.Location = New System.Drawing.Point(114, 5)
        Me.GetLimitInput.MaxLength = 12
        Me.GetLimitInput.Name = "TextBox6"
        Me.GetLimitInput.Size = New System.Drawing.Size(116, 25)
        Me.GetLimitInput.TabIndex = 507
        Me.GetLimitInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetLimitInput.TextNoComma = ""
        Me.GetLimitInput.Use1000Comma = True
        Me.GetLimitInput.UseEnterKey = True
        Me.GetLimitInput.UseFloatBelowZeroSize = 2
        Me.GetLimitInput.UseFloatInput = False
        Me.GetLimitInput.UseMinusInput = True
        '
        'FooterPanel2
        '
        Me.FooterPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FooterPanel2.Controls.Add(Me.SaveButton2)
        Me.FooterPanel2.Controls.Add(Me.ButtonPanel2)
        Me.FooterPanel2.Controls.Add(Me.ContentPanel2)
        Me.FooterPanel2.Controls.Add(Me.SidePanel)
        Me.FooterPanel2.Controls.Add(Me.GetNoteLabel)
        Me.FooterPanel2.Controls.Add(Me.GetAmountLabel)
        Me.FooterPanel2.Controls.Add(Me.GetRateLabel)
        Me.FooterPanel2.Location = New System.Drawing.Point(9, 663)
        Me.FooterPanel2.Name = "Panel22"
        Me.FooterPanel2.Size = New System.Drawing.Size(1023, 36)
        Me.FooterPanel2.TabIndex = 512
        '
        'SaveButton2
        '
        Me.SaveButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton2.Location = New System.Drawing.Point(852, 8)
        Me.SaveButton2.Name = "Button95"
        Me.SaveButton2.Size = New System.Drawing.Size(69, 25)
        Me.SaveButton2.TabIndex = 408
        Me.SaveButton2.Text = "순서 정리"
        Me.SaveButton2.UseVisualStyleBackColor = False
        '
        'ButtonPanel2
        '
        Me.ButtonPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ButtonPanel2.Controls.Add(Me.DescriptionLabel)
        Me.ButtonPanel2.Controls.Add(Me.RateInput)
        Me.ButtonPanel2.Location = New System.Drawing.Point(731, 7)
        Me.ButtonPanel2.Name = "Panel8"
        Me.ButtonPanel2.Size = New System.Drawing.Size(118, 26)
        Me.ButtonPanel2.TabIndex = 407
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(98, 7)
        Me.DescriptionLabel.Name = "Label238"
        Me.DescriptionLabel.Size = New System.Drawing.Size(17, 12)
        Me.DescriptionLabel.TabIndex = 408
        Me.DescriptionLabel.Text = "W"
        '
        'RateInput
        '
        Me.RateInput.AcceptsReturn = True
        Me.RateInput.AcceptsTab = True
        Me.RateInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RateInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RateInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RateInput.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RateInput.Location = New System.Drawing.Point(3, 3)
        Me.RateInput.MaxLength = 12
        Me.RateInput.Name = "TextBox128"
        Me.RateInput.Size = New System.Drawing.Size(92, 18)
        Me.RateInput.TabIndex = 384
        Me.RateInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RateInput.TextNoComma = ""
        Me.RateInput.Use1000Comma = True
        Me.RateInput.UseEnterKey = True
        Me.RateInput.UseFloatBelowZeroSize = 2
        Me.RateInput.UseFloatInput = False
        Me.RateInput.UseMinusInput = True
        '
        'ContentPanel2
        '
        Me.ContentPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContentPanel2.Controls.Add(Me.TotalLabel)
        Me.ContentPanel2.Controls.Add(Me.TaxInput)
        Me.ContentPanel2.Location = New System.Drawing.Point(422, 7)
        Me.ContentPanel2.Name = "Panel14"
        Me.ContentPanel2.Size = New System.Drawing.Size(118, 26)
        Me.ContentPanel2.TabIndex = 407
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Location = New System.Drawing.Point(98, 7)
        Me.TotalLabel.Name = "Label36"
        Me.TotalLabel.Size = New System.Drawing.Size(17, 12)
        Me.TotalLabel.TabIndex = 408
        Me.TotalLabel.Text = "W"
        '
        'TaxInput
        '
        Me.TaxInput.AcceptsReturn = True
        Me.TaxInput.AcceptsTab = True
        Me.TaxInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TaxInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TaxInput.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TaxInput.Location = New System.Drawing.Point(3, 3)
        Me.TaxInput.MaxLength = 12
        Me.TaxInput.Name = "TextBox31"
        Me.TaxInput.Size = New System.Drawing.Size(92, 18)
        Me.TaxInput.TabIndex = 384
        Me.TaxInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TaxInput.TextNoComma = ""
        Me.TaxInput.Use1000Comma = True
        Me.TaxInput.UseEnterKey = True
        Me.TaxInput.UseFloatBelowZeroSize = 2
        Me.TaxInput.UseFloatInput = False
        Me.TaxInput.UseMinusInput = True
        '
        'SidePanel
        '
        Me.SidePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SidePanel.Controls.Add(Me.ValueLabel)
        Me.SidePanel.Controls.Add(Me.GetAmountInput)
        Me.SidePanel.Location = New System.Drawing.Point(113, 7)
        Me.SidePanel.Name = "Panel11"
        Me.SidePanel.Size = New System.Drawing.Size(116, 26)
        Me.SidePanel.TabIndex = 407
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Location = New System.Drawing.Point(98, 7)
        Me.ValueLabel.Name = "Label28"
        Me.ValueLabel.Size = New System.Drawing.Size(17, 12)
        Me.ValueLabel.TabIndex = 408
        Me.ValueLabel.Text = "W"
        '
        'GetAmountInput
        '
        Me.GetAmountInput.AcceptsReturn = True
        Me.GetAmountInput.AcceptsTab = True
        Me.GetAmountInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetAmountInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetAmountInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GetAmountInput.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAmountInput.Location = New System.Drawing.Point(3, 3)
        Me.GetAmountInput.MaxLength = 12
        Me.GetAmountInput.Name = "TextBox21"
        Me.GetAmountInput.Size = New System.Drawing.Size(91, 18)
        Me.GetAmountInput.TabIndex = 384
        Me.GetAmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetAmountInput.TextNoComma = ""
        Me.GetAmountInput.Use1000Comma = True
        Me.GetAmountInput.UseEnterKey = True
        Me.GetAmountInput.UseFloatBelowZeroSize = 2
        Me.GetAmountInput.UseFloatInput = False
        Me.GetAmountInput.UseMinusInput = True
        '
        'GetNoteLabel
        '
        Me.GetNoteLabel.BackColor = System.Drawing.Color.White
        Me.GetNoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetNoteLabel.Location = New System.Drawing.Point(619, 7)
        Me.GetNoteLabel.Name = "Label34"
        Me.GetNoteLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetNoteLabel.TabIndex = 375
        Me.GetNoteLabel.Text = "폐수 처리 용량"
        Me.GetNoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetAmountLabel
        '
        Me.GetAmountLabel.BackColor = System.Drawing.Color.White
        Me.GetAmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetAmountLabel.Location = New System.Drawing.Point(310, 7)
        Me.GetAmountLabel.Name = "Label30"
        Me.GetAmountLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetAmountLabel.TabIndex = 375
        Me.GetAmountLabel.Text = "폐수 처리 용량"
        Me.GetAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetRateLabel
        '
        Me.GetRateLabel.BackColor = System.Drawing.Color.White
        Me.GetRateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetRateLabel.Location = New System.Drawing.Point(2, 7)
        Me.GetRateLabel.Name = "Label33"
        Me.GetRateLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetRateLabel.TabIndex = 375
        Me.GetRateLabel.Text = "폐수 처리 용량"
        Me.GetRateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetOptionsPanel
        '
        Me.GetOptionsPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetOptionsPanel.BackColor = System.Drawing.Color.White
        Me.GetOptionsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetOptionsPanel.Controls.Add(Me.GetStatusLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetOkButton)
        Me.GetOptionsPanel.Controls.Add(Me.GetDescriptionLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetDateLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetTypeComboBox)
        Me.GetOptionsPanel.Controls.Add(Me.GetMonthComboBox)
        Me.GetOptionsPanel.Location = New System.Drawing.Point(7, 514)
        Me.GetOptionsPanel.Name = StringTable.StringTable.GetResourceString(237594)
        Me.GetOptionsPanel.Size = New System.Drawing.Size(1025, 36)
        Me.GetOptionsPanel.TabIndex = 499
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.BackColor = System.Drawing.Color.White
        Me.GetStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel.Location = New System.Drawing.Point(742, 6)
        Me.GetStatusLabel.Name = StringTable.StringTable.GetResourceString(237610)
        Me.GetStatusLabel.Size = New System.Drawing.Size(247, 23)
        Me.GetStatusLabel.TabIndex = 499
        Me.GetStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetOkButton
        '
        Me.GetOkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOkButton.Location = New System.Drawing.Point(620, 5)
        Me.GetOkButton.Name = StringTable.StringTable.GetResourceString(237644)
        Me.GetOkButton.Size = New System.Drawing.Size(122, 25)
        Me.GetOkButton.TabIndex = 469
        Me.GetOkButton.Text = StringTable.StringTable.GetResourceString(237670)
        Me.GetOkButton.UseVisualStyleBackColor = False
        '
        'GetDescriptionLabel
        '
        Me.GetDescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetDescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDescriptionLabel.Location = New System.Drawing.Point(3, 6)
        Me.GetDescriptionLabel.Name = StringTable.StringTable.GetResourceString(237686)
        Me.GetDescriptionLabel.Size = New System.Drawing.Size(110, 25)
        Me.GetDescriptionLabel.TabIndex = 427
        Me.GetDescriptionLabel.Text = StringTable.StringTable.GetResourceString(237704)
        Me.GetDescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDateLabel
        '
        Me.GetDateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDateLabel.Location = New System.Drawing.Point(314, 5)
        Me.GetDateLabel.Name = StringTable.StringTable.GetResourceString(237716)
        Me.GetDateLabel.Size = New System.Drawing.Size(104, 25)
        Me.GetDateLabel.TabIndex = 428
        Me.GetDateLabel.Text = StringTable.StringTable.GetResourceString(237734)
        Me.GetDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetTypeComboBox
        '
        Me.GetTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetTypeComboBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(237754), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetTypeComboBox.FormattingEnabled = True
        Me.GetTypeComboBox.Location = New System.Drawing.Point(420, 6)
        Me.GetTypeComboBox.Name = StringTable.StringTable.GetResourceString(237762)
        Me.GetTypeComboBox.Size = New System.Drawing.Size(184, 23)
        Me.GetTypeComboBox.TabIndex = 430
        '
        'GetMonthComboBox
        '
        Me.GetMonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetMonthComboBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(237788), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetMonthComboBox.FormattingEnabled = True
        Me.GetMonthComboBox.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(237796), StringTable.StringTable.GetResourceString(237804), StringTable.StringTable.GetResourceString(237812), ""})
        Me.GetMonthComboBox.Location = New System.Drawing.Point(115, 7)
        Me.GetMonthComboBox.Name = StringTable.StringTable.GetResourceString(237822)
        Me.GetMonthComboBox.Size = New System.Drawing.Size(186, 23)
        Me.GetMonthComboBox.TabIndex = 455
        '
        'GetDayCountButton
        '
        Me.GetDayCountButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDayCountButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetDayCountButton.Location = New System.Drawing.Point(408, 593)
        Me.GetDayCountButton.Name = StringTable.StringTable.GetResourceString(237846)
        Me.GetDayCountButton.Size = New System.Drawing.Size(73, 26)
        Me.GetDayCountButton.TabIndex = 511
        Me.GetDayCountButton.Text = StringTable.StringTable.GetResourceString(237872)
        Me.GetDayCountButton.UseVisualStyleBackColor = False
        '
        'GetDayCountInput
        '
        Me.GetDayCountInput.AcceptsReturn = True
        Me.GetDayCountInput.AcceptsTab = True
        Me.GetDayCountInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDayCountInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetDayCountInput.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(237886), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDayCountInput.Location = New System.Drawing.Point(357, 593)
        Me.GetDayCountInput.MaxLength = 12
        Me.GetDayCountInput.Name = StringTable.StringTable.GetResourceString(237894)
        Me.GetDayCountInput.Size = New System.Drawing.Size(50, 25)
        Me.GetDayCountInput.TabIndex = 510
        Me.GetDayCountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetDayCountInput.TextNoComma = ""
        Me.GetDayCountInput.Use1000Comma = True
        Me.GetDayCountInput.UseEnterKey = True
        Me.GetDayCountInput.UseFloatBelowZeroSize = 2
        Me.GetDayCountInput.UseFloatInput = False
        Me.GetDayCountInput.UseMinusInput = True
        '
        'GetStartDateMaskBox
        '
        Me.GetStartDateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetStartDateMaskBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetStartDateMaskBox.Location = New System.Drawing.Point(122, 594)
        Me.GetStartDateMaskBox.Mask = "999-99-99999"
        Me.GetStartDateMaskBox.Name = "MaskedTextBox9"
        Me.GetStartDateMaskBox.Size = New System.Drawing.Size(95, 25)
        Me.GetStartDateMaskBox.TabIndex = 505
        Me.GetStartDateMaskBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GetEndDateMaskBox
        '
        Me.GetEndDateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetEndDateMaskBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetEndDateMaskBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetEndDateMaskBox.Location = New System.Drawing.Point(253, 593)
        Me.GetEndDateMaskBox.Mask = "999-99-99999"
        Me.GetEndDateMaskBox.Name = "MaskedTextBox10"
        Me.GetEndDateMaskBox.Size = New System.Drawing.Size(101, 25)
        Me.GetEndDateMaskBox.TabIndex = 506
        '
        'GetHintLabel
        '
        Me.GetHintLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetHintLabel.BackColor = System.Drawing.SystemColors.Control
        Me.GetHintLabel.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetHintLabel.Location = New System.Drawing.Point(217, 600)
        Me.GetHintLabel.Name = "Label049_1"
        Me.GetHintLabel.Size = New System.Drawing.Size(30, 15)
        Me.GetHintLabel.TabIndex = 508
        Me.GetHintLabel.Text = "배출"
        '
        'GetNameTextBox
        '
        Me.GetNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetNameTextBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetNameTextBox.Location = New System.Drawing.Point(122, 704)
        Me.GetNameTextBox.Name = "TextBox89"
        Me.GetNameTextBox.Size = New System.Drawing.Size(910, 25)
        Me.GetNameTextBox.TabIndex = 509
        '
        'GetCodeLabel
        '
        Me.GetCodeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetCodeLabel.BackColor = System.Drawing.Color.White
        Me.GetCodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCodeLabel.Location = New System.Drawing.Point(11, 704)
        Me.GetCodeLabel.Name = "Label172"
        Me.GetCodeLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetCodeLabel.TabIndex = 501
        Me.GetCodeLabel.Text = "폐수업체 결제"
        Me.GetCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCurrencyLabel
        '
        Me.GetCurrencyLabel.AutoSize = True
        Me.GetCurrencyLabel.Location = New System.Drawing.Point(271, 85)
        Me.GetCurrencyLabel.Name = "Label173"
        Me.GetCurrencyLabel.Size = New System.Drawing.Size(101, 168)
        Me.GetCurrencyLabel.TabIndex = 491
        Me.GetCurrencyLabel.Text = "거래처 정보 확인"
        Me.GetCurrencyLabel.Visible = False
        '
        'GetSummaryLabel
        '
        Me.GetSummaryLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetSummaryLabel.BackColor = System.Drawing.Color.White
        Me.GetSummaryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetSummaryLabel.Location = New System.Drawing.Point(11, 594)
        Me.GetSummaryLabel.Name = "Label174"
        Me.GetSummaryLabel.Size = New System.Drawing.Size(110, 26)
        Me.GetSummaryLabel.TabIndex = 503
        Me.GetSummaryLabel.Text = "순환경매 계정"
        Me.GetSummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetItemsGrid
        '
        Me.GetItemsGrid.AllowUserToAddRows = False
        Me.GetItemsGrid.AllowUserToResizeRows = False
        Me.GetItemsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetItemsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetItemsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GetItemsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetItemsGrid.DefaultCellStyle = DataGridViewCellStyle18
        Me.GetItemsGrid.Location = New System.Drawing.Point(5, 38)
        Me.GetItemsGrid.MultiSelect = False
        Me.GetItemsGrid.Name = "DataGridView8"
        Me.GetItemsGrid.ReadOnly = True
        Me.GetItemsGrid.RowHeadersVisible = False
        Me.GetItemsGrid.RowTemplate.Height = 23
        Me.GetItemsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetItemsGrid.Size = New System.Drawing.Size(1107, 439)
        Me.GetItemsGrid.TabIndex = 487
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.Add(Me.DetailPanel)
        Me.OptionsTab.Location = New System.Drawing.Point(4, 39)
        Me.OptionsTab.Name = "TabPage2"
        Me.OptionsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.OptionsTab.Size = New System.Drawing.Size(1411, 786)
        Me.OptionsTab.TabIndex = 1
        Me.OptionsTab.Text = "옵션설정_추가지출"
        Me.OptionsTab.UseVisualStyleBackColor = True
        '
        'DetailPanel
        '
        Me.DetailPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailPanel.Controls.Add(Me.OptionsGrid)
        Me.DetailPanel.Controls.Add(Me.InputPanel)
        Me.DetailPanel.Location = New System.Drawing.Point(2, 6)
        Me.DetailPanel.Name = "Panel1"
        Me.DetailPanel.Size = New System.Drawing.Size(947, 733)
        Me.DetailPanel.TabIndex = 0
        '
        'OptionsGrid
        '
        Me.OptionsGrid.AllowUserToAddRows = False
        Me.OptionsGrid.AllowUserToResizeRows = False
        Me.OptionsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OptionsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.OptionsGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OptionsGrid.DefaultCellStyle = DataGridViewCellStyle20
        Me.OptionsGrid.Location = New System.Drawing.Point(6, 83)
        Me.OptionsGrid.Name = "dgv월주유거래처목록"
        Me.OptionsGrid.ReadOnly = True
        Me.OptionsGrid.RowHeadersVisible = False
        Me.OptionsGrid.RowTemplate.Height = 23
        Me.OptionsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OptionsGrid.Size = New System.Drawing.Size(938, 647)
        Me.OptionsGrid.TabIndex = 361
        '
        'InputPanel
        '
        Me.InputPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InputPanel.Controls.Add(Me.ExcelExportButton)
        Me.InputPanel.Controls.Add(Me.SaveButton)
        Me.InputPanel.Controls.Add(Me.CurrencyComboBox)
        Me.InputPanel.Controls.Add(Me.DateLabel)
        Me.InputPanel.Controls.Add(Me.StatusLabel)
        Me.InputPanel.Controls.Add(Me.NoteLabel)
        Me.InputPanel.Controls.Add(Me.NoteTextBox)
        Me.InputPanel.Controls.Add(Me.AmountTextBox)
        Me.InputPanel.Controls.Add(Me.DateMaskedBox)
        Me.InputPanel.Controls.Add(Me.TimeMaskedBox)
        Me.InputPanel.Controls.Add(Me.TitleLabel)
        Me.InputPanel.Controls.Add(Me.AmountLabel)
        Me.InputPanel.Location = New System.Drawing.Point(3, 3)
        Me.InputPanel.Name = StringTable.StringTable.GetResourceString(238506)
        Me.InputPanel.Size = New System.Drawing.Size(941, 74)
        Me.InputPanel.TabIndex = 0
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SaveButton.Location = New System.Drawing.Point(666, 11)
        Me.SaveButton.Name = StringTable.StringTable.GetResourceString(238522)
        Me.SaveButton.Size = New System.Drawing.Size(122, 43)
        Me.SaveButton.TabIndex = 395
        Me.SaveButton.Text = StringTable.StringTable.GetResourceString(238542)
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'CurrencyComboBox
        '
        Me.CurrencyComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CurrencyComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CurrencyComboBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(238554), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CurrencyComboBox.FormattingEnabled = True
        Me.CurrencyComboBox.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(238562), StringTable.StringTable.GetResourceString(238574), StringTable.StringTable.GetResourceString(238584), StringTable.StringTable.GetResourceString(238594), "", StringTable.StringTable.GetResourceString(238610), "", StringTable.StringTable.GetResourceString(238622), "", StringTable.StringTable.GetResourceString(238636), "", StringTable.StringTable.GetResourceString(238650), "", StringTable.StringTable.GetResourceString(238666)})
        Me.CurrencyComboBox.Location = New System.Drawing.Point(83, 35)
        Me.CurrencyComboBox.Name = StringTable.StringTable.GetResourceString(238686)
        Me.CurrencyComboBox.Size = New System.Drawing.Size(219, 23)
        Me.CurrencyComboBox.TabIndex = 394
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Location = New System.Drawing.Point(321, 37)
        Me.DateLabel.Name = StringTable.StringTable.GetResourceString(238710)
        Me.DateLabel.Size = New System.Drawing.Size(68, 27)
        Me.DateLabel.TabIndex = 393
        Me.DateLabel.Text = StringTable.StringTable.GetResourceString(238728)
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.Location = New System.Drawing.Point(3, 32)
        Me.StatusLabel.Name = StringTable.StringTable.GetResourceString(238738)
        Me.StatusLabel.Size = New System.Drawing.Size(77, 27)
        Me.StatusLabel.TabIndex = 393
        Me.StatusLabel.Text = StringTable.StringTable.GetResourceString(238756)
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Location = New System.Drawing.Point(321, 7)
        Me.NoteLabel.Name = StringTable.StringTable.GetResourceString(238768)
        Me.NoteLabel.Size = New System.Drawing.Size(68, 26)
        Me.NoteLabel.TabIndex = 393
        Me.NoteLabel.Text = StringTable.StringTable.GetResourceString(238786)
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Location = New System.Drawing.Point(392, 40)
        Me.NoteTextBox.Name = StringTable.StringTable.GetResourceString(238796)
        Me.NoteTextBox.Size = New System.Drawing.Size(227, 21)
        Me.NoteTextBox.TabIndex = 392
        '
        'AmountTextBox
        '
        Me.AmountTextBox.Location = New System.Drawing.Point(391, 8)
        Me.AmountTextBox.Name = StringTable.StringTable.GetResourceString(238818)
        Me.AmountTextBox.Size = New System.Drawing.Size(227, 21)
        Me.AmountTextBox.TabIndex = 392
        '
        'DateMaskedBox
        '
        Me.DateMaskedBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateMaskedBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateMaskedBox.Location = New System.Drawing.Point(83, 5)
        Me.DateMaskedBox.Mask = "999-99-99999"
        Me.DateMaskedBox.Name = "TextBox22"
        Me.DateMaskedBox.Size = New System.Drawing.Size(92, 25)
        Me.DateMaskedBox.TabIndex = 389
        Me.DateMaskedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimeMaskedBox
        '
        Me.TimeMaskedBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TimeMaskedBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimeMaskedBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TimeMaskedBox.Location = New System.Drawing.Point(211, 5)
        Me.TimeMaskedBox.Mask = "999-99-99999"
        Me.TimeMaskedBox.Name = "TextBox95"
        Me.TimeMaskedBox.Size = New System.Drawing.Size(91, 25)
        Me.TimeMaskedBox.TabIndex = 390
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(177, 11)
        Me.TitleLabel.Name = "Label62"
        Me.TitleLabel.Size = New System.Drawing.Size(30, 15)
        Me.TitleLabel.TabIndex = 391
        Me.TitleLabel.Text = "배출"
        '
        'AmountLabel
        '
        Me.AmountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AmountLabel.BackColor = System.Drawing.Color.White
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Location = New System.Drawing.Point(3, 4)
        Me.AmountLabel.Name = "TextBox98"
        Me.AmountLabel.Size = New System.Drawing.Size(78, 26)
        Me.AmountLabel.TabIndex = 388
        Me.AmountLabel.Text = "최대용량"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconList
        '
        Me.IconList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IconList.ImageSize = New System.Drawing.Size(32, 32)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddButton.Location = New System.Drawing.Point(1042, 5)
        Me.AddButton.Name = StringTable.StringTable.GetResourceString(239016)
        Me.AddButton.Size = New System.Drawing.Size(137, 35)
        Me.AddButton.TabIndex = 341
        Me.AddButton.Text = StringTable.StringTable.GetResourceString(239032)
        Me.AddButton.UseVisualStyleBackColor = False
        Me.AddButton.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(1209, 4)
        Me.CloseButton.Name = StringTable.StringTable.GetResourceString(239048)
        Me.CloseButton.Size = New System.Drawing.Size(105, 35)
        Me.CloseButton.TabIndex = 363
        Me.CloseButton.Text = StringTable.StringTable.GetResourceString(239066)
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(239078), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BrowseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(3, 1)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BrowseButton.Name = StringTable.StringTable.GetResourceString(239086)
        Me.BrowseButton.Size = New System.Drawing.Size(116, 25)
        Me.BrowseButton.TabIndex = 338
        Me.BrowseButton.Text = StringTable.StringTable.GetResourceString(239112)
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PeriodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodComboBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(239126), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PeriodComboBox.FormattingEnabled = True
        Me.PeriodComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.PeriodComboBox.Location = New System.Drawing.Point(122, 1)
        Me.PeriodComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PeriodComboBox.Name = StringTable.StringTable.GetResourceString(239134)
        Me.PeriodComboBox.Size = New System.Drawing.Size(238, 24)
        Me.PeriodComboBox.TabIndex = 337
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.BrowseButton)
        Me.ButtonPanel.Controls.Add(Me.PeriodComboBox)
        Me.ButtonPanel.Location = New System.Drawing.Point(2, 3)
        Me.ButtonPanel.Name = StringTable.StringTable.GetResourceString(239152)
        Me.ButtonPanel.Size = New System.Drawing.Size(363, 27)
        Me.ButtonPanel.TabIndex = 529
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.CancelButton)
        Me.HeaderPanel.Controls.Add(Me.CategoryComboBox)
        Me.HeaderPanel.Location = New System.Drawing.Point(368, 3)
        Me.HeaderPanel.Name = StringTable.StringTable.GetResourceString(239178)
        Me.HeaderPanel.Size = New System.Drawing.Size(364, 28)
        Me.HeaderPanel.TabIndex = 529
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.HintLabel)
        Me.FooterPanel.Controls.Add(Me.OptionComboBox)
        Me.FooterPanel.Location = New System.Drawing.Point(739, 3)
        Me.FooterPanel.Name = StringTable.StringTable.GetResourceString(239206)
        Me.FooterPanel.Size = New System.Drawing.Size(244, 30)
        Me.FooterPanel.TabIndex = 529
        Me.FooterPanel.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(8, 9)
        Me.HintLabel.Name = StringTable.StringTable.GetResourceString(239222)
        Me.HintLabel.Size = New System.Drawing.Size(29, 12)
        Me.HintLabel.TabIndex = 340
        Me.HintLabel.Text = StringTable.StringTable.GetResourceString(239238)
        '
        'GetFooterPanel
        '
        Me.GetFooterPanel.Controls.Add(Me.GetCloseButton)
        Me.GetFooterPanel.Controls.Add(Me.GetTypeCombo)
        Me.GetFooterPanel.Location = New System.Drawing.Point(367, 41)
        Me.GetFooterPanel.Name = StringTable.StringTable.GetResourceString(239246)
        Me.GetFooterPanel.Size = New System.Drawing.Size(365, 27)
        Me.GetFooterPanel.TabIndex = 530
        Me.GetFooterPanel.Visible = False
        '
        'GetCloseButton
        '
        Me.GetCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCloseButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(239262), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetCloseButton.Location = New System.Drawing.Point(3, 1)
        Me.GetCloseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetCloseButton.Name = StringTable.StringTable.GetResourceString(239270)
        Me.GetCloseButton.Size = New System.Drawing.Size(115, 25)
        Me.GetCloseButton.TabIndex = 338
        Me.GetCloseButton.Text = StringTable.StringTable.GetResourceString(239288)
        Me.GetCloseButton.UseVisualStyleBackColor = False
        '
        'GetTypeCombo
        '
        Me.GetTypeCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetTypeCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(239300), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetTypeCombo.FormattingEnabled = True
        Me.GetTypeCombo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GetTypeCombo.Location = New System.Drawing.Point(124, 1)
        Me.GetTypeCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetTypeCombo.Name = StringTable.StringTable.GetResourceString(239308)
        Me.GetTypeCombo.Size = New System.Drawing.Size(237, 24)
        Me.GetTypeCombo.TabIndex = 337
        '
        'Frm_0_0_1_추가지출_옵션설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1426, 870)
        Me.ControlBox = False
        Me.Controls.Add(Me.GetFooterPanel)
        Me.Controls.Add(Me.FooterPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Controls.Add(Me.ConfirmButton)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_0_0_1_추가지출_옵션설정"
        Me.Text = "매출_주유 옵션설정"
        Me.SettingsTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.GetDetailPanel2.ResumeLayout(False)
        Me.GetButtonPanel.ResumeLayout(False)
        Me.GetButtonPanel.PerformLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreviewPanel.ResumeLayout(False)
        Me.HeaderPanel2.ResumeLayout(False)
        Me.HeaderPanel2.PerformLayout()
        Me.GetDetailPanel.ResumeLayout(False)
        Me.GetDetailPanel.PerformLayout()
        Me.FooterPanel2.ResumeLayout(False)
        Me.ButtonPanel2.ResumeLayout(False)
        Me.ButtonPanel2.PerformLayout()
        Me.ContentPanel2.ResumeLayout(False)
        Me.ContentPanel2.PerformLayout()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        Me.GetOptionsPanel.ResumeLayout(False)
        CType(Me.GetItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTab.ResumeLayout(False)
        Me.DetailPanel.ResumeLayout(False)
        CType(Me.OptionsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.GetFooterPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
