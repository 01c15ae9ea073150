Namespace ZENNENO
Partial Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ChargePanel = New System.Windows.Forms.Panel()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.ChargeReasonBox = New System.Windows.Forms.TextBox()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.BalanceLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.ChargeButton = New System.Windows.Forms.Button()
        Me.DriverIdLabel = New System.Windows.Forms.Label()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.SummaryGrid = New System.Windows.Forms.DataGridView()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.CardLabel = New System.Windows.Forms.Label()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DriverBalanceLabel = New System.Windows.Forms.Label()
        Me.FeeLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.PointLabel2 = New System.Windows.Forms.Label()
        Me.DriverBalanceLabel2 = New System.Windows.Forms.Label()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ReceiptLabel = New System.Windows.Forms.Label()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.VehicleLabel = New System.Windows.Forms.Label()
        Me.RegionComboBox = New System.Windows.Forms.ComboBox()
        Me.HistoryGrid2 = New System.Windows.Forms.DataGridView()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.PointLabel = New System.Windows.Forms.Label()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.ChargeGrid = New System.Windows.Forms.DataGridView()
        Me.CompanyLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ReportGrid = New System.Windows.Forms.DataGridView()
        Me.DriverIdLabel2 = New System.Windows.Forms.Label()
        Me.ChargePanel.SuspendLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChargePanel
        '
        Me.ChargePanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ChargePanel.Controls.Add(Me.PeriodComboBox)
        Me.ChargePanel.Controls.Add(Me.ChargeReasonBox)
        Me.ChargePanel.Controls.Add(Me.InfoLabel)
        Me.ChargePanel.Controls.Add(Me.BalanceLabel)
        Me.ChargePanel.Controls.Add(Me.AmountInput)
        Me.ChargePanel.Controls.Add(Me.ChargeButton)
        Me.ChargePanel.Controls.Add(Me.DriverIdLabel)
        Me.ChargePanel.Location = New System.Drawing.Point(528, 9)
        Me.ChargePanel.Name = "m_pnlCpInfo"
        Me.ChargePanel.Size = New System.Drawing.Size(459, 63)
        Me.ChargePanel.TabIndex = 116
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodComboBox.FormattingEnabled = True
        Me.PeriodComboBox.Items.AddRange(New Object() {"정액CMS", "외환은행CMS"})
        Me.PeriodComboBox.Location = New System.Drawing.Point(198, 8)
        Me.PeriodComboBox.Name = "m_cmbFcontg"
        Me.PeriodComboBox.Size = New System.Drawing.Size(75, 20)
        Me.PeriodComboBox.TabIndex = 133
        '
        'ChargeReasonBox
        '
        Me.ChargeReasonBox.Location = New System.Drawing.Point(87, 35)
        Me.ChargeReasonBox.Name = "m_Fname"
        Me.ChargeReasonBox.Size = New System.Drawing.Size(269, 21)
        Me.ChargeReasonBox.TabIndex = 55
        '
        'InfoLabel
        '
        Me.InfoLabel.BackColor = System.Drawing.Color.White
        Me.InfoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InfoLabel.Location = New System.Drawing.Point(13, 7)
        Me.InfoLabel.Name = "Label1"
        Me.InfoLabel.Size = New System.Drawing.Size(73, 21)
        Me.InfoLabel.TabIndex = 0
        Me.InfoLabel.Text = "실지급액"
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BackColor = System.Drawing.Color.White
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel.Location = New System.Drawing.Point(13, 35)
        Me.BalanceLabel.Name = "Label2"
        Me.BalanceLabel.Size = New System.Drawing.Size(73, 21)
        Me.BalanceLabel.TabIndex = 0
        Me.BalanceLabel.Text = "차량명"
        Me.BalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.Location = New System.Drawing.Point(274, 7)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = "m_nup_alloc_pay"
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
        'ChargeButton
        '
        Me.ChargeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChargeButton.Location = New System.Drawing.Point(365, 7)
        Me.ChargeButton.Name = "m_btnAmountIn"
        Me.ChargeButton.Size = New System.Drawing.Size(83, 50)
        Me.ChargeButton.TabIndex = 54
        Me.ChargeButton.Text = "확인"
        Me.ChargeButton.UseVisualStyleBackColor = False
        '
        'DriverIdLabel
        '
        Me.DriverIdLabel.BackColor = System.Drawing.Color.White
        Me.DriverIdLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverIdLabel.Location = New System.Drawing.Point(87, 7)
        Me.DriverIdLabel.Name = "m_lblFname"
        Me.DriverIdLabel.Size = New System.Drawing.Size(106, 21)
        Me.DriverIdLabel.TabIndex = 88
        Me.DriverIdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeRows = False
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DriverGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DriverGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AmountColumn, Me.DateColumn, Me.NoteColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.DriverGrid.Location = New System.Drawing.Point(9, 78)
        Me.DriverGrid.Name = "m_dgvGasbu"
        Me.DriverGrid.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(299, 546)
        Me.DriverGrid.TabIndex = 115
        '
        'AmountColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.AmountColumn.HeaderText = "이름"
        Me.AmountColumn.Name = "Column1"
        Me.AmountColumn.ReadOnly = True
        '
        'DateColumn
        '
        Me.DateColumn.HeaderText = "계좌번호"
        Me.DateColumn.Name = "col_acount"
        Me.DateColumn.ReadOnly = True
        Me.DateColumn.Width = 85
        '
        'NoteColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NoteColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NoteColumn.HeaderText = "은행"
        Me.NoteColumn.Name = "col_abank"
        Me.NoteColumn.ReadOnly = True
        Me.NoteColumn.Width = 85
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.Location = New System.Drawing.Point(151, 585)
        Me.ReloadButton.Name = "BtnDebtSel"
        Me.ReloadButton.Size = New System.Drawing.Size(104, 27)
        Me.ReloadButton.TabIndex = 114
        Me.ReloadButton.Text = "체크삭제"
        Me.ReloadButton.UseVisualStyleBackColor = True
        Me.ReloadButton.Visible = False
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SummaryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.SummaryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.SummaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.SummaryGrid.Location = New System.Drawing.Point(314, 78)
        Me.SummaryGrid.Name = "m_dgvFixer"
        Me.SummaryGrid.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowTemplate.Height = 23
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SummaryGrid.Size = New System.Drawing.Size(674, 431)
        Me.SummaryGrid.TabIndex = 113
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.White
        Me.NameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NameLabel.Location = New System.Drawing.Point(127, 15)
        Me.NameLabel.Name = "Label4"
        Me.NameLabel.Size = New System.Drawing.Size(181, 21)
        Me.NameLabel.TabIndex = 102
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RefreshButton.Location = New System.Drawing.Point(541, 629)
        Me.RefreshButton.Name = "btn_new"
        Me.RefreshButton.Size = New System.Drawing.Size(83, 27)
        Me.RefreshButton.TabIndex = 112
        Me.RefreshButton.Text = "새로 조회"
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'StartDateBox
        '
        Me.StartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateBox.Location = New System.Drawing.Point(315, 630)
        Me.StartDateBox.Mask = "9999/99/99"
        Me.StartDateBox.Name = "m_txtAllocPayDt2"
        Me.StartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateBox.TabIndex = 108
        '
        'CardLabel
        '
        Me.CardLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardLabel.AutoSize = True
        Me.CardLabel.Location = New System.Drawing.Point(411, 638)
        Me.CardLabel.Name = "Label7"
        Me.CardLabel.Size = New System.Drawing.Size(29, 12)
        Me.CardLabel.TabIndex = 111
        Me.CardLabel.Text = "~~"
        '
        'EndDateBox
        '
        Me.EndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDateBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateBox.Location = New System.Drawing.Point(443, 630)
        Me.EndDateBox.Mask = "9999/99/99"
        Me.EndDateBox.Name = "m_txtAllocPayDt1"
        Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateBox.TabIndex = 110
        '
        'DriverBalanceLabel
        '
        Me.DriverBalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverBalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverBalanceLabel.Location = New System.Drawing.Point(414, 15)
        Me.DriverBalanceLabel.Name = "m_lblRegDivCd"
        Me.DriverBalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.DriverBalanceLabel.TabIndex = 105
        Me.DriverBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FeeLabel
        '
        Me.FeeLabel.BackColor = System.Drawing.Color.White
        Me.FeeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FeeLabel.Location = New System.Drawing.Point(10, 15)
        Me.FeeLabel.Name = "lblDongu"
        Me.FeeLabel.Size = New System.Drawing.Size(111, 21)
        Me.FeeLabel.TabIndex = 103
        Me.FeeLabel.Text = "지급약품사"
        Me.FeeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.White
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLabel.Location = New System.Drawing.Point(9, 44)
        Me.TotalLabel.Name = "m_lblFseq"
        Me.TotalLabel.Size = New System.Drawing.Size(112, 21)
        Me.TotalLabel.TabIndex = 104
        Me.TotalLabel.Text = "FSEQ"
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PointLabel2
        '
        Me.PointLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PointLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PointLabel2.Location = New System.Drawing.Point(314, 15)
        Me.PointLabel2.Name = "m_lblFcontg"
        Me.PointLabel2.Size = New System.Drawing.Size(94, 21)
        Me.PointLabel2.TabIndex = 106
        Me.PointLabel2.Text = "CMS"
        Me.PointLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverBalanceLabel2
        '
        Me.DriverBalanceLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverBalanceLabel2.BackColor = System.Drawing.Color.White
        Me.DriverBalanceLabel2.Location = New System.Drawing.Point(888, 355)
        Me.DriverBalanceLabel2.Name = "m_lblFcont"
        Me.DriverBalanceLabel2.Size = New System.Drawing.Size(128, 27)
        Me.DriverBalanceLabel2.TabIndex = 123
        Me.DriverBalanceLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DriverBalanceLabel2.Visible = False
        '
        'PhoneLabel
        '
        Me.PhoneLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PhoneLabel.BackColor = System.Drawing.Color.White
        Me.PhoneLabel.Location = New System.Drawing.Point(840, 355)
        Me.PhoneLabel.Name = "m_lblFcommi"
        Me.PhoneLabel.Size = New System.Drawing.Size(42, 27)
        Me.PhoneLabel.TabIndex = 122
        Me.PhoneLabel.Text = "수수료"
        Me.PhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PhoneLabel.Visible = False
        '
        'AddressLabel
        '
        Me.AddressLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddressLabel.BackColor = System.Drawing.Color.White
        Me.AddressLabel.Location = New System.Drawing.Point(722, 355)
        Me.AddressLabel.Name = "m_lblFname"
        Me.AddressLabel.Size = New System.Drawing.Size(104, 27)
        Me.AddressLabel.TabIndex = 124
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AddressLabel.Visible = False
        '
        'MemoLabel
        '
        Me.MemoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MemoLabel.BackColor = System.Drawing.Color.White
        Me.MemoLabel.Location = New System.Drawing.Point(659, 355)
        Me.MemoLabel.Name = "Label14"
        Me.MemoLabel.Size = New System.Drawing.Size(57, 27)
        Me.MemoLabel.TabIndex = 126
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MemoLabel.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(451, 355)
        Me.StatusLabel.Name = "m_lblForiData"
        Me.StatusLabel.Size = New System.Drawing.Size(54, 27)
        Me.StatusLabel.TabIndex = 125
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel.Visible = False
        '
        'ReceiptLabel
        '
        Me.ReceiptLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceiptLabel.BackColor = System.Drawing.Color.White
        Me.ReceiptLabel.Location = New System.Drawing.Point(511, 355)
        Me.ReceiptLabel.Name = "Label13"
        Me.ReceiptLabel.Size = New System.Drawing.Size(131, 27)
        Me.ReceiptLabel.TabIndex = 118
        Me.ReceiptLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReceiptLabel.Visible = False
        '
        'LimitLabel
        '
        Me.LimitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LimitLabel.BackColor = System.Drawing.Color.White
        Me.LimitLabel.Location = New System.Drawing.Point(344, 355)
        Me.LimitLabel.Name = "Label16"
        Me.LimitLabel.Size = New System.Drawing.Size(100, 27)
        Me.LimitLabel.TabIndex = 117
        Me.LimitLabel.Text = "FOUTCHU_DT"
        Me.LimitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LimitLabel.Visible = False
        '
        'ModeLabel
        '
        Me.ModeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ModeLabel.BackColor = System.Drawing.Color.White
        Me.ModeLabel.Location = New System.Drawing.Point(840, 322)
        Me.ModeLabel.Name = "Label33"
        Me.ModeLabel.Size = New System.Drawing.Size(175, 24)
        Me.ModeLabel.TabIndex = 119
        Me.ModeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ModeLabel.Visible = False
        '
        'RateLabel
        '
        Me.RateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RateLabel.BackColor = System.Drawing.Color.White
        Me.RateLabel.Location = New System.Drawing.Point(451, 322)
        Me.RateLabel.Name = "Label34"
        Me.RateLabel.Size = New System.Drawing.Size(191, 24)
        Me.RateLabel.TabIndex = 121
        Me.RateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RateLabel.Visible = False
        '
        'VehicleLabel
        '
        Me.VehicleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VehicleLabel.BackColor = System.Drawing.Color.White
        Me.VehicleLabel.Location = New System.Drawing.Point(345, 322)
        Me.VehicleLabel.Name = "m_dgvSlipFixerA143"
        Me.VehicleLabel.Size = New System.Drawing.Size(99, 24)
        Me.VehicleLabel.TabIndex = 120
        Me.VehicleLabel.Text = "FOUTCHU_DT"
        Me.VehicleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VehicleLabel.Visible = False
        '
        'RegionComboBox
        '
        Me.RegionComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RegionComboBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RegionComboBox.FormattingEnabled = True
        Me.RegionComboBox.Items.AddRange(New Object() {"정액", "건별", "1scp|정액"})
        Me.RegionComboBox.Location = New System.Drawing.Point(41, 588)
        Me.RegionComboBox.Name = "m_cmbAllocPayCd"
        Me.RegionComboBox.Size = New System.Drawing.Size(80, 21)
        Me.RegionComboBox.TabIndex = 127
        Me.RegionComboBox.Text = "면허조회"
        Me.RegionComboBox.Visible = False
        '
        'HistoryGrid2
        '
        Me.HistoryGrid2.AllowUserToAddRows = False
        Me.HistoryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid2.Location = New System.Drawing.Point(630, 632)
        Me.HistoryGrid2.Name = "m_dgvAccount"
        Me.HistoryGrid2.RowTemplate.Height = 23
        Me.HistoryGrid2.Size = New System.Drawing.Size(93, 25)
        Me.HistoryGrid2.TabIndex = 128
        Me.HistoryGrid2.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(860, 78)
        Me.CloseButton.Name = "m_btnSlipReg"
        Me.CloseButton.Size = New System.Drawing.Size(76, 22)
        Me.CloseButton.TabIndex = 129
        Me.CloseButton.Text = "자금지출 등록"
        Me.CloseButton.UseVisualStyleBackColor = True
        Me.CloseButton.Visible = False
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HeaderLabel.BackColor = System.Drawing.Color.White
        Me.HeaderLabel.Location = New System.Drawing.Point(738, 322)
        Me.HeaderLabel.Name = "m_lblSlipNmAccount"
        Me.HeaderLabel.Size = New System.Drawing.Size(99, 24)
        Me.HeaderLabel.TabIndex = 120
        Me.HeaderLabel.Text = "계좌번호"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HeaderLabel.Visible = False
        '
        'PointLabel
        '
        Me.PointLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PointLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PointLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PointLabel.ForeColor = System.Drawing.Color.Red
        Me.PointLabel.Location = New System.Drawing.Point(7, 632)
        Me.PointLabel.Name = "m_lblSlipNmFseq"
        Me.PointLabel.Size = New System.Drawing.Size(301, 23)
        Me.PointLabel.TabIndex = 130
        Me.PointLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.Location = New System.Drawing.Point(890, 629)
        Me.ExportButton.Name = "m_btnSlipNm"
        Me.ExportButton.Size = New System.Drawing.Size(98, 27)
        Me.ExportButton.TabIndex = 131
        Me.ExportButton.Text = "수정하기"
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'ChargeGrid
        '
        Me.ChargeGrid.AllowUserToAddRows = False
        Me.ChargeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ChargeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ChargeGrid.Location = New System.Drawing.Point(314, 515)
        Me.ChargeGrid.Name = "m_DgvSlipAccount"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.ChargeGrid.RowHeadersVisible = False
        Me.ChargeGrid.RowTemplate.Height = 23
        Me.ChargeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChargeGrid.Size = New System.Drawing.Size(674, 109)
        Me.ChargeGrid.TabIndex = 132
        '
        'CompanyLabel
        '
        Me.CompanyLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.CompanyLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompanyLabel.Location = New System.Drawing.Point(314, 44)
        Me.CompanyLabel.Name = "m_dgvSlipFixer"
        Me.CompanyLabel.Size = New System.Drawing.Size(94, 21)
        Me.CompanyLabel.TabIndex = 106
        Me.CompanyLabel.Text = "약품사명"
        Me.CompanyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EndDateLabel
        '
        Me.EndDateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.EndDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EndDateLabel.Location = New System.Drawing.Point(414, 44)
        Me.EndDateLabel.Name = "lblSlipNmDongu"
        Me.EndDateLabel.Size = New System.Drawing.Size(101, 21)
        Me.EndDateLabel.TabIndex = 105
        Me.EndDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Location = New System.Drawing.Point(333, 178)
        Me.HistoryGrid.Name = "m_btnDebt"
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.Size = New System.Drawing.Size(264, 290)
        Me.HistoryGrid.TabIndex = 133
        Me.HistoryGrid.Visible = False
        '
        'ReportGrid
        '
        Me.ReportGrid.AllowUserToAddRows = False
        Me.ReportGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ReportGrid.Location = New System.Drawing.Point(648, 178)
        Me.ReportGrid.Name = "m_JaeDgv2"
        Me.ReportGrid.RowTemplate.Height = 23
        Me.ReportGrid.Size = New System.Drawing.Size(264, 290)
        Me.ReportGrid.TabIndex = 133
        Me.ReportGrid.Visible = False
        '
        'DriverIdLabel2
        '
        Me.DriverIdLabel2.BackColor = System.Drawing.Color.White
        Me.DriverIdLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverIdLabel2.Location = New System.Drawing.Point(127, 44)
        Me.DriverIdLabel2.Name = "Label19"
        Me.DriverIdLabel2.Size = New System.Drawing.Size(181, 21)
        Me.DriverIdLabel2.TabIndex = 88
        Me.DriverIdLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_기사충전하기_2016
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(998, 666)
        Me.Controls.Add(Me.ReportGrid)
        Me.Controls.Add(Me.HistoryGrid)
        Me.Controls.Add(Me.ChargeGrid)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PointLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DriverIdLabel2)
        Me.Controls.Add(Me.HistoryGrid2)
        Me.Controls.Add(Me.RegionComboBox)
        Me.Controls.Add(Me.DriverBalanceLabel2)
        Me.Controls.Add(Me.PhoneLabel)
        Me.Controls.Add(Me.AddressLabel)
        Me.Controls.Add(Me.MemoLabel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ReceiptLabel)
        Me.Controls.Add(Me.LimitLabel)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.RateLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.VehicleLabel)
        Me.Controls.Add(Me.ChargePanel)
        Me.Controls.Add(Me.DriverGrid)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.SummaryGrid)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.CardLabel)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.DriverBalanceLabel)
        Me.Controls.Add(Me.FeeLabel)
        Me.Controls.Add(Me.CompanyLabel)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.PointLabel2)
        Me.Name = "frm_기사충전하기_2016"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "약품사 수수료 지급 및 자금지출"
        Me.ChargePanel.ResumeLayout(False)
        Me.ChargePanel.PerformLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ChargePanel As System.Windows.Forms.Panel
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChargeReasonBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents ChargeButton As System.Windows.Forms.Button
    Friend WithEvents DriverIdLabel As System.Windows.Forms.Label
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents SummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CardLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DriverBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents FeeLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents PointLabel2 As System.Windows.Forms.Label
    Friend WithEvents DriverBalanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents LimitLabel As System.Windows.Forms.Label
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents VehicleLabel As System.Windows.Forms.Label
    Friend WithEvents RegionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HistoryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents PointLabel As System.Windows.Forms.Label
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents ChargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ReportGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverIdLabel2 As System.Windows.Forms.Label

End Class
End Namespace
