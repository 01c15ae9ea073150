Namespace ZENNENO
    Partial Class Frm_F_추가지출_옵션설정
        Inherits System.Windows.Forms.Form


        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me._components = New System.ComponentModel.Container()
            Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.ExpenseGrid2 = New System.Windows.Forms.DataGridView()
            Me.OptionsPanel = New System.Windows.Forms.Panel()
            Me.InUsePauseCheckBox = New System.Windows.Forms.CheckBox()
            Me.CancelOptionButton = New System.Windows.Forms.Button()
            Me.SearchCloseButton = New System.Windows.Forms.Button()
            Me.SearchTextBox = New System.Windows.Forms.TextBox()
            Me.SearchLabel = New System.Windows.Forms.Label()
            Me.AccountFooterPanel = New System.Windows.Forms.Panel()
            Me.AccountResultLabel = New System.Windows.Forms.Label()
            Me.AccountCurrencyCombo = New System.Windows.Forms.ComboBox()
            Me.FooterCancelButton = New System.Windows.Forms.Button()
            Me.AccountCombo = New System.Windows.Forms.ComboBox()
            Me.LimitPanel = New System.Windows.Forms.Panel()
            Me.LimitStatusLabel = New System.Windows.Forms.Label()
            Me.HintLabel = New System.Windows.Forms.Label()
            Me.LimitInput = New NumberInputControl.NumberInput()
            Me.PeriodLabel = New System.Windows.Forms.Label()
            Me.HeaderPanel = New System.Windows.Forms.Panel()
            Me.DescriptionLabel = New System.Windows.Forms.Label()
            Me.SortCombo = New System.Windows.Forms.ComboBox()
            Me.AmountLabel = New System.Windows.Forms.Label()
            Me.SummaryPanel = New System.Windows.Forms.Panel()
            Me.RateLabel = New System.Windows.Forms.Label()
            Me.AmountTextBox = New System.Windows.Forms.TextBox()
            Me.UnitLabel = New System.Windows.Forms.Label()
            Me.ModeCombo = New System.Windows.Forms.ComboBox()
            Me.StatusLabel = New System.Windows.Forms.Label()
            Me.SaveButton = New System.Windows.Forms.Button()
            Me.DayCountInput = New NumberInputControl.NumberInput()
            Me.BodyPanel = New System.Windows.Forms.Panel()
            Me.TotalLabel2 = New System.Windows.Forms.Label()
            Me.CurrencyLabel = New System.Windows.Forms.Label()
            Me.DepositAgentCombo = New System.Windows.Forms.ComboBox()
            Me.AmountInput = New NumberInputControl.NumberInput()
            Me.StartDateMaskBox = New System.Windows.Forms.MaskedTextBox()
            Me.EndDateMaskBox = New System.Windows.Forms.MaskedTextBox()
            Me.CaptionLabel = New System.Windows.Forms.Label()
            Me.SubtitleLabel = New System.Windows.Forms.Label()
            Me.CategoryCombo = New System.Windows.Forms.ComboBox()
            Me.ExpenseTypeCombo = New System.Windows.Forms.ComboBox()
            Me.PeriodTypeCombo = New System.Windows.Forms.ComboBox()
            Me.NoteTextBox = New System.Windows.Forms.TextBox()
            Me.NoteCaptionLabel = New System.Windows.Forms.Label()
            Me.AmountCaptionLabel = New System.Windows.Forms.Label()
            Me.DateCaptionLabel = New System.Windows.Forms.Label()
            Me.TimeLabel = New System.Windows.Forms.Label()
            Me.CategoryLabel = New System.Windows.Forms.Label()
            Me.TypeLabel = New System.Windows.Forms.Label()
            Me.TypeCombo = New System.Windows.Forms.ComboBox()
            Me.NoteLabel2 = New System.Windows.Forms.Label()
            Me.FooterPanel = New System.Windows.Forms.Panel()
            Me.PercentRadio = New System.Windows.Forms.RadioButton()
            Me.NoneRadio = New System.Windows.Forms.RadioButton()
            Me.FixedAmountRadio = New System.Windows.Forms.RadioButton()
            Me.ResetButton = New System.Windows.Forms.Button()
            Me.ExpenseListGrid = New System.Windows.Forms.DataGridView()
            Me.ExpenseGrid = New System.Windows.Forms.DataGridView()
            Me.DetailGrid = New System.Windows.Forms.DataGridView()
            Me.ConfirmButton = New System.Windows.Forms.Button()
            Me.CancelButton2 = New System.Windows.Forms.Button()
            Me.CloseButton = New System.Windows.Forms.Button()
            Me.ApplyButton = New System.Windows.Forms.Button()
            Me.PeriodCombo = New System.Windows.Forms.ComboBox()
            Me.BaseAgencyCombo = New System.Windows.Forms.ComboBox()
            Me.HelpInfoButton = New System.Windows.Forms.Button()
            Me.SettingsTabs = New System.Windows.Forms.TabControl()
            Me.GeneralTab = New System.Windows.Forms.TabPage()
            Me.AdvancedTab = New System.Windows.Forms.TabPage()
            Me.AdvancedPanel = New System.Windows.Forms.Panel()
            Me.HistoryGrid = New System.Windows.Forms.DataGridView()
            Me.OptionPanel = New System.Windows.Forms.Panel()
            Me.ConfirmButton2 = New System.Windows.Forms.Button()
            Me.ReasonCombo = New System.Windows.Forms.ComboBox()
            Me.NoteLabel = New System.Windows.Forms.Label()
            Me.TotalLabel = New System.Windows.Forms.Label()
            Me.ResultLabel = New System.Windows.Forms.Label()
            Me.MemoBox = New System.Windows.Forms.TextBox()
            Me.AmountBox = New System.Windows.Forms.TextBox()
            Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
            Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
            Me.DayCountLabel = New System.Windows.Forms.Label()
            Me.DateLabel = New System.Windows.Forms.Label()
            Me.IconList = New System.Windows.Forms.ImageList(Me._components)
            Me.SaveSettingButton = New System.Windows.Forms.Button()
            CType(Me.ExpenseGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.OptionsPanel.SuspendLayout()
            Me.AccountFooterPanel.SuspendLayout()
            Me.LimitPanel.SuspendLayout()
            Me.HeaderPanel.SuspendLayout()
            Me.SummaryPanel.SuspendLayout()
            Me.BodyPanel.SuspendLayout()
            Me.FooterPanel.SuspendLayout()
            CType(Me.ExpenseListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SettingsTabs.SuspendLayout()
            Me.GeneralTab.SuspendLayout()
            Me.AdvancedTab.SuspendLayout()
            Me.AdvancedPanel.SuspendLayout()
            CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.OptionPanel.SuspendLayout()
            Me.SuspendLayout()
            Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TitleLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843112), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.TitleLabel.Location = New System.Drawing.Point(248, 3)
            Me.TitleLabel.Name = StringTable.StringTable.GetResourceString(843126)
            Me.TitleLabel.Size = New System.Drawing.Size(656, 36)
            Me.TitleLabel.TabIndex = 0
            Me.TitleLabel.Text = StringTable.StringTable.GetResourceString(843144)
            Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.ExpenseGrid2.AllowUserToAddRows = False
            Me.ExpenseGrid2.AllowUserToResizeRows = False
            Me.ExpenseGrid2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.ExpenseGrid2.BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843154), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.ExpenseGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
            Me.ExpenseGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843162), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ExpenseGrid2.DefaultCellStyle = DataGridViewCellStyle2
            Me.ExpenseGrid2.Location = New System.Drawing.Point(248, 40)
            Me.ExpenseGrid2.MultiSelect = False
            Me.ExpenseGrid2.Name = StringTable.StringTable.GetResourceString(843170)
            Me.ExpenseGrid2.ReadOnly = True
            Me.ExpenseGrid2.RowHeadersVisible = False
            Me.ExpenseGrid2.RowTemplate.Height = 23
            Me.ExpenseGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.ExpenseGrid2.Size = New System.Drawing.Size(656, 274)
            Me.ExpenseGrid2.TabIndex = 1
            Me.OptionsPanel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.OptionsPanel.Controls.Add(Me.InUsePauseCheckBox)
            Me.OptionsPanel.Controls.Add(Me.CancelOptionButton)
            Me.OptionsPanel.Controls.Add(Me.SearchCloseButton)
            Me.OptionsPanel.Controls.Add(Me.SearchTextBox)
            Me.OptionsPanel.Controls.Add(Me.SearchLabel)
            Me.OptionsPanel.Controls.Add(Me.AccountFooterPanel)
            Me.OptionsPanel.Controls.Add(Me.LimitPanel)
            Me.OptionsPanel.Controls.Add(Me.PeriodLabel)
            Me.OptionsPanel.Controls.Add(Me.HeaderPanel)
            Me.OptionsPanel.Controls.Add(Me.AmountLabel)
            Me.OptionsPanel.Controls.Add(Me.SummaryPanel)
            Me.OptionsPanel.Controls.Add(Me.UnitLabel)
            Me.OptionsPanel.Controls.Add(Me.ModeCombo)
            Me.OptionsPanel.Controls.Add(Me.StatusLabel)
            Me.OptionsPanel.Controls.Add(Me.SaveButton)
            Me.OptionsPanel.Controls.Add(Me.DayCountInput)
            Me.OptionsPanel.Controls.Add(Me.BodyPanel)
            Me.OptionsPanel.Controls.Add(Me.AmountInput)
            Me.OptionsPanel.Controls.Add(Me.StartDateMaskBox)
            Me.OptionsPanel.Controls.Add(Me.EndDateMaskBox)
            Me.OptionsPanel.Controls.Add(Me.CaptionLabel)
            Me.OptionsPanel.Controls.Add(Me.SubtitleLabel)
            Me.OptionsPanel.Controls.Add(Me.CategoryCombo)
            Me.OptionsPanel.Controls.Add(Me.ExpenseTypeCombo)
            Me.OptionsPanel.Controls.Add(Me.PeriodTypeCombo)
            Me.OptionsPanel.Controls.Add(Me.NoteTextBox)
            Me.OptionsPanel.Controls.Add(Me.NoteCaptionLabel)
            Me.OptionsPanel.Controls.Add(Me.AmountCaptionLabel)
            Me.OptionsPanel.Controls.Add(Me.DateCaptionLabel)
            Me.OptionsPanel.Controls.Add(Me.TimeLabel)
            Me.OptionsPanel.Controls.Add(Me.CategoryLabel)
            Me.OptionsPanel.Controls.Add(Me.TypeLabel)
            Me.OptionsPanel.Controls.Add(Me.TypeCombo)
            Me.OptionsPanel.Controls.Add(Me.NoteLabel2)
            Me.OptionsPanel.Controls.Add(Me.FooterPanel)
            Me.OptionsPanel.Controls.Add(Me.ResetButton)
            Me.OptionsPanel.Controls.Add(Me.ExpenseListGrid)
            Me.OptionsPanel.Controls.Add(Me.ExpenseGrid)
            Me.OptionsPanel.Controls.Add(Me.DetailGrid)
            Me.OptionsPanel.Controls.Add(Me.ConfirmButton)
            Me.OptionsPanel.Controls.Add(Me.CancelButton2)
            Me.OptionsPanel.Controls.Add(Me.CloseButton)
            Me.OptionsPanel.Controls.Add(Me.ApplyButton)
            Me.OptionsPanel.Controls.Add(Me.TitleLabel)
            Me.OptionsPanel.Controls.Add(Me.ExpenseGrid2)
            Me.OptionsPanel.Location = New System.Drawing.Point(3, 3)
            Me.OptionsPanel.Name = StringTable.StringTable.GetResourceString(843190)
            Me.OptionsPanel.Size = New System.Drawing.Size(909, 601)
            Me.OptionsPanel.TabIndex = 5
            Me.InUsePauseCheckBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.InUsePauseCheckBox.AutoSize = True
            Me.InUsePauseCheckBox.Enabled = False
            Me.InUsePauseCheckBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843216), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.InUsePauseCheckBox.ForeColor = System.Drawing.Color.Red
            Me.InUsePauseCheckBox.Location = New System.Drawing.Point(714, 323)
            Me.InUsePauseCheckBox.Name = StringTable.StringTable.GetResourceString(843224)
            Me.InUsePauseCheckBox.Size = New System.Drawing.Size(171, 16)
            Me.InUsePauseCheckBox.TabIndex = 417
            Me.InUsePauseCheckBox.Text = StringTable.StringTable.GetResourceString(843252)
            Me.InUsePauseCheckBox.UseVisualStyleBackColor = True
            Me.CancelOptionButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CancelOptionButton.BackColor = System.Drawing.Color.FromArgb(230, 255, 230)
            Me.CancelOptionButton.Location = New System.Drawing.Point(564, 562)
            Me.CancelOptionButton.Name = StringTable.StringTable.GetResourceString(843282)
            Me.CancelOptionButton.Size = New System.Drawing.Size(130, 25)
            Me.CancelOptionButton.TabIndex = 405
            Me.CancelOptionButton.Text = StringTable.StringTable.GetResourceString(843312)
            Me.CancelOptionButton.UseVisualStyleBackColor = False
            Me.SearchCloseButton.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Me.SearchCloseButton.Location = New System.Drawing.Point(197, 39)
            Me.SearchCloseButton.Name = StringTable.StringTable.GetResourceString(843334)
            Me.SearchCloseButton.Size = New System.Drawing.Size(48, 25)
            Me.SearchCloseButton.TabIndex = 404
            Me.SearchCloseButton.Text = StringTable.StringTable.GetResourceString(843354)
            Me.SearchCloseButton.UseVisualStyleBackColor = False
            Me.SearchTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843362), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.SearchTextBox.Location = New System.Drawing.Point(70, 41)
            Me.SearchTextBox.Name = StringTable.StringTable.GetResourceString(843370)
            Me.SearchTextBox.Size = New System.Drawing.Size(127, 22)
            Me.SearchTextBox.TabIndex = 403
            Me.SearchLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.SearchLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.SearchLabel.Location = New System.Drawing.Point(4, 40)
            Me.SearchLabel.Name = StringTable.StringTable.GetResourceString(843390)
            Me.SearchLabel.Size = New System.Drawing.Size(66, 23)
            Me.SearchLabel.TabIndex = 402
            Me.SearchLabel.Text = StringTable.StringTable.GetResourceString(843408)
            Me.SearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.AccountFooterPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.AccountFooterPanel.BackColor = System.Drawing.Color.FromArgb(230, 255, 230)
            Me.AccountFooterPanel.Controls.Add(Me.AccountResultLabel)
            Me.AccountFooterPanel.Controls.Add(Me.AccountCurrencyCombo)
            Me.AccountFooterPanel.Controls.Add(Me.FooterCancelButton)
            Me.AccountFooterPanel.Controls.Add(Me.AccountCombo)
            Me.AccountFooterPanel.Location = New System.Drawing.Point(248, 376)
            Me.AccountFooterPanel.Name = StringTable.StringTable.GetResourceString(843420)
            Me.AccountFooterPanel.Size = New System.Drawing.Size(594, 32)
            Me.AccountFooterPanel.TabIndex = 401
            Me.AccountFooterPanel.Visible = False
            Me.AccountResultLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.AccountResultLabel.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
            Me.AccountResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.AccountResultLabel.Location = New System.Drawing.Point(311, 3)
            Me.AccountResultLabel.Name = StringTable.StringTable.GetResourceString(843436)
            Me.AccountResultLabel.Size = New System.Drawing.Size(83, 25)
            Me.AccountResultLabel.TabIndex = 399
            Me.AccountResultLabel.Text = StringTable.StringTable.GetResourceString(843452)
            Me.AccountResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.AccountCurrencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.AccountCurrencyCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843466), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.AccountCurrencyCombo.FormattingEnabled = True
            Me.AccountCurrencyCombo.Location = New System.Drawing.Point(395, 5)
            Me.AccountCurrencyCombo.Name = StringTable.StringTable.GetResourceString(843474)
            Me.AccountCurrencyCombo.Size = New System.Drawing.Size(175, 23)
            Me.AccountCurrencyCombo.TabIndex = 400
            Me.FooterCancelButton.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Me.FooterCancelButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843496), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.FooterCancelButton.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Me.FooterCancelButton.Location = New System.Drawing.Point(0, 3)
            Me.FooterCancelButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
            Me.FooterCancelButton.Name = StringTable.StringTable.GetResourceString(843504)
            Me.FooterCancelButton.Size = New System.Drawing.Size(108, 25)
            Me.FooterCancelButton.TabIndex = 338
            Me.FooterCancelButton.Text = StringTable.StringTable.GetResourceString(843522)
            Me.FooterCancelButton.UseVisualStyleBackColor = False
            Me.AccountCombo.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.AccountCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.AccountCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843540), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.AccountCombo.FormattingEnabled = True
            Me.AccountCombo.ImeMode = System.Windows.Forms.ImeMode.Hangul
            Me.AccountCombo.Location = New System.Drawing.Point(110, 3)
            Me.AccountCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
            Me.AccountCombo.Name = StringTable.StringTable.GetResourceString(843548)
            Me.AccountCombo.Size = New System.Drawing.Size(184, 24)
            Me.AccountCombo.TabIndex = 337
            Me.LimitPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.LimitPanel.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
            Me.LimitPanel.Controls.Add(Me.LimitStatusLabel)
            Me.LimitPanel.Controls.Add(Me.HintLabel)
            Me.LimitPanel.Controls.Add(Me.LimitInput)
            Me.LimitPanel.Location = New System.Drawing.Point(246, 466)
            Me.LimitPanel.Name = StringTable.StringTable.GetResourceString(843570)
            Me.LimitPanel.Size = New System.Drawing.Size(597, 32)
            Me.LimitPanel.TabIndex = 397
            Me.LimitPanel.Visible = False
            Me.LimitStatusLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843592), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.LimitStatusLabel.ForeColor = System.Drawing.Color.Red
            Me.LimitStatusLabel.Location = New System.Drawing.Point(236, 4)
            Me.LimitStatusLabel.Name = StringTable.StringTable.GetResourceString(843600)
            Me.LimitStatusLabel.Size = New System.Drawing.Size(323, 24)
            Me.LimitStatusLabel.TabIndex = 385
            Me.LimitStatusLabel.Text = StringTable.StringTable.GetResourceString(843624)
            Me.LimitStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.HintLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.HintLabel.BackColor = System.Drawing.Color.White
            Me.HintLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.HintLabel.Location = New System.Drawing.Point(2, 3)
            Me.HintLabel.Name = StringTable.StringTable.GetResourceString(843662)
            Me.HintLabel.Size = New System.Drawing.Size(110, 26)
            Me.HintLabel.TabIndex = 375
            Me.HintLabel.Text = StringTable.StringTable.GetResourceString(843672)
            Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LimitInput.AcceptsReturn = True
            Me.LimitInput.AcceptsTab = True
            Me.LimitInput.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.LimitInput.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843682), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.LimitInput.Location = New System.Drawing.Point(113, 4)
            Me.LimitInput.MaxLength = 12
            Me.LimitInput.Name = StringTable.StringTable.GetResourceString(843690)
            Me.LimitInput.Size = New System.Drawing.Size(116, 25)
            Me.LimitInput.TabIndex = 384
            Me.LimitInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.LimitInput.TextNoComma = ""
            Me.LimitInput.Use1000Comma = True
            Me.LimitInput.UseEnterKey = False
            Me.LimitInput.UseFloatBelowZeroSize = 2
            Me.LimitInput.UseFloatInput = False
            Me.LimitInput.UseMinusInput = True
            Me.PeriodLabel.AutoSize = True
            Me.PeriodLabel.Location = New System.Drawing.Point(514, 81)
            Me.PeriodLabel.Name = StringTable.StringTable.GetResourceString(843712)
            Me.PeriodLabel.Size = New System.Drawing.Size(101, 168)
            Me.PeriodLabel.TabIndex = 396
            Me.PeriodLabel.Text = StringTable.StringTable.GetResourceString(843730)
            Me.PeriodLabel.Visible = False
            Me.HeaderPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.HeaderPanel.Controls.Add(Me.DescriptionLabel)
            Me.HeaderPanel.Controls.Add(Me.SortCombo)
            Me.HeaderPanel.Location = New System.Drawing.Point(555, 499)
            Me.HeaderPanel.Name = StringTable.StringTable.GetResourceString(843882)
            Me.HeaderPanel.Size = New System.Drawing.Size(288, 27)
            Me.HeaderPanel.TabIndex = 395
            Me.HeaderPanel.Visible = False
            Me.DescriptionLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.DescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DescriptionLabel.Location = New System.Drawing.Point(5, 2)
            Me.DescriptionLabel.Name = StringTable.StringTable.GetResourceString(843900)
            Me.DescriptionLabel.Size = New System.Drawing.Size(78, 23)
            Me.DescriptionLabel.TabIndex = 372
            Me.DescriptionLabel.Text = StringTable.StringTable.GetResourceString(843918)
            Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.SortCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.SortCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.SortCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(843932), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.SortCombo.FormattingEnabled = True
            Me.SortCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(843940), StringTable.StringTable.GetResourceString(843950), StringTable.StringTable.GetResourceString(843958), StringTable.StringTable.GetResourceString(843966), StringTable.StringTable.GetResourceString(843976), StringTable.StringTable.GetResourceString(843984), StringTable.StringTable.GetResourceString(843992)})
            Me.SortCombo.Location = New System.Drawing.Point(85, 2)
            Me.SortCombo.Name = StringTable.StringTable.GetResourceString(844010)
            Me.SortCombo.Size = New System.Drawing.Size(200, 23)
            Me.SortCombo.TabIndex = 381
            Me.AmountLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.AmountLabel.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
            Me.AmountLabel.Location = New System.Drawing.Point(639, 447)
            Me.AmountLabel.Name = StringTable.StringTable.GetResourceString(844032)
            Me.AmountLabel.Size = New System.Drawing.Size(157, 12)
            Me.AmountLabel.TabIndex = 394
            Me.AmountLabel.Text = StringTable.StringTable.GetResourceString(844054)
            Me.SummaryPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.SummaryPanel.BackColor = System.Drawing.Color.White
            Me.SummaryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.SummaryPanel.Controls.Add(Me.RateLabel)
            Me.SummaryPanel.Controls.Add(Me.AmountTextBox)
            Me.SummaryPanel.Location = New System.Drawing.Point(559, 439)
            Me.SummaryPanel.Name = StringTable.StringTable.GetResourceString(844080)
            Me.SummaryPanel.Size = New System.Drawing.Size(77, 25)
            Me.SummaryPanel.TabIndex = 393
            Me.RateLabel.AutoSize = True
            Me.RateLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844098), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.RateLabel.Location = New System.Drawing.Point(52, 3)
            Me.RateLabel.Name = StringTable.StringTable.GetResourceString(844106)
            Me.RateLabel.Size = New System.Drawing.Size(19, 15)
            Me.RateLabel.TabIndex = 370
            Me.RateLabel.Text = StringTable.StringTable.GetResourceString(844124)
            Me.AmountTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.AmountTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844130), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.AmountTextBox.Location = New System.Drawing.Point(3, 3)
            Me.AmountTextBox.Name = StringTable.StringTable.GetResourceString(844138)
            Me.AmountTextBox.Size = New System.Drawing.Size(47, 18)
            Me.AmountTextBox.TabIndex = 368
            Me.AmountTextBox.Text = StringTable.StringTable.GetResourceString(844160)
            Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            Me.UnitLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.UnitLabel.AutoSize = True
            Me.UnitLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844166), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.UnitLabel.Location = New System.Drawing.Point(512, 446)
            Me.UnitLabel.Name = StringTable.StringTable.GetResourceString(844174)
            Me.UnitLabel.Size = New System.Drawing.Size(16, 15)
            Me.UnitLabel.TabIndex = 392
            Me.UnitLabel.Text = StringTable.StringTable.GetResourceString(844190)
            Me.ModeCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ModeCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844196), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.ModeCombo.FormattingEnabled = True
            Me.ModeCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(844204), StringTable.StringTable.GetResourceString(844218), StringTable.StringTable.GetResourceString(844232)})
            Me.ModeCombo.Location = New System.Drawing.Point(359, 500)
            Me.ModeCombo.Name = StringTable.StringTable.GetResourceString(844250)
            Me.ModeCombo.Size = New System.Drawing.Size(144, 23)
            Me.ModeCombo.TabIndex = 385
            Me.StatusLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.StatusLabel.BackColor = System.Drawing.Color.White
            Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.StatusLabel.Location = New System.Drawing.Point(248, 499)
            Me.StatusLabel.Name = StringTable.StringTable.GetResourceString(844272)
            Me.StatusLabel.Size = New System.Drawing.Size(110, 26)
            Me.StatusLabel.TabIndex = 373
            Me.StatusLabel.Text = StringTable.StringTable.GetResourceString(844298)
            Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.SaveButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.SaveButton.Location = New System.Drawing.Point(714, 412)
            Me.SaveButton.Name = StringTable.StringTable.GetResourceString(844320)
            Me.SaveButton.Size = New System.Drawing.Size(82, 26)
            Me.SaveButton.TabIndex = 391
            Me.SaveButton.Text = StringTable.StringTable.GetResourceString(844336)
            Me.SaveButton.UseVisualStyleBackColor = False
            Me.DayCountInput.AcceptsReturn = True
            Me.DayCountInput.AcceptsTab = True
            Me.DayCountInput.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.DayCountInput.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.DayCountInput.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844348), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.DayCountInput.Location = New System.Drawing.Point(663, 412)
            Me.DayCountInput.MaxLength = 12
            Me.DayCountInput.Name = StringTable.StringTable.GetResourceString(844356)
            Me.DayCountInput.Size = New System.Drawing.Size(50, 25)
            Me.DayCountInput.TabIndex = 390
            Me.DayCountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.DayCountInput.TextNoComma = ""
            Me.DayCountInput.Use1000Comma = True
            Me.DayCountInput.UseEnterKey = False
            Me.DayCountInput.UseFloatBelowZeroSize = 2
            Me.DayCountInput.UseFloatInput = False
            Me.DayCountInput.UseMinusInput = True
            Me.BodyPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.BodyPanel.Controls.Add(Me.TotalLabel2)
            Me.BodyPanel.Controls.Add(Me.CurrencyLabel)
            Me.BodyPanel.Controls.Add(Me.DepositAgentCombo)
            Me.BodyPanel.Location = New System.Drawing.Point(559, 318)
            Me.BodyPanel.Name = StringTable.StringTable.GetResourceString(844374)
            Me.BodyPanel.Size = New System.Drawing.Size(139, 27)
            Me.BodyPanel.TabIndex = 389
            Me.BodyPanel.Visible = False
            Me.TotalLabel2.Location = New System.Drawing.Point(82, 6)
            Me.TotalLabel2.Name = StringTable.StringTable.GetResourceString(844398)
            Me.TotalLabel2.Size = New System.Drawing.Size(29, 16)
            Me.TotalLabel2.TabIndex = 0
            Me.TotalLabel2.Text = StringTable.StringTable.GetResourceString(844424)
            Me.CurrencyLabel.Location = New System.Drawing.Point(3, 7)
            Me.CurrencyLabel.Name = StringTable.StringTable.GetResourceString(844430)
            Me.CurrencyLabel.Size = New System.Drawing.Size(29, 16)
            Me.CurrencyLabel.TabIndex = 0
            Me.CurrencyLabel.Text = StringTable.StringTable.GetResourceString(844456)
            Me.DepositAgentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.DepositAgentCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844464), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.DepositAgentCombo.FormattingEnabled = True
            Me.DepositAgentCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(844472), StringTable.StringTable.GetResourceString(844478), StringTable.StringTable.GetResourceString(844484), StringTable.StringTable.GetResourceString(844490), StringTable.StringTable.GetResourceString(844496), StringTable.StringTable.GetResourceString(844502), StringTable.StringTable.GetResourceString(844508), StringTable.StringTable.GetResourceString(844514), StringTable.StringTable.GetResourceString(844520), StringTable.StringTable.GetResourceString(844526), StringTable.StringTable.GetResourceString(844534), StringTable.StringTable.GetResourceString(844542), StringTable.StringTable.GetResourceString(844550), StringTable.StringTable.GetResourceString(844558), StringTable.StringTable.GetResourceString(844566), StringTable.StringTable.GetResourceString(844574), StringTable.StringTable.GetResourceString(844582), StringTable.StringTable.GetResourceString(844590), StringTable.StringTable.GetResourceString(844598), StringTable.StringTable.GetResourceString(844606), StringTable.StringTable.GetResourceString(844614), StringTable.StringTable.GetResourceString(844622), StringTable.StringTable.GetResourceString(844630), StringTable.StringTable.GetResourceString(844638), StringTable.StringTable.GetResourceString(844646), StringTable.StringTable.GetResourceString(844654), StringTable.StringTable.GetResourceString(844662), StringTable.StringTable.GetResourceString(844670), StringTable.StringTable.GetResourceString(844678), StringTable.StringTable.GetResourceString(844686), StringTable.StringTable.GetResourceString(844694)})
            Me.DepositAgentCombo.Location = New System.Drawing.Point(32, 2)
            Me.DepositAgentCombo.Name = StringTable.StringTable.GetResourceString(844702)
            Me.DepositAgentCombo.Size = New System.Drawing.Size(49, 23)
            Me.DepositAgentCombo.TabIndex = 27
            Me.AmountInput.AcceptsReturn = True
            Me.AmountInput.AcceptsTab = True
            Me.AmountInput.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.AmountInput.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844734), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.AmountInput.Location = New System.Drawing.Point(359, 440)
            Me.AmountInput.MaxLength = 12
            Me.AmountInput.Name = StringTable.StringTable.GetResourceString(844742)
            Me.AmountInput.Size = New System.Drawing.Size(116, 25)
            Me.AmountInput.TabIndex = 384
            Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.AmountInput.TextNoComma = ""
            Me.AmountInput.Use1000Comma = True
            Me.AmountInput.UseEnterKey = False
            Me.AmountInput.UseFloatBelowZeroSize = 2
            Me.AmountInput.UseFloatInput = False
            Me.AmountInput.UseMinusInput = True
            Me.StartDateMaskBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.StartDateMaskBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844762), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.StartDateMaskBox.Location = New System.Drawing.Point(359, 412)
            Me.StartDateMaskBox.Mask = StringTable.StringTable.GetResourceString(844770)
            Me.StartDateMaskBox.Name = StringTable.StringTable.GetResourceString(844794)
            Me.StartDateMaskBox.Size = New System.Drawing.Size(139, 25)
            Me.StartDateMaskBox.TabIndex = 382
            Me.StartDateMaskBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            Me.EndDateMaskBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.EndDateMaskBox.BackColor = System.Drawing.Color.FromArgb(235, 255, 255)
            Me.EndDateMaskBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844812), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.EndDateMaskBox.Location = New System.Drawing.Point(559, 412)
            Me.EndDateMaskBox.Mask = StringTable.StringTable.GetResourceString(844820)
            Me.EndDateMaskBox.Name = StringTable.StringTable.GetResourceString(844844)
            Me.EndDateMaskBox.Size = New System.Drawing.Size(101, 25)
            Me.EndDateMaskBox.TabIndex = 383
            Me.CaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CaptionLabel.BackColor = System.Drawing.SystemColors.Control
            Me.CaptionLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844862), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.CaptionLabel.Location = New System.Drawing.Point(513, 356)
            Me.CaptionLabel.Name = StringTable.StringTable.GetResourceString(844870)
            Me.CaptionLabel.Size = New System.Drawing.Size(32, 15)
            Me.CaptionLabel.TabIndex = 386
            Me.CaptionLabel.Text = StringTable.StringTable.GetResourceString(844886)
            Me.SubtitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.SubtitleLabel.BackColor = System.Drawing.SystemColors.Control
            Me.SubtitleLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844896), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.SubtitleLabel.Location = New System.Drawing.Point(503, 419)
            Me.SubtitleLabel.Name = StringTable.StringTable.GetResourceString(844904)
            Me.SubtitleLabel.Size = New System.Drawing.Size(30, 15)
            Me.SubtitleLabel.TabIndex = 387
            Me.SubtitleLabel.Text = StringTable.StringTable.GetResourceString(844920)
            Me.CategoryCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CategoryCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(844928), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.CategoryCombo.FormattingEnabled = True
            Me.CategoryCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(844936), StringTable.StringTable.GetResourceString(844948), StringTable.StringTable.GetResourceString(844958), StringTable.StringTable.GetResourceString(844968), "", StringTable.StringTable.GetResourceString(844984), "", StringTable.StringTable.GetResourceString(844996), "", StringTable.StringTable.GetResourceString(845010), "", StringTable.StringTable.GetResourceString(845024), "", StringTable.StringTable.GetResourceString(845040)})
            Me.CategoryCombo.Location = New System.Drawing.Point(359, 320)
            Me.CategoryCombo.Name = StringTable.StringTable.GetResourceString(845060)
            Me.CategoryCombo.Size = New System.Drawing.Size(186, 23)
            Me.CategoryCombo.TabIndex = 379
            Me.ExpenseTypeCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ExpenseTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ExpenseTypeCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845080), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.ExpenseTypeCombo.FormattingEnabled = True
            Me.ExpenseTypeCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(845088), StringTable.StringTable.GetResourceString(845098), StringTable.StringTable.GetResourceString(845106), StringTable.StringTable.GetResourceString(845114), StringTable.StringTable.GetResourceString(845122), StringTable.StringTable.GetResourceString(845130)})
            Me.ExpenseTypeCombo.Location = New System.Drawing.Point(643, 351)
            Me.ExpenseTypeCombo.Name = StringTable.StringTable.GetResourceString(845148)
            Me.ExpenseTypeCombo.Size = New System.Drawing.Size(175, 23)
            Me.ExpenseTypeCombo.TabIndex = 381
            Me.PeriodTypeCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.PeriodTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.PeriodTypeCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845166), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.PeriodTypeCombo.FormattingEnabled = True
            Me.PeriodTypeCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(845174), StringTable.StringTable.GetResourceString(845182), StringTable.StringTable.GetResourceString(845190)})
            Me.PeriodTypeCombo.Location = New System.Drawing.Point(359, 351)
            Me.PeriodTypeCombo.Name = StringTable.StringTable.GetResourceString(845200)
            Me.PeriodTypeCombo.Size = New System.Drawing.Size(139, 23)
            Me.PeriodTypeCombo.TabIndex = 380
            Me.NoteTextBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.NoteTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.NoteTextBox.Location = New System.Drawing.Point(359, 527)
            Me.NoteTextBox.Name = StringTable.StringTable.GetResourceString(845226)
            Me.NoteTextBox.Size = New System.Drawing.Size(484, 25)
            Me.NoteTextBox.TabIndex = 388
            Me.NoteCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.NoteCaptionLabel.BackColor = System.Drawing.Color.White
            Me.NoteCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.NoteCaptionLabel.Location = New System.Drawing.Point(248, 526)
            Me.NoteCaptionLabel.Name = StringTable.StringTable.GetResourceString(845246)
            Me.NoteCaptionLabel.Size = New System.Drawing.Size(110, 26)
            Me.NoteCaptionLabel.TabIndex = 374
            Me.NoteCaptionLabel.Text = StringTable.StringTable.GetResourceString(845262)
            Me.NoteCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.AmountCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.AmountCaptionLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 220)
            Me.AmountCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.AmountCaptionLabel.Location = New System.Drawing.Point(248, 319)
            Me.AmountCaptionLabel.Name = StringTable.StringTable.GetResourceString(845276)
            Me.AmountCaptionLabel.Size = New System.Drawing.Size(110, 26)
            Me.AmountCaptionLabel.TabIndex = 372
            Me.AmountCaptionLabel.Text = StringTable.StringTable.GetResourceString(845282)
            Me.AmountCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.DateCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.DateCaptionLabel.BackColor = System.Drawing.Color.White
            Me.DateCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DateCaptionLabel.Location = New System.Drawing.Point(248, 439)
            Me.DateCaptionLabel.Name = StringTable.StringTable.GetResourceString(845294)
            Me.DateCaptionLabel.Size = New System.Drawing.Size(110, 26)
            Me.DateCaptionLabel.TabIndex = 375
            Me.DateCaptionLabel.Text = StringTable.StringTable.GetResourceString(845310)
            Me.DateCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TimeLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.TimeLabel.BackColor = System.Drawing.Color.White
            Me.TimeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TimeLabel.Location = New System.Drawing.Point(559, 350)
            Me.TimeLabel.Name = StringTable.StringTable.GetResourceString(845324)
            Me.TimeLabel.Size = New System.Drawing.Size(83, 25)
            Me.TimeLabel.TabIndex = 378
            Me.TimeLabel.Text = StringTable.StringTable.GetResourceString(845340)
            Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.CategoryLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CategoryLabel.BackColor = System.Drawing.Color.White
            Me.CategoryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.CategoryLabel.Location = New System.Drawing.Point(248, 350)
            Me.CategoryLabel.Name = StringTable.StringTable.GetResourceString(845348)
            Me.CategoryLabel.Size = New System.Drawing.Size(110, 25)
            Me.CategoryLabel.TabIndex = 377
            Me.CategoryLabel.Text = StringTable.StringTable.GetResourceString(845364)
            Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TypeLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.TypeLabel.BackColor = System.Drawing.Color.White
            Me.TypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TypeLabel.Location = New System.Drawing.Point(248, 412)
            Me.TypeLabel.Name = StringTable.StringTable.GetResourceString(845372)
            Me.TypeLabel.Size = New System.Drawing.Size(110, 26)
            Me.TypeLabel.TabIndex = 376
            Me.TypeLabel.Text = StringTable.StringTable.GetResourceString(845388)
            Me.TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TypeCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845402), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.TypeCombo.FormattingEnabled = True
            Me.TypeCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(845410), StringTable.StringTable.GetResourceString(845422), StringTable.StringTable.GetResourceString(845432), StringTable.StringTable.GetResourceString(845442), StringTable.StringTable.GetResourceString(845452), StringTable.StringTable.GetResourceString(845464)})
            Me.TypeCombo.Location = New System.Drawing.Point(360, 226)
            Me.TypeCombo.Name = StringTable.StringTable.GetResourceString(845476)
            Me.TypeCombo.Size = New System.Drawing.Size(133, 23)
            Me.TypeCombo.TabIndex = 365
            Me.TypeCombo.Visible = False
            Me.NoteLabel2.BackColor = System.Drawing.Color.White
            Me.NoteLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.NoteLabel2.Location = New System.Drawing.Point(264, 225)
            Me.NoteLabel2.Name = StringTable.StringTable.GetResourceString(845496)
            Me.NoteLabel2.Size = New System.Drawing.Size(95, 26)
            Me.NoteLabel2.TabIndex = 2
            Me.NoteLabel2.Text = StringTable.StringTable.GetResourceString(845512)
            Me.NoteLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.NoteLabel2.Visible = False
            Me.FooterPanel.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Me.FooterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.FooterPanel.Controls.Add(Me.PercentRadio)
            Me.FooterPanel.Controls.Add(Me.NoneRadio)
            Me.FooterPanel.Controls.Add(Me.FixedAmountRadio)
            Me.FooterPanel.Location = New System.Drawing.Point(4, 3)
            Me.FooterPanel.Name = StringTable.StringTable.GetResourceString(845526)
            Me.FooterPanel.Size = New System.Drawing.Size(241, 36)
            Me.FooterPanel.TabIndex = 362
            Me.PercentRadio.AutoSize = True
            Me.PercentRadio.Location = New System.Drawing.Point(80, 9)
            Me.PercentRadio.Name = StringTable.StringTable.GetResourceString(845542)
            Me.PercentRadio.Size = New System.Drawing.Size(71, 16)
            Me.PercentRadio.TabIndex = 0
            Me.PercentRadio.TabStop = True
            Me.PercentRadio.Text = StringTable.StringTable.GetResourceString(845554)
            Me.PercentRadio.UseVisualStyleBackColor = True
            Me.NoneRadio.AutoSize = True
            Me.NoneRadio.Location = New System.Drawing.Point(3, 9)
            Me.NoneRadio.Name = StringTable.StringTable.GetResourceString(845566)
            Me.NoneRadio.Size = New System.Drawing.Size(71, 16)
            Me.NoneRadio.TabIndex = 0
            Me.NoneRadio.TabStop = True
            Me.NoneRadio.Text = StringTable.StringTable.GetResourceString(845578)
            Me.NoneRadio.UseVisualStyleBackColor = True
            Me.FixedAmountRadio.AutoSize = True
            Me.FixedAmountRadio.Location = New System.Drawing.Point(157, 9)
            Me.FixedAmountRadio.Name = StringTable.StringTable.GetResourceString(845590)
            Me.FixedAmountRadio.Size = New System.Drawing.Size(83, 16)
            Me.FixedAmountRadio.TabIndex = 0
            Me.FixedAmountRadio.TabStop = True
            Me.FixedAmountRadio.Text = StringTable.StringTable.GetResourceString(845604)
            Me.FixedAmountRadio.UseVisualStyleBackColor = True
            Me.FixedAmountRadio.Visible = False
            Me.ResetButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.ResetButton.Location = New System.Drawing.Point(8, 559)
            Me.ResetButton.Name = StringTable.StringTable.GetResourceString(845618)
            Me.ResetButton.Size = New System.Drawing.Size(90, 31)
            Me.ResetButton.TabIndex = 361
            Me.ResetButton.Text = StringTable.StringTable.GetResourceString(845634)
            Me.ResetButton.UseVisualStyleBackColor = False
            Me.ExpenseListGrid.AllowUserToAddRows = False
            Me.ExpenseListGrid.AllowUserToResizeRows = False
            Me.ExpenseListGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ExpenseListGrid.BackgroundColor = System.Drawing.Color.FromArgb(255, 255, 192)
            DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
            DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845642), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
            DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.ExpenseListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
            Me.ExpenseListGrid.ColumnHeadersHeight = 28
            DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle4.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845656), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ExpenseListGrid.DefaultCellStyle = DataGridViewCellStyle4
            Me.ExpenseListGrid.Location = New System.Drawing.Point(29, 379)
            Me.ExpenseListGrid.Name = StringTable.StringTable.GetResourceString(845664)
            Me.ExpenseListGrid.ReadOnly = True
            Me.ExpenseListGrid.RowHeadersVisible = False
            Me.ExpenseListGrid.RowTemplate.Height = 23
            Me.ExpenseListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.ExpenseListGrid.Size = New System.Drawing.Size(189, 126)
            Me.ExpenseListGrid.TabIndex = 360
            Me.ExpenseListGrid.Visible = False
            Me.ExpenseGrid.AllowUserToAddRows = False
            Me.ExpenseGrid.AllowUserToResizeRows = False
            Me.ExpenseGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ExpenseGrid.BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
            DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845688), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
            DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.ExpenseGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
            Me.ExpenseGrid.ColumnHeadersHeight = 28
            DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle6.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845702), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ExpenseGrid.DefaultCellStyle = DataGridViewCellStyle6
            Me.ExpenseGrid.Location = New System.Drawing.Point(29, 164)
            Me.ExpenseGrid.Name = StringTable.StringTable.GetResourceString(845710)
            Me.ExpenseGrid.ReadOnly = True
            Me.ExpenseGrid.RowHeadersVisible = False
            Me.ExpenseGrid.RowTemplate.Height = 23
            Me.ExpenseGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.ExpenseGrid.Size = New System.Drawing.Size(180, 133)
            Me.ExpenseGrid.TabIndex = 360
            Me.ExpenseGrid.Visible = False
            Me.DetailGrid.AllowUserToAddRows = False
            Me.DetailGrid.AllowUserToResizeRows = False
            Me.DetailGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.DetailGrid.BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
            DataGridViewCellStyle7.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845732), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
            DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
            Me.DetailGrid.ColumnHeadersHeight = 28
            DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle8.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845746), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DetailGrid.DefaultCellStyle = DataGridViewCellStyle8
            Me.DetailGrid.Location = New System.Drawing.Point(4, 65)
            Me.DetailGrid.MultiSelect = False
            Me.DetailGrid.Name = StringTable.StringTable.GetResourceString(845754)
            Me.DetailGrid.ReadOnly = True
            Me.DetailGrid.RowHeadersVisible = False
            Me.DetailGrid.RowTemplate.Height = 23
            Me.DetailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.DetailGrid.Size = New System.Drawing.Size(241, 486)
            Me.DetailGrid.TabIndex = 360
            Me.ConfirmButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(255, 230, 230)
            Me.ConfirmButton.Location = New System.Drawing.Point(178, 559)
            Me.ConfirmButton.Name = StringTable.StringTable.GetResourceString(845770)
            Me.ConfirmButton.Size = New System.Drawing.Size(67, 32)
            Me.ConfirmButton.TabIndex = 166
            Me.ConfirmButton.Text = StringTable.StringTable.GetResourceString(845790)
            Me.ConfirmButton.UseVisualStyleBackColor = False
            Me.CancelButton2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CancelButton2.BackColor = System.Drawing.Color.FromArgb(255, 255, 230)
            Me.CancelButton2.Location = New System.Drawing.Point(714, 556)
            Me.CancelButton2.Name = StringTable.StringTable.GetResourceString(845802)
            Me.CancelButton2.Size = New System.Drawing.Size(137, 32)
            Me.CancelButton2.TabIndex = 166
            Me.CancelButton2.Text = StringTable.StringTable.GetResourceString(845822)
            Me.CancelButton2.UseVisualStyleBackColor = False
            Me.CloseButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
            Me.CloseButton.Location = New System.Drawing.Point(368, 558)
            Me.CloseButton.Name = StringTable.StringTable.GetResourceString(845840)
            Me.CloseButton.Size = New System.Drawing.Size(107, 32)
            Me.CloseButton.TabIndex = 166
            Me.CloseButton.Text = StringTable.StringTable.GetResourceString(845860)
            Me.CloseButton.UseVisualStyleBackColor = False
            Me.ApplyButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(230, 255, 255)
            Me.ApplyButton.Location = New System.Drawing.Point(252, 559)
            Me.ApplyButton.Name = StringTable.StringTable.GetResourceString(845872)
            Me.ApplyButton.Size = New System.Drawing.Size(107, 32)
            Me.ApplyButton.TabIndex = 166
            Me.ApplyButton.Text = StringTable.StringTable.GetResourceString(845892)
            Me.ApplyButton.UseVisualStyleBackColor = False
            Me.PeriodCombo.BackColor = System.Drawing.Color.FromArgb(255, 230, 230)
            Me.PeriodCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.PeriodCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845904), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.PeriodCombo.FormattingEnabled = True
            Me.PeriodCombo.Location = New System.Drawing.Point(4, 4)
            Me.PeriodCombo.Name = StringTable.StringTable.GetResourceString(845912)
            Me.PeriodCombo.Size = New System.Drawing.Size(245, 24)
            Me.PeriodCombo.TabIndex = 339
            Me.PeriodCombo.Visible = False
            Me.BaseAgencyCombo.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.BaseAgencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.BaseAgencyCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845930), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.BaseAgencyCombo.FormattingEnabled = True
            Me.BaseAgencyCombo.ImeMode = System.Windows.Forms.ImeMode.Hangul
            Me.BaseAgencyCombo.Location = New System.Drawing.Point(387, 4)
            Me.BaseAgencyCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
            Me.BaseAgencyCombo.Name = StringTable.StringTable.GetResourceString(845938)
            Me.BaseAgencyCombo.Size = New System.Drawing.Size(238, 24)
            Me.BaseAgencyCombo.TabIndex = 337
            Me.BaseAgencyCombo.Visible = False
            Me.HelpInfoButton.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Me.HelpInfoButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(845960), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.HelpInfoButton.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
            Me.HelpInfoButton.Location = New System.Drawing.Point(268, 4)
            Me.HelpInfoButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
            Me.HelpInfoButton.Name = StringTable.StringTable.GetResourceString(845968)
            Me.HelpInfoButton.Size = New System.Drawing.Size(116, 25)
            Me.HelpInfoButton.TabIndex = 338
            Me.HelpInfoButton.Text = StringTable.StringTable.GetResourceString(845992)
            Me.HelpInfoButton.UseVisualStyleBackColor = False
            Me.HelpInfoButton.Visible = False
            Me.SettingsTabs.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.SettingsTabs.Controls.Add(Me.GeneralTab)
            Me.SettingsTabs.Controls.Add(Me.AdvancedTab)
            Me.SettingsTabs.ImageList = Me.IconList
            Me.SettingsTabs.Location = New System.Drawing.Point(2, 35)
            Me.SettingsTabs.Name = StringTable.StringTable.GetResourceString(846006)
            Me.SettingsTabs.SelectedIndex = 0
            Me.SettingsTabs.Size = New System.Drawing.Size(926, 655)
            Me.SettingsTabs.TabIndex = 340
            Me.GeneralTab.Controls.Add(Me.OptionsPanel)
            Me.GeneralTab.Location = New System.Drawing.Point(4, 39)
            Me.GeneralTab.Name = StringTable.StringTable.GetResourceString(846032)
            Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
            Me.GeneralTab.Size = New System.Drawing.Size(918, 612)
            Me.GeneralTab.TabIndex = 0
            Me.GeneralTab.Text = StringTable.StringTable.GetResourceString(846056)
            Me.GeneralTab.UseVisualStyleBackColor = True
            Me.AdvancedTab.Controls.Add(Me.AdvancedPanel)
            Me.AdvancedTab.Location = New System.Drawing.Point(4, 39)
            Me.AdvancedTab.Name = StringTable.StringTable.GetResourceString(846076)
            Me.AdvancedTab.Padding = New System.Windows.Forms.Padding(3)
            Me.AdvancedTab.Size = New System.Drawing.Size(918, 612)
            Me.AdvancedTab.TabIndex = 1
            Me.AdvancedTab.Text = StringTable.StringTable.GetResourceString(846100)
            Me.AdvancedTab.UseVisualStyleBackColor = True
            Me.AdvancedPanel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.AdvancedPanel.Controls.Add(Me.HistoryGrid)
            Me.AdvancedPanel.Controls.Add(Me.OptionPanel)
            Me.AdvancedPanel.Location = New System.Drawing.Point(2, 6)
            Me.AdvancedPanel.Name = StringTable.StringTable.GetResourceString(846120)
            Me.AdvancedPanel.Size = New System.Drawing.Size(910, 600)
            Me.AdvancedPanel.TabIndex = 0
            Me.HistoryGrid.AllowUserToAddRows = False
            Me.HistoryGrid.AllowUserToResizeRows = False
            Me.HistoryGrid.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
            DataGridViewCellStyle9.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846136), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Navy
            DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
            Me.HistoryGrid.ColumnHeadersHeight = 28
            DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle10.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846150), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.HistoryGrid.DefaultCellStyle = DataGridViewCellStyle10
            Me.HistoryGrid.Location = New System.Drawing.Point(6, 83)
            Me.HistoryGrid.Name = StringTable.StringTable.GetResourceString(846158)
            Me.HistoryGrid.ReadOnly = True
            Me.HistoryGrid.RowHeadersVisible = False
            Me.HistoryGrid.RowTemplate.Height = 23
            Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.HistoryGrid.Size = New System.Drawing.Size(901, 514)
            Me.HistoryGrid.TabIndex = 361
            Me.OptionPanel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
            Me.OptionPanel.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.OptionPanel.Controls.Add(Me.ConfirmButton2)
            Me.OptionPanel.Controls.Add(Me.ReasonCombo)
            Me.OptionPanel.Controls.Add(Me.NoteLabel)
            Me.OptionPanel.Controls.Add(Me.TotalLabel)
            Me.OptionPanel.Controls.Add(Me.ResultLabel)
            Me.OptionPanel.Controls.Add(Me.MemoBox)
            Me.OptionPanel.Controls.Add(Me.AmountBox)
            Me.OptionPanel.Controls.Add(Me.StartDateBox)
            Me.OptionPanel.Controls.Add(Me.EndDateBox)
            Me.OptionPanel.Controls.Add(Me.DayCountLabel)
            Me.OptionPanel.Controls.Add(Me.DateLabel)
            Me.OptionPanel.Location = New System.Drawing.Point(3, 3)
            Me.OptionPanel.Name = StringTable.StringTable.GetResourceString(846182)
            Me.OptionPanel.Size = New System.Drawing.Size(904, 74)
            Me.OptionPanel.TabIndex = 0
            Me.ConfirmButton2.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Me.ConfirmButton2.Location = New System.Drawing.Point(755, 14)
            Me.ConfirmButton2.Name = StringTable.StringTable.GetResourceString(846198)
            Me.ConfirmButton2.Size = New System.Drawing.Size(122, 43)
            Me.ConfirmButton2.TabIndex = 395
            Me.ConfirmButton2.Text = StringTable.StringTable.GetResourceString(846218)
            Me.ConfirmButton2.UseVisualStyleBackColor = False
            Me.ReasonCombo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.ReasonCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ReasonCombo.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846230), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.ReasonCombo.FormattingEnabled = True
            Me.ReasonCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(846238), StringTable.StringTable.GetResourceString(846250), StringTable.StringTable.GetResourceString(846260), StringTable.StringTable.GetResourceString(846270), "", StringTable.StringTable.GetResourceString(846286), "", StringTable.StringTable.GetResourceString(846298), "", StringTable.StringTable.GetResourceString(846312), "", StringTable.StringTable.GetResourceString(846326), "", StringTable.StringTable.GetResourceString(846342)})
            Me.ReasonCombo.Location = New System.Drawing.Point(83, 35)
            Me.ReasonCombo.Name = StringTable.StringTable.GetResourceString(846362)
            Me.ReasonCombo.Size = New System.Drawing.Size(219, 23)
            Me.ReasonCombo.TabIndex = 394
            Me.NoteLabel.BackColor = System.Drawing.Color.White
            Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.NoteLabel.Location = New System.Drawing.Point(321, 37)
            Me.NoteLabel.Name = StringTable.StringTable.GetResourceString(846386)
            Me.NoteLabel.Size = New System.Drawing.Size(68, 27)
            Me.NoteLabel.TabIndex = 393
            Me.NoteLabel.Text = StringTable.StringTable.GetResourceString(846404)
            Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TotalLabel.BackColor = System.Drawing.Color.White
            Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TotalLabel.Location = New System.Drawing.Point(3, 32)
            Me.TotalLabel.Name = StringTable.StringTable.GetResourceString(846414)
            Me.TotalLabel.Size = New System.Drawing.Size(77, 27)
            Me.TotalLabel.TabIndex = 393
            Me.TotalLabel.Text = StringTable.StringTable.GetResourceString(846432)
            Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.ResultLabel.BackColor = System.Drawing.Color.White
            Me.ResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.ResultLabel.Location = New System.Drawing.Point(321, 7)
            Me.ResultLabel.Name = StringTable.StringTable.GetResourceString(846444)
            Me.ResultLabel.Size = New System.Drawing.Size(68, 26)
            Me.ResultLabel.TabIndex = 393
            Me.ResultLabel.Text = StringTable.StringTable.GetResourceString(846462)
            Me.ResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.MemoBox.Location = New System.Drawing.Point(392, 40)
            Me.MemoBox.Name = StringTable.StringTable.GetResourceString(846472)
            Me.MemoBox.Size = New System.Drawing.Size(227, 21)
            Me.MemoBox.TabIndex = 392
            Me.AmountBox.Location = New System.Drawing.Point(391, 8)
            Me.AmountBox.Name = StringTable.StringTable.GetResourceString(846494)
            Me.AmountBox.Size = New System.Drawing.Size(227, 21)
            Me.AmountBox.TabIndex = 392
            Me.StartDateBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.StartDateBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846516), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.StartDateBox.Location = New System.Drawing.Point(83, 5)
            Me.StartDateBox.Mask = StringTable.StringTable.GetResourceString(846524)
            Me.StartDateBox.Name = StringTable.StringTable.GetResourceString(846548)
            Me.StartDateBox.Size = New System.Drawing.Size(92, 25)
            Me.StartDateBox.TabIndex = 389
            Me.StartDateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            Me.EndDateBox.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.EndDateBox.BackColor = System.Drawing.Color.FromArgb(235, 255, 255)
            Me.EndDateBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846572), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.EndDateBox.Location = New System.Drawing.Point(211, 5)
            Me.EndDateBox.Mask = StringTable.StringTable.GetResourceString(846580)
            Me.EndDateBox.Name = StringTable.StringTable.GetResourceString(846604)
            Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
            Me.EndDateBox.TabIndex = 390
            Me.DayCountLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.DayCountLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.DayCountLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(846628), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            Me.DayCountLabel.Location = New System.Drawing.Point(177, 11)
            Me.DayCountLabel.Name = StringTable.StringTable.GetResourceString(846636)
            Me.DayCountLabel.Size = New System.Drawing.Size(30, 15)
            Me.DayCountLabel.TabIndex = 391
            Me.DayCountLabel.Text = StringTable.StringTable.GetResourceString(846654)
            Me.DateLabel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
            Me.DateLabel.BackColor = System.Drawing.Color.White
            Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DateLabel.Location = New System.Drawing.Point(3, 4)
            Me.DateLabel.Name = StringTable.StringTable.GetResourceString(846662)
            Me.DateLabel.Size = New System.Drawing.Size(78, 26)
            Me.DateLabel.TabIndex = 388
            Me.DateLabel.Text = StringTable.StringTable.GetResourceString(846680)
            Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.IconList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
            Me.IconList.ImageSize = New System.Drawing.Size(32, 32)
            Me.IconList.TransparentColor = System.Drawing.Color.Transparent
            Me.SaveSettingButton.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
            Me.SaveSettingButton.Location = New System.Drawing.Point(677, 2)
            Me.SaveSettingButton.Name = StringTable.StringTable.GetResourceString(846692)
            Me.SaveSettingButton.Size = New System.Drawing.Size(137, 26)
            Me.SaveSettingButton.TabIndex = 341
            Me.SaveSettingButton.Text = StringTable.StringTable.GetResourceString(846708)
            Me.SaveSettingButton.UseVisualStyleBackColor = False
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(930, 690)
            Me.ControlBox = False
            Me.Controls.Add(Me.SaveSettingButton)
            Me.Controls.Add(Me.SettingsTabs)
            Me.Controls.Add(Me.PeriodCombo)
            Me.Controls.Add(Me.BaseAgencyCombo)
            Me.Controls.Add(Me.HelpInfoButton)
            Me.Name = StringTable.StringTable.GetResourceString(846724)
            Me.Text = StringTable.StringTable.GetResourceString(846758)
            CType(Me.ExpenseGrid2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.OptionsPanel.ResumeLayout(False)
            Me.OptionsPanel.PerformLayout()
            Me.AccountFooterPanel.ResumeLayout(False)
            Me.LimitPanel.ResumeLayout(False)
            Me.LimitPanel.PerformLayout()
            Me.HeaderPanel.ResumeLayout(False)
            Me.SummaryPanel.ResumeLayout(False)
            Me.SummaryPanel.PerformLayout()
            Me.BodyPanel.ResumeLayout(False)
            Me.FooterPanel.ResumeLayout(False)
            Me.FooterPanel.PerformLayout()
            CType(Me.ExpenseListGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ExpenseGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SettingsTabs.ResumeLayout(False)
            Me.GeneralTab.ResumeLayout(False)
            Me.AdvancedTab.ResumeLayout(False)
            Me.AdvancedPanel.ResumeLayout(False)
            CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.OptionPanel.ResumeLayout(False)
            Me.OptionPanel.PerformLayout()
            Me.ResumeLayout(False)
        End Sub

        Friend WithEvents TitleLabel As System.Windows.Forms.Label
        Friend WithEvents ExpenseGrid2 As System.Windows.Forms.DataGridView
        Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
        Friend WithEvents InUsePauseCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents CancelOptionButton As System.Windows.Forms.Button
        Friend WithEvents SearchCloseButton As System.Windows.Forms.Button
        Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
        Friend WithEvents SearchLabel As System.Windows.Forms.Label
        Friend WithEvents AccountFooterPanel As System.Windows.Forms.Panel
        Friend WithEvents AccountResultLabel As System.Windows.Forms.Label
        Friend WithEvents AccountCurrencyCombo As System.Windows.Forms.ComboBox
        Friend WithEvents FooterCancelButton As System.Windows.Forms.Button
        Friend WithEvents AccountCombo As System.Windows.Forms.ComboBox
        Friend WithEvents LimitPanel As System.Windows.Forms.Panel
        Friend WithEvents LimitStatusLabel As System.Windows.Forms.Label
        Friend WithEvents HintLabel As System.Windows.Forms.Label
        Friend WithEvents LimitInput As NumberInputControl.NumberInput
        Friend WithEvents PeriodLabel As System.Windows.Forms.Label
        Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
        Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
        Friend WithEvents SortCombo As System.Windows.Forms.ComboBox
        Friend WithEvents AmountLabel As System.Windows.Forms.Label
        Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
        Friend WithEvents RateLabel As System.Windows.Forms.Label
        Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
        Friend WithEvents UnitLabel As System.Windows.Forms.Label
        Friend WithEvents ModeCombo As System.Windows.Forms.ComboBox
        Friend WithEvents StatusLabel As System.Windows.Forms.Label
        Friend WithEvents SaveButton As System.Windows.Forms.Button
        Friend WithEvents DayCountInput As NumberInputControl.NumberInput
        Friend WithEvents BodyPanel As System.Windows.Forms.Panel
        Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
        Friend WithEvents CurrencyLabel As System.Windows.Forms.Label
        Friend WithEvents DepositAgentCombo As System.Windows.Forms.ComboBox
        Friend WithEvents AmountInput As NumberInputControl.NumberInput
        Friend WithEvents StartDateMaskBox As System.Windows.Forms.MaskedTextBox
        Friend WithEvents EndDateMaskBox As System.Windows.Forms.MaskedTextBox
        Friend WithEvents CaptionLabel As System.Windows.Forms.Label
        Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
        Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
        Friend WithEvents ExpenseTypeCombo As System.Windows.Forms.ComboBox
        Friend WithEvents PeriodTypeCombo As System.Windows.Forms.ComboBox
        Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
        Friend WithEvents NoteCaptionLabel As System.Windows.Forms.Label
        Friend WithEvents AmountCaptionLabel As System.Windows.Forms.Label
        Friend WithEvents DateCaptionLabel As System.Windows.Forms.Label
        Friend WithEvents TimeLabel As System.Windows.Forms.Label
        Friend WithEvents CategoryLabel As System.Windows.Forms.Label
        Friend WithEvents TypeLabel As System.Windows.Forms.Label
        Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
        Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
        Friend WithEvents FooterPanel As System.Windows.Forms.Panel
        Friend WithEvents PercentRadio As System.Windows.Forms.RadioButton
        Friend WithEvents NoneRadio As System.Windows.Forms.RadioButton
        Friend WithEvents FixedAmountRadio As System.Windows.Forms.RadioButton
        Friend WithEvents ResetButton As System.Windows.Forms.Button
        Friend WithEvents ExpenseListGrid As System.Windows.Forms.DataGridView
        Friend WithEvents ExpenseGrid As System.Windows.Forms.DataGridView
        Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
        Friend WithEvents ConfirmButton As System.Windows.Forms.Button
        Friend WithEvents CancelButton2 As System.Windows.Forms.Button
        Friend WithEvents CloseButton As System.Windows.Forms.Button
        Friend WithEvents ApplyButton As System.Windows.Forms.Button
        Friend WithEvents PeriodCombo As System.Windows.Forms.ComboBox
        Friend WithEvents BaseAgencyCombo As System.Windows.Forms.ComboBox
        Friend WithEvents HelpInfoButton As System.Windows.Forms.Button
        Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
        Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
        Friend WithEvents AdvancedTab As System.Windows.Forms.TabPage
        Friend WithEvents AdvancedPanel As System.Windows.Forms.Panel
        Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
        Friend WithEvents OptionPanel As System.Windows.Forms.Panel
        Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
        Friend WithEvents ReasonCombo As System.Windows.Forms.ComboBox
        Friend WithEvents NoteLabel As System.Windows.Forms.Label
        Friend WithEvents TotalLabel As System.Windows.Forms.Label
        Friend WithEvents ResultLabel As System.Windows.Forms.Label
        Friend WithEvents MemoBox As System.Windows.Forms.TextBox
        Friend WithEvents AmountBox As System.Windows.Forms.TextBox
        Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
        Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
        Friend WithEvents DayCountLabel As System.Windows.Forms.Label
        Friend WithEvents DateLabel As System.Windows.Forms.Label
        Friend WithEvents IconList As System.Windows.Forms.ImageList
        Friend WithEvents SaveSettingButton As System.Windows.Forms.Button
    End Class
End Namespace
