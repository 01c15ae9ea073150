Namespace ZENNENO
Partial Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChargePanel As System.Windows.Forms.Panel
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AccountNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents AccountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents EmployeeCodeLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyNameLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ResidentNumberLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DriverBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents DepositLabel As System.Windows.Forms.Label
    Friend WithEvents ExpiryLabel As System.Windows.Forms.Label
    Friend WithEvents DriverBalanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents SellingOutLabel As System.Windows.Forms.Label
    Friend WithEvents PointOutLabel As System.Windows.Forms.Label
    Friend WithEvents PointInLabel As System.Windows.Forms.Label
    Friend WithEvents SellingInLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousClosingDateLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents CarNumberBox As System.Windows.Forms.ComboBox
    Friend WithEvents PaymentGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
    Friend WithEvents ChargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BalanceCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EmployeeCodeLabel2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ChargePanel = New System.Windows.Forms.Panel()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.AccountNumberBox = New System.Windows.Forms.TextBox()
        Me.AccountLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.EmployeeCodeLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid2 = New System.Windows.Forms.DataGridView()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.AgencyNameLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.ResidentNumberLabel = New System.Windows.Forms.Label()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DriverBalanceLabel = New System.Windows.Forms.Label()
        Me.BalanceLabel2 = New System.Windows.Forms.Label()
        Me.DepositLabel = New System.Windows.Forms.Label()
        Me.ExpiryLabel = New System.Windows.Forms.Label()
        Me.DriverBalanceLabel2 = New System.Windows.Forms.Label()
        Me.BankNameLabel = New System.Windows.Forms.Label()
        Me.SellingOutLabel = New System.Windows.Forms.Label()
        Me.PointOutLabel = New System.Windows.Forms.Label()
        Me.PointInLabel = New System.Windows.Forms.Label()
        Me.SellingInLabel = New System.Windows.Forms.Label()
        Me.ReceiptLabel = New System.Windows.Forms.Label()
        Me.PreviousClosingDateLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.CarNumberBox = New System.Windows.Forms.ComboBox()
        Me.PaymentGrid = New System.Windows.Forms.DataGridView()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.ConfirmButton2 = New System.Windows.Forms.Button()
        Me.ChargeGrid = New System.Windows.Forms.DataGridView()
        Me.BalanceCaptionLabel = New System.Windows.Forms.Label()
        Me.BalanceLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.EmployeeCodeLabel2 = New System.Windows.Forms.Label()
        Me.ChargePanel.SuspendLayout()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChargePanel
        '
        Me.ChargePanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ChargePanel.Controls.Add(Me.PeriodComboBox)
        Me.ChargePanel.Controls.Add(Me.AccountNumberBox)
        Me.ChargePanel.Controls.Add(Me.AccountLabel)
        Me.ChargePanel.Controls.Add(Me.AmountLabel)
        Me.ChargePanel.Controls.Add(Me.AmountInput)
        Me.ChargePanel.Controls.Add(Me.SubmitButton)
        Me.ChargePanel.Controls.Add(Me.EmployeeCodeLabel)
        Me.ChargePanel.Location = New System.Drawing.Point(528, 9)
        Me.ChargePanel.Name = "상단_검색창"
        Me.ChargePanel.Size = New System.Drawing.Size(459, 63)
        Me.ChargePanel.TabIndex = 116
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodComboBox.FormattingEnabled = True
        Me.PeriodComboBox.Items.AddRange(New Object() {"가상계좌", "현금영수증"})
        Me.PeriodComboBox.Location = New System.Drawing.Point(198, 8)
        Me.PeriodComboBox.Name = ""
        Me.PeriodComboBox.Size = New System.Drawing.Size(75, 20)
        Me.PeriodComboBox.TabIndex = 133
        '
        'AccountNumberBox
        '
        Me.AccountNumberBox.Location = New System.Drawing.Point(87, 35)
        Me.AccountNumberBox.Name = ""
        Me.AccountNumberBox.Size = New System.Drawing.Size(269, 21)
        Me.AccountNumberBox.TabIndex = 55
        '
        'AccountLabel
        '
        Me.AccountLabel.BackColor = System.Drawing.Color.White
        Me.AccountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccountLabel.Location = New System.Drawing.Point(13, 7)
        Me.AccountLabel.Name = ""
        Me.AccountLabel.Size = New System.Drawing.Size(73, 21)
        Me.AccountLabel.TabIndex = 0
        Me.AccountLabel.Text = "결재종류"
        Me.AccountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.White
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Location = New System.Drawing.Point(13, 35)
        Me.AmountLabel.Name = ""
        Me.AmountLabel.Size = New System.Drawing.Size(73, 21)
        Me.AmountLabel.TabIndex = 0
        Me.AmountLabel.Text = "검 색 1"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.Location = New System.Drawing.Point(274, 7)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = ""
        Me.AmountInput.Size = New System.Drawing.Size(82, 21)
        Me.AmountInput.TabIndex = 53
        Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountInput.TextNoComma = ""
        Me.AmountInput.Use1000Comma = True
        Me.AmountInput.UseEnterKey = False
        Me.AmountInput.UseFloatBelowZeroSize = 2
        Me.AmountInput.UseFloatInput = False
        Me.AmountInput.UseMinusInput = True
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubmitButton.Location = New System.Drawing.Point(365, 7)
        Me.SubmitButton.Name = ""
        Me.SubmitButton.Size = New System.Drawing.Size(83, 50)
        Me.SubmitButton.TabIndex = 54
        Me.SubmitButton.Text = "검 색"
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'EmployeeCodeLabel
        '
        Me.EmployeeCodeLabel.BackColor = System.Drawing.Color.White
        Me.EmployeeCodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EmployeeCodeLabel.Location = New System.Drawing.Point(87, 7)
        Me.EmployeeCodeLabel.Name = ""
        Me.EmployeeCodeLabel.Size = New System.Drawing.Size(106, 21)
        Me.EmployeeCodeLabel.TabIndex = 88
        Me.EmployeeCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HistoryGrid2
        '
        Me.HistoryGrid2.AllowUserToAddRows = False
        Me.HistoryGrid2.AllowUserToResizeRows = False
        Me.HistoryGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HistoryGrid2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.HistoryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.HistoryGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateColumn, Me.AmountColumn, Me.DescriptionColumn})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid2.DefaultCellStyle = DataGridViewCellStyle3
        Me.HistoryGrid2.Location = New System.Drawing.Point(9, 78)
        Me.HistoryGrid2.Name = "DataGridView1"
        Me.HistoryGrid2.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.HistoryGrid2.RowHeadersVisible = False
        Me.HistoryGrid2.RowTemplate.Height = 23
        Me.HistoryGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid2.Size = New System.Drawing.Size(299, 546)
        Me.HistoryGrid2.TabIndex = 115
        '
        'DateColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.DateColumn.HeaderText = "회사코드"
        Me.DateColumn.Name = "회사코드"
        Me.DateColumn.ReadOnly = True
        '
        'AmountColumn
        '
        Me.AmountColumn.HeaderText = "회사명"
        Me.AmountColumn.Name = "회사명"
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.Width = 85
        '
        'DescriptionColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DescriptionColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DescriptionColumn.HeaderText = "관리일지"
        Me.DescriptionColumn.Name = "관리일지"
        Me.DescriptionColumn.ReadOnly = True
        Me.DescriptionColumn.Width = 85
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.Location = New System.Drawing.Point(151, 585)
        Me.ReloadButton.Name = "Btn_search"
        Me.ReloadButton.Size = New System.Drawing.Size(104, 27)
        Me.ReloadButton.TabIndex = 114
        Me.ReloadButton.Text = "업체검색"
        Me.ReloadButton.UseVisualStyleBackColor = True
        Me.ReloadButton.Visible = False
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DriverGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DriverGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DriverGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.DriverGrid.Location = New System.Drawing.Point(314, 78)
        Me.DriverGrid.Name = "DataGridView1"
        Me.DriverGrid.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(674, 431)
        Me.DriverGrid.TabIndex = 113
        '
        'AgencyNameLabel
        '
        Me.AgencyNameLabel.BackColor = System.Drawing.Color.White
        Me.AgencyNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyNameLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyNameLabel.Location = New System.Drawing.Point(127, 15)
        Me.AgencyNameLabel.Name = "lbl_건수"
        Me.AgencyNameLabel.Size = New System.Drawing.Size(181, 21)
        Me.AgencyNameLabel.TabIndex = 102
        Me.AgencyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(541, 629)
        Me.ConfirmButton.Name = "btn_hide"
        Me.ConfirmButton.Size = New System.Drawing.Size(83, 27)
        Me.ConfirmButton.TabIndex = 112
        Me.ConfirmButton.Text = "Log hide"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'StartDateBox
        '
        Me.StartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateBox.Location = New System.Drawing.Point(315, 630)
        Me.StartDateBox.Mask = "다.자동"
        Me.StartDateBox.Name = "TB_검색어"
        Me.StartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateBox.TabIndex = 108
        '
        'ResidentNumberLabel
        '
        Me.ResidentNumberLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResidentNumberLabel.AutoSize = True
        Me.ResidentNumberLabel.Location = New System.Drawing.Point(411, 638)
        Me.ResidentNumberLabel.Name = "Label12"
        Me.ResidentNumberLabel.Size = New System.Drawing.Size(29, 12)
        Me.ResidentNumberLabel.TabIndex = 111
        Me.ResidentNumberLabel.Text = "검색"
        '
        'EndDateBox
        '
        Me.EndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateBox.Location = New System.Drawing.Point(443, 630)
        Me.EndDateBox.Mask = "다.자동"
        Me.EndDateBox.Name = "lbl_기사수"
        Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateBox.TabIndex = 110
        '
        'DriverBalanceLabel
        '
        Me.DriverBalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverBalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverBalanceLabel.Location = New System.Drawing.Point(414, 15)
        Me.DriverBalanceLabel.Name = "Label7"
        Me.DriverBalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.DriverBalanceLabel.TabIndex = 105
        Me.DriverBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BalanceLabel2
        '
        Me.BalanceLabel2.BackColor = System.Drawing.Color.White
        Me.BalanceLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel2.Location = New System.Drawing.Point(10, 15)
        Me.BalanceLabel2.Name = "Label6"
        Me.BalanceLabel2.Size = New System.Drawing.Size(111, 21)
        Me.BalanceLabel2.TabIndex = 103
        Me.BalanceLabel2.Text = "사업자명"
        Me.BalanceLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepositLabel
        '
        Me.DepositLabel.BackColor = System.Drawing.Color.White
        Me.DepositLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DepositLabel.Location = New System.Drawing.Point(9, 44)
        Me.DepositLabel.Name = "Label5"
        Me.DepositLabel.Size = New System.Drawing.Size(112, 21)
        Me.DepositLabel.TabIndex = 104
        Me.DepositLabel.Text = "대표 전화번호"
        Me.DepositLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExpiryLabel
        '
        Me.ExpiryLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExpiryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExpiryLabel.Location = New System.Drawing.Point(314, 15)
        Me.ExpiryLabel.Name = "Label17"
        Me.ExpiryLabel.Size = New System.Drawing.Size(94, 21)
        Me.ExpiryLabel.TabIndex = 106
        Me.ExpiryLabel.Text = "관리업체 리스트"
        Me.ExpiryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverBalanceLabel2
        '
        Me.DriverBalanceLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverBalanceLabel2.BackColor = System.Drawing.Color.White
        Me.DriverBalanceLabel2.Location = New System.Drawing.Point(888, 355)
        Me.DriverBalanceLabel2.Name = "lbl_위약금_금지기간"
        Me.DriverBalanceLabel2.Size = New System.Drawing.Size(128, 27)
        Me.DriverBalanceLabel2.TabIndex = 123
        Me.DriverBalanceLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DriverBalanceLabel2.Visible = False
        '
        'BankNameLabel
        '
        Me.BankNameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BankNameLabel.BackColor = System.Drawing.Color.White
        Me.BankNameLabel.Location = New System.Drawing.Point(840, 355)
        Me.BankNameLabel.Name = "Label20"
        Me.BankNameLabel.Size = New System.Drawing.Size(42, 27)
        Me.BankNameLabel.TabIndex = 122
        Me.BankNameLabel.Text = "금지"
        Me.BankNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BankNameLabel.Visible = False
        '
        'SellingOutLabel
        '
        Me.SellingOutLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SellingOutLabel.BackColor = System.Drawing.Color.White
        Me.SellingOutLabel.Location = New System.Drawing.Point(722, 355)
        Me.SellingOutLabel.Name = "Label23"
        Me.SellingOutLabel.Size = New System.Drawing.Size(104, 27)
        Me.SellingOutLabel.TabIndex = 124
        Me.SellingOutLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SellingOutLabel.Visible = False
        '
        'PointOutLabel
        '
        Me.PointOutLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PointOutLabel.BackColor = System.Drawing.Color.White
        Me.PointOutLabel.Location = New System.Drawing.Point(659, 355)
        Me.PointOutLabel.Name = "Label2"
        Me.PointOutLabel.Size = New System.Drawing.Size(57, 27)
        Me.PointOutLabel.TabIndex = 126
        Me.PointOutLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PointOutLabel.Visible = False
        '
        'PointInLabel
        '
        Me.PointInLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PointInLabel.BackColor = System.Drawing.Color.White
        Me.PointInLabel.Location = New System.Drawing.Point(451, 355)
        Me.PointInLabel.Name = "Label3"
        Me.PointInLabel.Size = New System.Drawing.Size(54, 27)
        Me.PointInLabel.TabIndex = 125
        Me.PointInLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PointInLabel.Visible = False
        '
        'SellingInLabel
        '
        Me.SellingInLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SellingInLabel.BackColor = System.Drawing.Color.White
        Me.SellingInLabel.Location = New System.Drawing.Point(511, 355)
        Me.SellingInLabel.Name = "Label4"
        Me.SellingInLabel.Size = New System.Drawing.Size(131, 27)
        Me.SellingInLabel.TabIndex = 118
        Me.SellingInLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SellingInLabel.Visible = False
        '
        'ReceiptLabel
        '
        Me.ReceiptLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceiptLabel.BackColor = System.Drawing.Color.White
        Me.ReceiptLabel.Location = New System.Drawing.Point(344, 355)
        Me.ReceiptLabel.Name = "Label9"
        Me.ReceiptLabel.Size = New System.Drawing.Size(100, 27)
        Me.ReceiptLabel.TabIndex = 117
        Me.ReceiptLabel.Text = "위약금"
        Me.ReceiptLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReceiptLabel.Visible = False
        '
        'PreviousClosingDateLabel
        '
        Me.PreviousClosingDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PreviousClosingDateLabel.BackColor = System.Drawing.Color.White
        Me.PreviousClosingDateLabel.Location = New System.Drawing.Point(840, 322)
        Me.PreviousClosingDateLabel.Name = "Label13"
        Me.PreviousClosingDateLabel.Size = New System.Drawing.Size(175, 24)
        Me.PreviousClosingDateLabel.TabIndex = 119
        Me.PreviousClosingDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PreviousClosingDateLabel.Visible = False
        '
        'DateLabel
        '
        Me.DateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.Location = New System.Drawing.Point(451, 322)
        Me.DateLabel.Name = "Label14"
        Me.DateLabel.Size = New System.Drawing.Size(191, 24)
        Me.DateLabel.TabIndex = 121
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DateLabel.Visible = False
        '
        'TimeLabel
        '
        Me.TimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TimeLabel.BackColor = System.Drawing.Color.White
        Me.TimeLabel.Location = New System.Drawing.Point(345, 322)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(99, 24)
        Me.TimeLabel.TabIndex = 120
        Me.TimeLabel.Text = ""
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TimeLabel.Visible = False
        '
        'CarNumberBox
        '
        Me.CarNumberBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CarNumberBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CarNumberBox.FormattingEnabled = True
        Me.CarNumberBox.Items.AddRange(New Object() {"신규 등록순", "신규 최대순", "기존건 최대순"})
        Me.CarNumberBox.Location = New System.Drawing.Point(41, 588)
        Me.CarNumberBox.Name = "rdo_검색_월"
        Me.CarNumberBox.Size = New System.Drawing.Size(80, 21)
        Me.CarNumberBox.TabIndex = 127
        Me.CarNumberBox.Text = "신규 등록순"
        Me.CarNumberBox.Visible = False
        '
        'PaymentGrid
        '
        Me.PaymentGrid.AllowUserToAddRows = False
        Me.PaymentGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PaymentGrid.Location = New System.Drawing.Point(630, 632)
        Me.PaymentGrid.Name = "DataGridView_차량리스트"
        Me.PaymentGrid.RowTemplate.Height = 23
        Me.PaymentGrid.Size = New System.Drawing.Size(93, 25)
        Me.PaymentGrid.TabIndex = 128
        Me.PaymentGrid.Visible = False
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(860, 78)
        Me.RefreshButton.Name = "Btn_추가"
        Me.RefreshButton.Size = New System.Drawing.Size(76, 22)
        Me.RefreshButton.TabIndex = 129
        Me.RefreshButton.Text = "운행차량 추가"
        Me.RefreshButton.UseVisualStyleBackColor = True
        Me.RefreshButton.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CountLabel.BackColor = System.Drawing.Color.White
        Me.CountLabel.Location = New System.Drawing.Point(738, 322)
        Me.CountLabel.Name = "Label1"
        Me.CountLabel.Size = New System.Drawing.Size(99, 24)
        Me.CountLabel.TabIndex = 120
        Me.CountLabel.Text = "위약금 금지월"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CountLabel.Visible = False
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel2.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel2.Location = New System.Drawing.Point(7, 632)
        Me.StatusLabel2.Name = "Label8"
        Me.StatusLabel2.Size = New System.Drawing.Size(301, 23)
        Me.StatusLabel2.TabIndex = 130
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ConfirmButton2
        '
        Me.ConfirmButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton2.Location = New System.Drawing.Point(890, 629)
        Me.ConfirmButton2.Name = "Btn_delete"
        Me.ConfirmButton2.Size = New System.Drawing.Size(98, 27)
        Me.ConfirmButton2.TabIndex = 131
        Me.ConfirmButton2.Text = "행 택배삭제"
        Me.ConfirmButton2.UseVisualStyleBackColor = False
        '
        'ChargeGrid
        '
        Me.ChargeGrid.AllowUserToAddRows = False
        Me.ChargeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ChargeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ChargeGrid.Location = New System.Drawing.Point(314, 515)
        Me.ChargeGrid.Name = "DataGridView_배차정보"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.ChargeGrid.RowHeadersVisible = False
        Me.ChargeGrid.RowTemplate.Height = 23
        Me.ChargeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChargeGrid.Size = New System.Drawing.Size(674, 109)
        Me.ChargeGrid.TabIndex = 132
        '
        'BalanceCaptionLabel
        '
        Me.BalanceCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BalanceCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceCaptionLabel.Location = New System.Drawing.Point(314, 44)
        Me.BalanceCaptionLabel.Name = "Label10"
        Me.BalanceCaptionLabel.Size = New System.Drawing.Size(94, 21)
        Me.BalanceCaptionLabel.TabIndex = 106
        Me.BalanceCaptionLabel.Text = "사업자 잔액"
        Me.BalanceCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel.Location = New System.Drawing.Point(414, 44)
        Me.BalanceLabel.Name = "Label11"
        Me.BalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.BalanceLabel.TabIndex = 105
        Me.BalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Location = New System.Drawing.Point(333, 178)
        Me.HistoryGrid.Name = "DataGridView_위탁리스트"
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.Size = New System.Drawing.Size(264, 290)
        Me.HistoryGrid.TabIndex = 133
        Me.HistoryGrid.Visible = False
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DetailGrid.Location = New System.Drawing.Point(648, 178)
        Me.DetailGrid.Name = "DataGridView_배차리스트"
        Me.DetailGrid.RowTemplate.Height = 23
        Me.DetailGrid.Size = New System.Drawing.Size(264, 290)
        Me.DetailGrid.TabIndex = 133
        Me.DetailGrid.Visible = False
        '
        'EmployeeCodeLabel2
        '
        Me.EmployeeCodeLabel2.BackColor = System.Drawing.Color.White
        Me.EmployeeCodeLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EmployeeCodeLabel2.Location = New System.Drawing.Point(127, 44)
        Me.EmployeeCodeLabel2.Name = "Label15"
        Me.EmployeeCodeLabel2.Size = New System.Drawing.Size(181, 21)
        Me.EmployeeCodeLabel2.TabIndex = 88
        Me.EmployeeCodeLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_가상계좌_기사충전하기_2016
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(998, 666)
        Me.Controls.Add(Me.DetailGrid)
        Me.Controls.Add(Me.HistoryGrid)
        Me.Controls.Add(Me.ChargeGrid)
        Me.Controls.Add(Me.ConfirmButton2)
        Me.Controls.Add(Me.StatusLabel2)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.EmployeeCodeLabel2)
        Me.Controls.Add(Me.PaymentGrid)
        Me.Controls.Add(Me.CarNumberBox)
        Me.Controls.Add(Me.DriverBalanceLabel2)
        Me.Controls.Add(Me.BankNameLabel)
        Me.Controls.Add(Me.SellingOutLabel)
        Me.Controls.Add(Me.PointOutLabel)
        Me.Controls.Add(Me.PointInLabel)
        Me.Controls.Add(Me.SellingInLabel)
        Me.Controls.Add(Me.ReceiptLabel)
        Me.Controls.Add(Me.PreviousClosingDateLabel)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.TimeLabel)
        Me.Controls.Add(Me.ChargePanel)
        Me.Controls.Add(Me.HistoryGrid2)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.DriverGrid)
        Me.Controls.Add(Me.AgencyNameLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.ResidentNumberLabel)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.BalanceLabel)
        Me.Controls.Add(Me.DriverBalanceLabel)
        Me.Controls.Add(Me.BalanceLabel2)
        Me.Controls.Add(Me.BalanceCaptionLabel)
        Me.Controls.Add(Me.DepositLabel)
        Me.Controls.Add(Me.ExpiryLabel)
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기사충전_2016"
        Me.ChargePanel.ResumeLayout(False)
        Me.ChargePanel.PerformLayout()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
