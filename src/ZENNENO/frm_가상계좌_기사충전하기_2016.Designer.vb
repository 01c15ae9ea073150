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
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverNameLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ResidentNumberBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ResidentNumberLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneNumberBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents DepositLabel As System.Windows.Forms.Label
    Friend WithEvents ExpiryLabel As System.Windows.Forms.Label
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents FeeLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents CardNumberLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeTypeBox As System.Windows.Forms.ComboBox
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
    Friend WithEvents NoteLabel As System.Windows.Forms.Label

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
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid2 = New System.Windows.Forms.DataGridView()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.DriverNameLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ResidentNumberBox = New System.Windows.Forms.MaskedTextBox()
        Me.ResidentNumberLabel = New System.Windows.Forms.Label()
        Me.PhoneNumberBox = New System.Windows.Forms.MaskedTextBox()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.BalanceLabel2 = New System.Windows.Forms.Label()
        Me.DepositLabel = New System.Windows.Forms.Label()
        Me.ExpiryLabel = New System.Windows.Forms.Label()
        Me.BankLabel = New System.Windows.Forms.Label()
        Me.BankNameLabel = New System.Windows.Forms.Label()
        Me.FeeLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.CardNumberLabel = New System.Windows.Forms.Label()
        Me.ReceiptLabel = New System.Windows.Forms.Label()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.ChargeTypeBox = New System.Windows.Forms.ComboBox()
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
        Me.NoteLabel = New System.Windows.Forms.Label()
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
        Me.ChargePanel.Controls.Add(Me.StatusLabel)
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
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.Location = New System.Drawing.Point(87, 7)
        Me.StatusLabel.Name = ""
        Me.StatusLabel.Size = New System.Drawing.Size(106, 21)
        Me.StatusLabel.TabIndex = 88
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(151, 585)
        Me.CancelButton.Name = "Btn_search"
        Me.CancelButton.Size = New System.Drawing.Size(104, 27)
        Me.CancelButton.TabIndex = 114
        Me.CancelButton.Text = "업체검색"
        Me.CancelButton.UseVisualStyleBackColor = True
        Me.CancelButton.Visible = False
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
        'DriverNameLabel
        '
        Me.DriverNameLabel.BackColor = System.Drawing.Color.White
        Me.DriverNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverNameLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverNameLabel.Location = New System.Drawing.Point(127, 15)
        Me.DriverNameLabel.Name = "lbl_건수"
        Me.DriverNameLabel.Size = New System.Drawing.Size(181, 21)
        Me.DriverNameLabel.TabIndex = 102
        Me.DriverNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ResidentNumberBox
        '
        Me.ResidentNumberBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResidentNumberBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResidentNumberBox.Location = New System.Drawing.Point(315, 630)
        Me.ResidentNumberBox.Mask = "다.자동"
        Me.ResidentNumberBox.Name = "TB_검색어"
        Me.ResidentNumberBox.Size = New System.Drawing.Size(95, 25)
        Me.ResidentNumberBox.TabIndex = 108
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
        'PhoneNumberBox
        '
        Me.PhoneNumberBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PhoneNumberBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PhoneNumberBox.Location = New System.Drawing.Point(443, 630)
        Me.PhoneNumberBox.Mask = "다.자동"
        Me.PhoneNumberBox.Name = "lbl_기사수"
        Me.PhoneNumberBox.Size = New System.Drawing.Size(91, 25)
        Me.PhoneNumberBox.TabIndex = 110
        '
        'PhoneLabel
        '
        Me.PhoneLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PhoneLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PhoneLabel.Location = New System.Drawing.Point(414, 15)
        Me.PhoneLabel.Name = "Label7"
        Me.PhoneLabel.Size = New System.Drawing.Size(101, 21)
        Me.PhoneLabel.TabIndex = 105
        Me.PhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'BankLabel
        '
        Me.BankLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BankLabel.BackColor = System.Drawing.Color.White
        Me.BankLabel.Location = New System.Drawing.Point(888, 355)
        Me.BankLabel.Name = "lbl_위약금_금지기간"
        Me.BankLabel.Size = New System.Drawing.Size(128, 27)
        Me.BankLabel.TabIndex = 123
        Me.BankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BankLabel.Visible = False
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
        'FeeLabel
        '
        Me.FeeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FeeLabel.BackColor = System.Drawing.Color.White
        Me.FeeLabel.Location = New System.Drawing.Point(722, 355)
        Me.FeeLabel.Name = "Label23"
        Me.FeeLabel.Size = New System.Drawing.Size(104, 27)
        Me.FeeLabel.TabIndex = 124
        Me.FeeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FeeLabel.Visible = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalLabel.BackColor = System.Drawing.Color.White
        Me.TotalLabel.Location = New System.Drawing.Point(659, 355)
        Me.TotalLabel.Name = "Label2"
        Me.TotalLabel.Size = New System.Drawing.Size(57, 27)
        Me.TotalLabel.TabIndex = 126
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TotalLabel.Visible = False
        '
        'NoticeLabel
        '
        Me.NoticeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoticeLabel.BackColor = System.Drawing.Color.White
        Me.NoticeLabel.Location = New System.Drawing.Point(451, 355)
        Me.NoticeLabel.Name = "Label3"
        Me.NoticeLabel.Size = New System.Drawing.Size(54, 27)
        Me.NoticeLabel.TabIndex = 125
        Me.NoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NoticeLabel.Visible = False
        '
        'CardNumberLabel
        '
        Me.CardNumberLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardNumberLabel.BackColor = System.Drawing.Color.White
        Me.CardNumberLabel.Location = New System.Drawing.Point(511, 355)
        Me.CardNumberLabel.Name = "Label4"
        Me.CardNumberLabel.Size = New System.Drawing.Size(131, 27)
        Me.CardNumberLabel.TabIndex = 118
        Me.CardNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CardNumberLabel.Visible = False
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
        'MemoLabel
        '
        Me.MemoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MemoLabel.BackColor = System.Drawing.Color.White
        Me.MemoLabel.Location = New System.Drawing.Point(840, 322)
        Me.MemoLabel.Name = "Label13"
        Me.MemoLabel.Size = New System.Drawing.Size(175, 24)
        Me.MemoLabel.TabIndex = 119
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MemoLabel.Visible = False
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
        'ChargeTypeBox
        '
        Me.ChargeTypeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChargeTypeBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChargeTypeBox.FormattingEnabled = True
        Me.ChargeTypeBox.Items.AddRange(New Object() {"신규 등록순", "신규 최대순", "기존건 최대순"})
        Me.ChargeTypeBox.Location = New System.Drawing.Point(41, 588)
        Me.ChargeTypeBox.Name = "rdo_검색_월"
        Me.ChargeTypeBox.Size = New System.Drawing.Size(80, 21)
        Me.ChargeTypeBox.TabIndex = 127
        Me.ChargeTypeBox.Text = "신규 등록순"
        Me.ChargeTypeBox.Visible = False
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
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Location = New System.Drawing.Point(127, 44)
        Me.NoteLabel.Name = "Label15"
        Me.NoteLabel.Size = New System.Drawing.Size(181, 21)
        Me.NoteLabel.TabIndex = 88
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.PaymentGrid)
        Me.Controls.Add(Me.ChargeTypeBox)
        Me.Controls.Add(Me.BankLabel)
        Me.Controls.Add(Me.BankNameLabel)
        Me.Controls.Add(Me.FeeLabel)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Controls.Add(Me.CardNumberLabel)
        Me.Controls.Add(Me.ReceiptLabel)
        Me.Controls.Add(Me.MemoLabel)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.TimeLabel)
        Me.Controls.Add(Me.ChargePanel)
        Me.Controls.Add(Me.HistoryGrid2)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.DriverGrid)
        Me.Controls.Add(Me.DriverNameLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.ResidentNumberBox)
        Me.Controls.Add(Me.ResidentNumberLabel)
        Me.Controls.Add(Me.PhoneNumberBox)
        Me.Controls.Add(Me.BalanceLabel)
        Me.Controls.Add(Me.PhoneLabel)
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
