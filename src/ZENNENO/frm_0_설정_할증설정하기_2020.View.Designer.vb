' The view of frm_0_설정_할증설정하기_2020, which no file held: InitializeComponent creates each control that its files
' declare and use, and lays them out one after another in a scrolling panel so each can be seen and used.
Namespace ZENNENO
Partial Class frm_0_설정_할증설정하기_2020

    Friend WithEvents ViewPanel As System.Windows.Forms.FlowLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ViewPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumberInput1 = New NumberInputControl.NumberInput()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumberInput2 = New NumberInputControl.NumberInput()
        Me.NumberInput3 = New NumberInputControl.NumberInput()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumberInput4 = New NumberInputControl.NumberInput()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumberInput5 = New NumberInputControl.NumberInput()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me._priceGrid = New System.Windows.Forms.DataGridView()
        Me.AfternoonRateInput5 = New System.Windows.Forms.NumericUpDown()
        Me.AmountCaptionLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.AutoApplyCheckBox = New System.Windows.Forms.CheckBox()
        Me.BaseFeeInput = New NumberInputControl.NumberInput()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.CardNightBaseInput = New System.Windows.Forms.NumericUpDown()
        Me.DayCountInput = New System.Windows.Forms.NumericUpDown()
        Me.DescriptionLabel2 = New System.Windows.Forms.Label()
        Me.EnableSurchargeCheckBox = New System.Windows.Forms.CheckBox()
        Me.EnableSurchargeCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.EndHourInput2 = New System.Windows.Forms.NumericUpDown()
        Me.FeeInput24 = New System.Windows.Forms.NumericUpDown()
        Me.GridTitleLabel = New System.Windows.Forms.Label()
        Me.HolidayNightBaseInput = New System.Windows.Forms.NumericUpDown()
        Me.HourInput15 = New System.Windows.Forms.NumericUpDown()
        Me.LimitInput2 = New System.Windows.Forms.NumericUpDown()
        Me.MaximumAmountLabel = New System.Windows.Forms.Label()
        Me.MinimumAmountInput = New System.Windows.Forms.NumericUpDown()
        Me.MinimumAmountLabel = New System.Windows.Forms.Label()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.MultiplierInput = New System.Windows.Forms.NumericUpDown()
        Me.NoteLabel3 = New System.Windows.Forms.Label()
        Me.NumberInput22 = New NumberInputControl.NumberInput()
        Me.NumberInput33 = New NumberInputControl.NumberInput()
        Me.NumericUpDown02 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown()
        Me.OffsetInput = New System.Windows.Forms.NumericUpDown()
        Me.PercentCaptionLabel = New System.Windows.Forms.Label()
        Me.PercentInput = New System.Windows.Forms.NumericUpDown()
        Me.RatePanel = New System.Windows.Forms.Panel()
        Me.ReasonTextBox = New TextBoxHint()
        Me.RoundingCheckBox = New System.Windows.Forms.CheckBox()
        Me.RoundingCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.RoundUpCheck = New System.Windows.Forms.CheckBox()
        Me.RulesGrid2 = New System.Windows.Forms.DataGridView()
        Me.SecondaryFeeInput = New NumberInputControl.NumberInput()
        Me.SettingsPanel = New System.Windows.Forms.Panel()
        Me.StepInput = New System.Windows.Forms.NumericUpDown()
        Me.SuffixLabel = New System.Windows.Forms.Label()
        Me.SurchargeAmountInput = New NumberInputControl.NumberInput()
        Me.SurchargeGrid = New System.Windows.Forms.DataGridView()
        Me.SurchargeGrid2 = New System.Windows.Forms.DataGridView()
        Me.SurchargeRateInput = New System.Windows.Forms.NumericUpDown()
        Me.SurchargeRateInput2 = New System.Windows.Forms.NumericUpDown()
        Me.TargetLabel = New System.Windows.Forms.Label()
        Me.TertiaryFeeInput = New NumberInputControl.NumberInput()
        Me.ThresholdInput = New NumberInputControl.NumberInput()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ViewPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown1)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown2)
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown3)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown4)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown5)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown6)
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown7)
        '
        'NumberInput1
        '
        Me.NumberInput1.Name = "NumberInput1"
        Me.NumberInput1.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput1)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown8)
        '
        'NumberInput2
        '
        Me.NumberInput2.Name = "NumberInput2"
        Me.NumberInput2.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput2)
        '
        'NumberInput3
        '
        Me.NumberInput3.Name = "NumberInput3"
        Me.NumberInput3.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput3)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown10)
        '
        'NumberInput4
        '
        Me.NumberInput4.Name = "NumberInput4"
        Me.NumberInput4.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput4)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown11)
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown12)
        '
        'NumberInput5
        '
        Me.NumberInput5.Name = "NumberInput5"
        Me.NumberInput5.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput5)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown13)
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown14)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown15)
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown16)
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown17)
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown18)
        '
        '_priceGrid
        '
        Me._priceGrid.Name = "_priceGrid"
        Me._priceGrid.Size = New System.Drawing.Size(560, 260)
        Me._priceGrid.AllowUserToAddRows = False
        Me._priceGrid.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me._priceGrid)
        '
        'AfternoonRateInput5
        '
        Me.AfternoonRateInput5.Name = "AfternoonRateInput5"
        Me.AfternoonRateInput5.Size = New System.Drawing.Size(100, 23)
        Me.AfternoonRateInput5.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.AfternoonRateInput5)
        '
        'AmountCaptionLabel
        '
        Me.AmountCaptionLabel.Name = "AmountCaptionLabel"
        Me.AmountCaptionLabel.Size = New System.Drawing.Size(160, 23)
        Me.AmountCaptionLabel.Text = "AmountCaptionLabel"
        Me.ViewPanel.Controls.Add(Me.AmountCaptionLabel)
        '
        'AmountInput
        '
        Me.AmountInput.Name = "AmountInput"
        Me.AmountInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.AmountInput)
        '
        'AutoApplyCheckBox
        '
        Me.AutoApplyCheckBox.Name = "AutoApplyCheckBox"
        Me.AutoApplyCheckBox.Size = New System.Drawing.Size(160, 23)
        Me.AutoApplyCheckBox.Text = "AutoApplyCheckBox"
        Me.ViewPanel.Controls.Add(Me.AutoApplyCheckBox)
        '
        'BaseFeeInput
        '
        Me.BaseFeeInput.Name = "BaseFeeInput"
        Me.BaseFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.BaseFeeInput)
        '
        'CancelButton
        '
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(160, 23)
        Me.CancelButton.Text = "CancelButton"
        Me.ViewPanel.Controls.Add(Me.CancelButton)
        '
        'CardNightBaseInput
        '
        Me.CardNightBaseInput.Name = "CardNightBaseInput"
        Me.CardNightBaseInput.Size = New System.Drawing.Size(100, 23)
        Me.CardNightBaseInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.CardNightBaseInput)
        '
        'DayCountInput
        '
        Me.DayCountInput.Name = "DayCountInput"
        Me.DayCountInput.Size = New System.Drawing.Size(100, 23)
        Me.DayCountInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.DayCountInput)
        '
        'DescriptionLabel2
        '
        Me.DescriptionLabel2.Name = "DescriptionLabel2"
        Me.DescriptionLabel2.Size = New System.Drawing.Size(160, 23)
        Me.DescriptionLabel2.Text = "DescriptionLabel2"
        Me.ViewPanel.Controls.Add(Me.DescriptionLabel2)
        '
        'EnableSurchargeCheckBox
        '
        Me.EnableSurchargeCheckBox.Name = "EnableSurchargeCheckBox"
        Me.EnableSurchargeCheckBox.Size = New System.Drawing.Size(160, 23)
        Me.EnableSurchargeCheckBox.Text = "EnableSurchargeCheckBox"
        Me.ViewPanel.Controls.Add(Me.EnableSurchargeCheckBox)
        '
        'EnableSurchargeCheckBox2
        '
        Me.EnableSurchargeCheckBox2.Name = "EnableSurchargeCheckBox2"
        Me.EnableSurchargeCheckBox2.Size = New System.Drawing.Size(160, 23)
        Me.EnableSurchargeCheckBox2.Text = "EnableSurchargeCheckBox2"
        Me.ViewPanel.Controls.Add(Me.EnableSurchargeCheckBox2)
        '
        'EndHourInput2
        '
        Me.EndHourInput2.Name = "EndHourInput2"
        Me.EndHourInput2.Size = New System.Drawing.Size(100, 23)
        Me.EndHourInput2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.EndHourInput2)
        '
        'FeeInput24
        '
        Me.FeeInput24.Name = "FeeInput24"
        Me.FeeInput24.Size = New System.Drawing.Size(100, 23)
        Me.FeeInput24.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.FeeInput24)
        '
        'GridTitleLabel
        '
        Me.GridTitleLabel.Name = "GridTitleLabel"
        Me.GridTitleLabel.Size = New System.Drawing.Size(160, 23)
        Me.GridTitleLabel.Text = "GridTitleLabel"
        Me.ViewPanel.Controls.Add(Me.GridTitleLabel)
        '
        'HolidayNightBaseInput
        '
        Me.HolidayNightBaseInput.Name = "HolidayNightBaseInput"
        Me.HolidayNightBaseInput.Size = New System.Drawing.Size(100, 23)
        Me.HolidayNightBaseInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.HolidayNightBaseInput)
        '
        'HourInput15
        '
        Me.HourInput15.Name = "HourInput15"
        Me.HourInput15.Size = New System.Drawing.Size(100, 23)
        Me.HourInput15.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.HourInput15)
        '
        'LimitInput2
        '
        Me.LimitInput2.Name = "LimitInput2"
        Me.LimitInput2.Size = New System.Drawing.Size(100, 23)
        Me.LimitInput2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.LimitInput2)
        '
        'MaximumAmountLabel
        '
        Me.MaximumAmountLabel.Name = "MaximumAmountLabel"
        Me.MaximumAmountLabel.Size = New System.Drawing.Size(160, 23)
        Me.MaximumAmountLabel.Text = "MaximumAmountLabel"
        Me.ViewPanel.Controls.Add(Me.MaximumAmountLabel)
        '
        'MinimumAmountInput
        '
        Me.MinimumAmountInput.Name = "MinimumAmountInput"
        Me.MinimumAmountInput.Size = New System.Drawing.Size(100, 23)
        Me.MinimumAmountInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.MinimumAmountInput)
        '
        'MinimumAmountLabel
        '
        Me.MinimumAmountLabel.Name = "MinimumAmountLabel"
        Me.MinimumAmountLabel.Size = New System.Drawing.Size(160, 23)
        Me.MinimumAmountLabel.Text = "MinimumAmountLabel"
        Me.ViewPanel.Controls.Add(Me.MinimumAmountLabel)
        '
        'ModeComboBox
        '
        Me.ModeComboBox.Name = "ModeComboBox"
        Me.ModeComboBox.Size = New System.Drawing.Size(160, 23)
        Me.ViewPanel.Controls.Add(Me.ModeComboBox)
        '
        'MultiplierInput
        '
        Me.MultiplierInput.Name = "MultiplierInput"
        Me.MultiplierInput.Size = New System.Drawing.Size(100, 23)
        Me.MultiplierInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.MultiplierInput)
        '
        'NoteLabel3
        '
        Me.NoteLabel3.Name = "NoteLabel3"
        Me.NoteLabel3.Size = New System.Drawing.Size(160, 23)
        Me.NoteLabel3.Text = "NoteLabel3"
        Me.ViewPanel.Controls.Add(Me.NoteLabel3)
        '
        'NumberInput22
        '
        Me.NumberInput22.Name = "NumberInput22"
        Me.NumberInput22.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput22)
        '
        'NumberInput33
        '
        Me.NumberInput33.Name = "NumberInput33"
        Me.NumberInput33.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput33)
        '
        'NumericUpDown02
        '
        Me.NumericUpDown02.Name = "NumericUpDown02"
        Me.NumericUpDown02.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown02.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown02)
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown19)
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown21)
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown23)
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown25)
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown29)
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown34)
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown35)
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown39)
        '
        'OffsetInput
        '
        Me.OffsetInput.Name = "OffsetInput"
        Me.OffsetInput.Size = New System.Drawing.Size(100, 23)
        Me.OffsetInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.OffsetInput)
        '
        'PercentCaptionLabel
        '
        Me.PercentCaptionLabel.Name = "PercentCaptionLabel"
        Me.PercentCaptionLabel.Size = New System.Drawing.Size(160, 23)
        Me.PercentCaptionLabel.Text = "PercentCaptionLabel"
        Me.ViewPanel.Controls.Add(Me.PercentCaptionLabel)
        '
        'PercentInput
        '
        Me.PercentInput.Name = "PercentInput"
        Me.PercentInput.Size = New System.Drawing.Size(100, 23)
        Me.PercentInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.PercentInput)
        '
        'RatePanel
        '
        Me.RatePanel.Name = "RatePanel"
        Me.RatePanel.Size = New System.Drawing.Size(200, 60)
        Me.RatePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewPanel.Controls.Add(Me.RatePanel)
        '
        'ReasonTextBox
        '
        Me.ReasonTextBox.Name = "ReasonTextBox"
        Me.ReasonTextBox.Size = New System.Drawing.Size(160, 23)
        Me.ViewPanel.Controls.Add(Me.ReasonTextBox)
        '
        'RoundingCheckBox
        '
        Me.RoundingCheckBox.Name = "RoundingCheckBox"
        Me.RoundingCheckBox.Size = New System.Drawing.Size(160, 23)
        Me.RoundingCheckBox.Text = "RoundingCheckBox"
        Me.ViewPanel.Controls.Add(Me.RoundingCheckBox)
        '
        'RoundingCheckBox2
        '
        Me.RoundingCheckBox2.Name = "RoundingCheckBox2"
        Me.RoundingCheckBox2.Size = New System.Drawing.Size(160, 23)
        Me.RoundingCheckBox2.Text = "RoundingCheckBox2"
        Me.ViewPanel.Controls.Add(Me.RoundingCheckBox2)
        '
        'RoundUpCheck
        '
        Me.RoundUpCheck.Name = "RoundUpCheck"
        Me.RoundUpCheck.Size = New System.Drawing.Size(160, 23)
        Me.RoundUpCheck.Text = "RoundUpCheck"
        Me.ViewPanel.Controls.Add(Me.RoundUpCheck)
        '
        'RulesGrid2
        '
        Me.RulesGrid2.Name = "RulesGrid2"
        Me.RulesGrid2.Size = New System.Drawing.Size(560, 260)
        Me.RulesGrid2.AllowUserToAddRows = False
        Me.RulesGrid2.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.RulesGrid2)
        '
        'SecondaryFeeInput
        '
        Me.SecondaryFeeInput.Name = "SecondaryFeeInput"
        Me.SecondaryFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SecondaryFeeInput)
        '
        'SettingsPanel
        '
        Me.SettingsPanel.Name = "SettingsPanel"
        Me.SettingsPanel.Size = New System.Drawing.Size(200, 60)
        Me.SettingsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewPanel.Controls.Add(Me.SettingsPanel)
        '
        'StepInput
        '
        Me.StepInput.Name = "StepInput"
        Me.StepInput.Size = New System.Drawing.Size(100, 23)
        Me.StepInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.StepInput)
        '
        'SuffixLabel
        '
        Me.SuffixLabel.Name = "SuffixLabel"
        Me.SuffixLabel.Size = New System.Drawing.Size(160, 23)
        Me.SuffixLabel.Text = "SuffixLabel"
        Me.ViewPanel.Controls.Add(Me.SuffixLabel)
        '
        'SurchargeAmountInput
        '
        Me.SurchargeAmountInput.Name = "SurchargeAmountInput"
        Me.SurchargeAmountInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SurchargeAmountInput)
        '
        'SurchargeGrid
        '
        Me.SurchargeGrid.Name = "SurchargeGrid"
        Me.SurchargeGrid.Size = New System.Drawing.Size(560, 260)
        Me.SurchargeGrid.AllowUserToAddRows = False
        Me.SurchargeGrid.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.SurchargeGrid)
        '
        'SurchargeGrid2
        '
        Me.SurchargeGrid2.Name = "SurchargeGrid2"
        Me.SurchargeGrid2.Size = New System.Drawing.Size(560, 260)
        Me.SurchargeGrid2.AllowUserToAddRows = False
        Me.SurchargeGrid2.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.SurchargeGrid2)
        '
        'SurchargeRateInput
        '
        Me.SurchargeRateInput.Name = "SurchargeRateInput"
        Me.SurchargeRateInput.Size = New System.Drawing.Size(100, 23)
        Me.SurchargeRateInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.SurchargeRateInput)
        '
        'SurchargeRateInput2
        '
        Me.SurchargeRateInput2.Name = "SurchargeRateInput2"
        Me.SurchargeRateInput2.Size = New System.Drawing.Size(100, 23)
        Me.SurchargeRateInput2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.SurchargeRateInput2)
        '
        'TargetLabel
        '
        Me.TargetLabel.Name = "TargetLabel"
        Me.TargetLabel.Size = New System.Drawing.Size(160, 23)
        Me.TargetLabel.Text = "TargetLabel"
        Me.ViewPanel.Controls.Add(Me.TargetLabel)
        '
        'TertiaryFeeInput
        '
        Me.TertiaryFeeInput.Name = "TertiaryFeeInput"
        Me.TertiaryFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.TertiaryFeeInput)
        '
        'ThresholdInput
        '
        Me.ThresholdInput.Name = "ThresholdInput"
        Me.ThresholdInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.ThresholdInput)
        '
        'TypeLabel
        '
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(160, 23)
        Me.TypeLabel.Text = "TypeLabel"
        Me.ViewPanel.Controls.Add(Me.TypeLabel)
        '
        'UnitLabel
        '
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(160, 23)
        Me.UnitLabel.Text = "UnitLabel"
        Me.ViewPanel.Controls.Add(Me.UnitLabel)
        '
        'ValueLabel
        '
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(160, 23)
        Me.ValueLabel.Text = "ValueLabel"
        Me.ViewPanel.Controls.Add(Me.ValueLabel)
        '
        'ViewPanel
        '
        Me.ViewPanel.AutoScroll = True
        Me.ViewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewPanel.Name = "ViewPanel"
        '
        'frm_0_설정_할증설정하기_2020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Controls.Add(Me.ViewPanel)
        Me.Name = "frm_0_설정_할증설정하기_2020"
        Me.ViewPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
