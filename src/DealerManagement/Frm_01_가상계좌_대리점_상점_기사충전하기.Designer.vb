Namespace ZENNENO
Partial Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits System.Windows.Forms.Form

    'NOTE: 아래 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_01_가상계좌_대리점_상점_기사충전하기))
        Me.RechargePanel = New System.Windows.Forms.Panel()
        Me.ShopLabel = New System.Windows.Forms.Label()
        Me.InputTextBox = New System.Windows.Forms.TextBox()
        Me.NameTitleLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.NameValueLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.StartDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.BalanceLabel = New System.Windows.Forms.Label()
        Me.EndDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.AgentLabel = New System.Windows.Forms.Label()
        Me.DriverLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.FeeLabel = New System.Windows.Forms.Label()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.AccountTab = New System.Windows.Forms.TabPage()
        Me.ShopGrid = New System.Windows.Forms.DataGridView()
        Me.StoreAgencySearchTextBox = New System.Windows.Forms.TextBox()
        Me.ShopAddButton = New System.Windows.Forms.Button()
        Me.ShopUrlLabel = New System.Windows.Forms.Label()
        Me.ShopNameLabel = New System.Windows.Forms.Label()
        Me.ShopEditButton = New System.Windows.Forms.Button()
        Me.StoreSearchTextBox = New System.Windows.Forms.TextBox()
        Me.ChargeTab = New System.Windows.Forms.TabPage()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.DriverAgencySearchTextBox = New System.Windows.Forms.TextBox()
        Me.AgentAddButton = New System.Windows.Forms.Button()
        Me.AgentUrlLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.AgentEditButton = New System.Windows.Forms.Button()
        Me.DriverSearchTextBox = New System.Windows.Forms.TextBox()
        Me.RecordGrid = New System.Windows.Forms.DataGridView()
        Me.ImageTab = New System.Windows.Forms.TabPage()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryTab = New System.Windows.Forms.TabPage()
        Me.ChargeGrid = New System.Windows.Forms.DataGridView()
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.RechargePanel.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.AccountTab.SuspendLayout()
        CType(Me.ShopGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChargeTab.SuspendLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImageTab.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTab.SuspendLayout()
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RechargePanel
        '
        Me.RechargePanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RechargePanel.Controls.Add(Me.ShopLabel)
        Me.RechargePanel.Controls.Add(Me.InputTextBox)
        Me.RechargePanel.Controls.Add(Me.NameTitleLabel)
        Me.RechargePanel.Controls.Add(Me.TitleLabel)
        Me.RechargePanel.Controls.Add(Me.StatusLabel)
        Me.RechargePanel.Controls.Add(Me.AmountInput)
        Me.RechargePanel.Controls.Add(Me.NameValueLabel)
        Me.RechargePanel.Controls.Add(Me.ConfirmButton)
        Me.RechargePanel.Controls.Add(Me.NoticeLabel)
        Me.RechargePanel.Location = New System.Drawing.Point(465, 3)
        Me.RechargePanel.Name = "Panel12"
        Me.RechargePanel.Size = New System.Drawing.Size(644, 63)
        Me.RechargePanel.TabIndex = 99
        '
        'ShopLabel
        '
        Me.ShopLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopLabel.Location = New System.Drawing.Point(5, 35)
        Me.ShopLabel.Name = "Label178"
        Me.ShopLabel.Size = New System.Drawing.Size(77, 21)
        Me.ShopLabel.TabIndex = 89
        Me.ShopLabel.Text = "은행명칭"
        Me.ShopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputTextBox
        '
        Me.InputTextBox.Location = New System.Drawing.Point(260, 36)
        Me.InputTextBox.Name = "TextBox499"
        Me.InputTextBox.Size = New System.Drawing.Size(286, 21)
        Me.InputTextBox.TabIndex = 55
        '
        'NameTitleLabel
        '
        Me.NameTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NameTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameTitleLabel.Location = New System.Drawing.Point(5, 9)
        Me.NameTitleLabel.Name = "Label13"
        Me.NameTitleLabel.Size = New System.Drawing.Size(77, 21)
        Me.NameTitleLabel.TabIndex = 0
        Me.NameTitleLabel.Text = "이름"
        Me.NameTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(289, 9)
        Me.TitleLabel.Name = "Label16"
        Me.TitleLabel.Size = New System.Drawing.Size(63, 21)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "구분"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.Location = New System.Drawing.Point(199, 36)
        Me.StatusLabel.Name = "Label49"
        Me.StatusLabel.Size = New System.Drawing.Size(59, 21)
        Me.StatusLabel.TabIndex = 0
        Me.StatusLabel.Text = ">>"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.Location = New System.Drawing.Point(85, 35)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = "txt금액"
        Me.AmountInput.Size = New System.Drawing.Size(77, 21)
        Me.AmountInput.TabIndex = 53
        Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountInput.TextNoComma = ""
        Me.AmountInput.Use1000Comma = True
        Me.AmountInput.UseEnterKey = False
        Me.AmountInput.UseFloatBelowZeroSize = 2
        Me.AmountInput.UseFloatInput = False
        Me.AmountInput.UseMinusInput = True
        '
        'NameValueLabel
        '
        Me.NameValueLabel.BackColor = System.Drawing.Color.White
        Me.NameValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameValueLabel.Location = New System.Drawing.Point(84, 9)
        Me.NameValueLabel.Name = "Label298"
        Me.NameValueLabel.Size = New System.Drawing.Size(192, 21)
        Me.NameValueLabel.TabIndex = 88
        Me.NameValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(552, 6)
        Me.ConfirmButton.Name = "Btn_1_기사정보커스터마이징"
        Me.ConfirmButton.Size = New System.Drawing.Size(83, 49)
        Me.ConfirmButton.TabIndex = 54
        Me.ConfirmButton.Text = "즉시충전"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'NoticeLabel
        '
        Me.NoticeLabel.BackColor = System.Drawing.Color.White
        Me.NoticeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoticeLabel.Location = New System.Drawing.Point(354, 9)
        Me.NoticeLabel.Name = "Label1"
        Me.NoticeLabel.Size = New System.Drawing.Size(192, 21)
        Me.NoticeLabel.TabIndex = 88
        Me.NoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResultsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ResultsGrid.ColumnHeadersHeight = 32
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ResultsGrid.Location = New System.Drawing.Point(379, 34)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = "dataGridView1"
        Me.ResultsGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.RowTemplate.Height = 23
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.Size = New System.Drawing.Size(384, 566)
        Me.ResultsGrid.TabIndex = 98
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton.Location = New System.Drawing.Point(539, 739)
        Me.CancelButton.Name = "btn조회"
        Me.CancelButton.Size = New System.Drawing.Size(92, 27)
        Me.CancelButton.TabIndex = 95
        Me.CancelButton.Text = "조회(F2)"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'StartDateMaskBox
        '
        Me.StartDateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateMaskBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateMaskBox.Location = New System.Drawing.Point(314, 740)
        Me.StartDateMaskBox.Mask = "### #### ####"
        Me.StartDateMaskBox.Name = "mTxt전화번호"
        Me.StartDateMaskBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateMaskBox.TabIndex = 91
        '
        'BalanceLabel
        '
        Me.BalanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalanceLabel.AutoSize = True
        Me.BalanceLabel.Location = New System.Drawing.Point(410, 748)
        Me.BalanceLabel.Name = "Label5"
        Me.BalanceLabel.Size = New System.Drawing.Size(29, 12)
        Me.BalanceLabel.TabIndex = 94
        Me.BalanceLabel.Text = "이름"
        '
        'EndDateMaskBox
        '
        Me.EndDateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDateMaskBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateMaskBox.Location = New System.Drawing.Point(442, 740)
        Me.EndDateMaskBox.Mask = ">?<?????????"
        Me.EndDateMaskBox.Name = "mTxt이름"
        Me.EndDateMaskBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateMaskBox.TabIndex = 93
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RefreshButton.Location = New System.Drawing.Point(1038, 740)
        Me.RefreshButton.Name = "Btn_2_1_회원상세정보"
        Me.RefreshButton.Size = New System.Drawing.Size(104, 27)
        Me.RefreshButton.TabIndex = 101
        Me.RefreshButton.Text = "상세정보(F3)"
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PrintButton.Location = New System.Drawing.Point(8, 738)
        Me.PrintButton.Name = "Btn_2_상세정보닫기"
        Me.PrintButton.Size = New System.Drawing.Size(83, 27)
        Me.PrintButton.TabIndex = 101
        Me.PrintButton.Text = "닫기(ESC)"
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'AgentLabel
        '
        Me.AgentLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.AgentLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgentLabel.Location = New System.Drawing.Point(12, 9)
        Me.AgentLabel.Name = "Label2"
        Me.AgentLabel.Size = New System.Drawing.Size(98, 28)
        Me.AgentLabel.TabIndex = 89
        Me.AgentLabel.Text = "현재잔액"
        Me.AgentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverLabel
        '
        Me.DriverLabel.BackColor = System.Drawing.Color.White
        Me.DriverLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverLabel.Location = New System.Drawing.Point(12, 36)
        Me.DriverLabel.Name = "Label25"
        Me.DriverLabel.Size = New System.Drawing.Size(98, 28)
        Me.DriverLabel.TabIndex = 88
        Me.DriverLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateLabel.Location = New System.Drawing.Point(111, 36)
        Me.DateLabel.Name = "Label85"
        Me.DateLabel.Size = New System.Drawing.Size(122, 28)
        Me.DateLabel.TabIndex = 88
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimeLabel
        '
        Me.TimeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeLabel.Location = New System.Drawing.Point(346, 8)
        Me.TimeLabel.Name = "Label120"
        Me.TimeLabel.Size = New System.Drawing.Size(113, 28)
        Me.TimeLabel.TabIndex = 89
        Me.TimeLabel.Text = "예입처계좌"
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodeLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodeLabel.Location = New System.Drawing.Point(346, 35)
        Me.CodeLabel.Name = "Label125"
        Me.CodeLabel.Size = New System.Drawing.Size(113, 28)
        Me.CodeLabel.TabIndex = 88
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameLabel
        '
        Me.NameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NameLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.Location = New System.Drawing.Point(177, 739)
        Me.NameLabel.Name = "Label117"
        Me.NameLabel.Size = New System.Drawing.Size(111, 23)
        Me.NameLabel.TabIndex = 100
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TotalLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TotalLabel.Location = New System.Drawing.Point(234, 36)
        Me.TotalLabel.Name = "Label3"
        Me.TotalLabel.Size = New System.Drawing.Size(106, 28)
        Me.TotalLabel.TabIndex = 88
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FeeLabel
        '
        Me.FeeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FeeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FeeLabel.Location = New System.Drawing.Point(234, 9)
        Me.FeeLabel.Name = "Label353"
        Me.FeeLabel.Size = New System.Drawing.Size(106, 28)
        Me.FeeLabel.TabIndex = 89
        Me.FeeLabel.Text = "포인트잔액내역"
        Me.FeeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 500
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SearchButton.Location = New System.Drawing.Point(111, 9)
        Me.SearchButton.Name = "Btn_23_이미지파일보기"
        Me.SearchButton.Size = New System.Drawing.Size(122, 27)
        Me.SearchButton.TabIndex = 140
        Me.SearchButton.Text = "파일이름"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'HintLabel
        '
        Me.HintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HintLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HintLabel.Location = New System.Drawing.Point(3, 6)
        Me.HintLabel.Name = "Label11"
        Me.HintLabel.Size = New System.Drawing.Size(92, 23)
        Me.HintLabel.TabIndex = 87
        Me.HintLabel.Text = "종목별 이미지"
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(95, 7)
        Me.SearchTextBox.Name = "txt회원정보관리_5_이미지파일이름"
        Me.SearchTextBox.Size = New System.Drawing.Size(211, 22)
        Me.SearchTextBox.TabIndex = 141
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SaveButton.Location = New System.Drawing.Point(312, 7)
        Me.SaveButton.Name = "Btn_2_회원상세정보수정"
        Me.SaveButton.Size = New System.Drawing.Size(58, 25)
        Me.SaveButton.TabIndex = 142
        Me.SaveButton.Text = "수정"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.AccountTab)
        Me.MainTabs.Controls.Add(Me.ChargeTab)
        Me.MainTabs.Controls.Add(Me.ImageTab)
        Me.MainTabs.Controls.Add(Me.HistoryTab)
        Me.MainTabs.ImageList = Me.IconList
        Me.MainTabs.Location = New System.Drawing.Point(12, 72)
        Me.MainTabs.Name = "Tab_02_관련사이트"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(1128, 649)
        Me.MainTabs.TabIndex = 143
        '
        'AccountTab
        '
        Me.AccountTab.Controls.Add(Me.ShopGrid)
        Me.AccountTab.Controls.Add(Me.StoreAgencySearchTextBox)
        Me.AccountTab.Controls.Add(Me.ShopAddButton)
        Me.AccountTab.Controls.Add(Me.ShopUrlLabel)
        Me.AccountTab.Controls.Add(Me.ShopNameLabel)
        Me.AccountTab.Controls.Add(Me.ShopEditButton)
        Me.AccountTab.Controls.Add(Me.StoreSearchTextBox)
        Me.AccountTab.Controls.Add(Me.ResultsGrid)
        Me.AccountTab.Location = New System.Drawing.Point(4, 39)
        Me.AccountTab.Name = "Tab_01_회원구분_일반"
        Me.AccountTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AccountTab.Size = New System.Drawing.Size(1120, 606)
        Me.AccountTab.TabIndex = 0
        Me.AccountTab.Text = "총판"
        Me.AccountTab.UseVisualStyleBackColor = True
        '
        'ShopGrid
        '
        Me.ShopGrid.AllowUserToAddRows = False
        Me.ShopGrid.AllowUserToResizeRows = False
        Me.ShopGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShopGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.ShopGrid.ColumnHeadersHeight = 32
        Me.ShopGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShopGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.ShopGrid.Location = New System.Drawing.Point(6, 29)
        Me.ShopGrid.MultiSelect = False
        Me.ShopGrid.Name = "dataGridView3"
        Me.ShopGrid.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShopGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ShopGrid.RowHeadersVisible = False
        Me.ShopGrid.RowTemplate.Height = 23
        Me.ShopGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ShopGrid.Size = New System.Drawing.Size(367, 571)
        Me.ShopGrid.TabIndex = 147
        '
        'StoreAgencySearchTextBox
        '
        Me.StoreAgencySearchTextBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreAgencySearchTextBox.Location = New System.Drawing.Point(138, 4)
        Me.StoreAgencySearchTextBox.Name = "txt가맹점간편Url"
        Me.StoreAgencySearchTextBox.Size = New System.Drawing.Size(174, 22)
        Me.StoreAgencySearchTextBox.TabIndex = 148
        '
        'ShopAddButton
        '
        Me.ShopAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShopAddButton.Location = New System.Drawing.Point(314, 4)
        Me.ShopAddButton.Name = "Btn_11_추가"
        Me.ShopAddButton.Size = New System.Drawing.Size(58, 25)
        Me.ShopAddButton.TabIndex = 149
        Me.ShopAddButton.Text = "추가"
        Me.ShopAddButton.UseVisualStyleBackColor = False
        '
        'ShopUrlLabel
        '
        Me.ShopUrlLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopUrlLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopUrlLabel.Location = New System.Drawing.Point(6, 3)
        Me.ShopUrlLabel.Name = "Label190"
        Me.ShopUrlLabel.Size = New System.Drawing.Size(126, 23)
        Me.ShopUrlLabel.TabIndex = 146
        Me.ShopUrlLabel.Text = "대리점 간편 url"
        Me.ShopUrlLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShopNameLabel
        '
        Me.ShopNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopNameLabel.Location = New System.Drawing.Point(381, 5)
        Me.ShopNameLabel.Name = "Label192"
        Me.ShopNameLabel.Size = New System.Drawing.Size(119, 23)
        Me.ShopNameLabel.TabIndex = 143
        Me.ShopNameLabel.Text = "대리점 간편명칭"
        Me.ShopNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShopEditButton
        '
        Me.ShopEditButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShopEditButton.Location = New System.Drawing.Point(709, 5)
        Me.ShopEditButton.Name = "Btn_1_수정"
        Me.ShopEditButton.Size = New System.Drawing.Size(58, 25)
        Me.ShopEditButton.TabIndex = 145
        Me.ShopEditButton.Text = "수정/삭제"
        Me.ShopEditButton.UseVisualStyleBackColor = False
        '
        'StoreSearchTextBox
        '
        Me.StoreSearchTextBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreSearchTextBox.Location = New System.Drawing.Point(513, 6)
        Me.StoreSearchTextBox.Name = "txt가맹점간편명칭"
        Me.StoreSearchTextBox.Size = New System.Drawing.Size(194, 22)
        Me.StoreSearchTextBox.TabIndex = 144
        '
        'ChargeTab
        '
        Me.ChargeTab.Controls.Add(Me.DriverGrid)
        Me.ChargeTab.Controls.Add(Me.DriverAgencySearchTextBox)
        Me.ChargeTab.Controls.Add(Me.AgentAddButton)
        Me.ChargeTab.Controls.Add(Me.AgentUrlLabel)
        Me.ChargeTab.Controls.Add(Me.AmountLabel)
        Me.ChargeTab.Controls.Add(Me.AgentEditButton)
        Me.ChargeTab.Controls.Add(Me.DriverSearchTextBox)
        Me.ChargeTab.Controls.Add(Me.RecordGrid)
        Me.ChargeTab.Location = New System.Drawing.Point(4, 39)
        Me.ChargeTab.Name = "Tab_02_회원구분_기사"
        Me.ChargeTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ChargeTab.Size = New System.Drawing.Size(1120, 606)
        Me.ChargeTab.TabIndex = 1
        Me.ChargeTab.Text = "대리점"
        Me.ChargeTab.UseVisualStyleBackColor = True
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeRows = False
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DriverGrid.ColumnHeadersHeight = 32
        Me.DriverGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.DriverGrid.Location = New System.Drawing.Point(4, 30)
        Me.DriverGrid.MultiSelect = False
        Me.DriverGrid.Name = "dataGridView4"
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
        Me.DriverGrid.Size = New System.Drawing.Size(367, 571)
        Me.DriverGrid.TabIndex = 151
        '
        'DriverAgencySearchTextBox
        '
        Me.DriverAgencySearchTextBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverAgencySearchTextBox.Location = New System.Drawing.Point(136, 5)
        Me.DriverAgencySearchTextBox.Name = "txt가맹점Url"
        Me.DriverAgencySearchTextBox.Size = New System.Drawing.Size(174, 22)
        Me.DriverAgencySearchTextBox.TabIndex = 152
        '
        'AgentAddButton
        '
        Me.AgentAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AgentAddButton.Location = New System.Drawing.Point(312, 5)
        Me.AgentAddButton.Name = "Btn_2_추가"
        Me.AgentAddButton.Size = New System.Drawing.Size(58, 25)
        Me.AgentAddButton.TabIndex = 153
        Me.AgentAddButton.Text = "추가"
        Me.AgentAddButton.UseVisualStyleBackColor = False
        '
        'AgentUrlLabel
        '
        Me.AgentUrlLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgentUrlLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgentUrlLabel.Location = New System.Drawing.Point(4, 4)
        Me.AgentUrlLabel.Name = "Label222"
        Me.AgentUrlLabel.Size = New System.Drawing.Size(126, 23)
        Me.AgentUrlLabel.TabIndex = 150
        Me.AgentUrlLabel.Text = "대리점 url"
        Me.AgentUrlLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Location = New System.Drawing.Point(383, 5)
        Me.AmountLabel.Name = "Label223"
        Me.AmountLabel.Size = New System.Drawing.Size(92, 23)
        Me.AmountLabel.TabIndex = 146
        Me.AmountLabel.Text = "대리점명칭"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgentEditButton
        '
        Me.AgentEditButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AgentEditButton.Location = New System.Drawing.Point(697, 6)
        Me.AgentEditButton.Name = "Btn_2_수정"
        Me.AgentEditButton.Size = New System.Drawing.Size(58, 25)
        Me.AgentEditButton.TabIndex = 148
        Me.AgentEditButton.Text = "수정/삭제"
        Me.AgentEditButton.UseVisualStyleBackColor = False
        '
        'DriverSearchTextBox
        '
        Me.DriverSearchTextBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverSearchTextBox.Location = New System.Drawing.Point(481, 6)
        Me.DriverSearchTextBox.Name = "txt가맹점명"
        Me.DriverSearchTextBox.Size = New System.Drawing.Size(214, 22)
        Me.DriverSearchTextBox.TabIndex = 147
        '
        'RecordGrid
        '
        Me.RecordGrid.AllowUserToAddRows = False
        Me.RecordGrid.AllowUserToResizeRows = False
        Me.RecordGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RecordGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RecordGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.RecordGrid.ColumnHeadersHeight = 32
        Me.RecordGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.RecordGrid.Location = New System.Drawing.Point(383, 31)
        Me.RecordGrid.MultiSelect = False
        Me.RecordGrid.Name = "dataGridView5"
        Me.RecordGrid.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RecordGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.RecordGrid.RowHeadersVisible = False
        Me.RecordGrid.RowTemplate.Height = 23
        Me.RecordGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RecordGrid.Size = New System.Drawing.Size(371, 570)
        Me.RecordGrid.TabIndex = 99
        '
        'ImageTab
        '
        Me.ImageTab.Controls.Add(Me.HistoryGrid)
        Me.ImageTab.Controls.Add(Me.SearchTextBox)
        Me.ImageTab.Controls.Add(Me.SaveButton)
        Me.ImageTab.Controls.Add(Me.HintLabel)
        Me.ImageTab.Location = New System.Drawing.Point(4, 39)
        Me.ImageTab.Name = "Tab_03"
        Me.ImageTab.Size = New System.Drawing.Size(1120, 606)
        Me.ImageTab.TabIndex = 2
        Me.ImageTab.Text = "회사개요"
        Me.ImageTab.UseVisualStyleBackColor = True
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.HistoryGrid.ColumnHeadersHeight = 32
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid.DefaultCellStyle = DataGridViewCellStyle14
        Me.HistoryGrid.Location = New System.Drawing.Point(3, 32)
        Me.HistoryGrid.MultiSelect = False
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.HistoryGrid.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(367, 571)
        Me.HistoryGrid.TabIndex = 98
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.ChargeGrid)
        Me.HistoryTab.Location = New System.Drawing.Point(4, 39)
        Me.HistoryTab.Name = "HistoryTab"
        Me.HistoryTab.Size = New System.Drawing.Size(1120, 606)
        Me.HistoryTab.TabIndex = 3
        Me.HistoryTab.Text = "원장님으로 바로가기"
        Me.HistoryTab.UseVisualStyleBackColor = True
        '
        'ChargeGrid
        '
        Me.ChargeGrid.AllowUserToAddRows = False
        Me.ChargeGrid.AllowUserToDeleteRows = False
        Me.ChargeGrid.AllowUserToResizeRows = False
        Me.ChargeGrid.BackgroundColor = System.Drawing.Color.White
        Me.ChargeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ChargeGrid.Location = New System.Drawing.Point(5, 3)
        Me.ChargeGrid.Name = "dataGridView2"
        Me.ChargeGrid.RowHeadersVisible = False
        Me.ChargeGrid.RowTemplate.Height = 23
        Me.ChargeGrid.Size = New System.Drawing.Size(1103, 590)
        Me.ChargeGrid.TabIndex = 0
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "")
        Me.IconList.Images.SetKeyName(1, "")
        Me.IconList.Images.SetKeyName(2, "")
        Me.IconList.Images.SetKeyName(3, "")
        Me.IconList.Images.SetKeyName(4, "")
        Me.IconList.Images.SetKeyName(5, "")
        Me.IconList.Images.SetKeyName(6, "")
        Me.IconList.Images.SetKeyName(7, "")
        Me.IconList.Images.SetKeyName(8, "")
        '
        'Frm_01_가상계좌_대리점_상점_기사충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1152, 773)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.FeeLabel)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.TimeLabel)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.DriverLabel)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.RechargePanel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.StartDateMaskBox)
        Me.Controls.Add(Me.BalanceLabel)
        Me.Controls.Add(Me.EndDateMaskBox)
        Me.Controls.Add(Me.CodeLabel)
        Me.Controls.Add(Me.AgentLabel)
        Me.Name = "Frm_01_가상계좌_대리점_상점_기사충전하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "▣ 가상계좌, ▣ 대리점, ▣ 상점 , ▣ 기사님에게 충전하기"
        Me.RechargePanel.ResumeLayout(False)
        Me.RechargePanel.PerformLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.AccountTab.ResumeLayout(False)
        Me.AccountTab.PerformLayout()
        CType(Me.ShopGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChargeTab.ResumeLayout(False)
        Me.ChargeTab.PerformLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImageTab.ResumeLayout(False)
        Me.ImageTab.PerformLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.ChargeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
