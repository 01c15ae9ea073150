Namespace ZENNENO
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_통합가상계좌_입출내역보기2018))
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle24 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle26 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StartDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EndDateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.ExcelButton = New System.Windows.Forms.Button()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.GetDepositorTextBox = New System.Windows.Forms.TextBox()
        Me.BalanceLabel2 = New System.Windows.Forms.Label()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.DetailsTab = New System.Windows.Forms.TabPage()
        Me.GetFilterPanel = New System.Windows.Forms.Panel()
        Me.GetExportGrid = New System.Windows.Forms.DataGridView()
        Me.GetResultPanel = New System.Windows.Forms.Panel()
        Me.GetPrintButton = New System.Windows.Forms.Button()
        Me.GetBalanceGrid = New System.Windows.Forms.DataGridView()
        Me.GetSelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GetDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetCloseButton = New System.Windows.Forms.Button()
        Me.GetVirtualAccountCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetIncomeCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetRefreshButton = New System.Windows.Forms.Button()
        Me.LedgerGrid = New System.Windows.Forms.DataGridView()
        Me.GetAccountGrid = New System.Windows.Forms.DataGridView()
        Me.GetTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetMemoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDescriptionColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetBalanceColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDriverAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHistoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.GetAmountTextBox = New System.Windows.Forms.TextBox()
        Me.GetTitleLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.HistoryGrid2 = New System.Windows.Forms.DataGridView()
        Me.DepositGrid = New System.Windows.Forms.DataGridView()
        Me.GetHistoryGrid2 = New System.Windows.Forms.DataGridView()
        Me.GetAmountColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetAmountLabel = New System.Windows.Forms.Label()
        Me.GetCountLabel2 = New System.Windows.Forms.Label()
        Me.GetAccountNumberTextBox = New System.Windows.Forms.TextBox()
        Me.GetTypeLabel = New System.Windows.Forms.Label()
        Me.GetDescriptionLabel = New System.Windows.Forms.Label()
        Me.GetSearchButton2 = New System.Windows.Forms.Button()
        Me.GetReferenceLabel = New System.Windows.Forms.Label()
        Me.GetDetailCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetSummaryCheckBox = New System.Windows.Forms.CheckBox()
        Me.SummaryTab = New System.Windows.Forms.TabPage()
        Me.GetStatusLabel2 = New System.Windows.Forms.Label()
        Me.GetCountLabel = New System.Windows.Forms.Label()
        Me.GetTotalLabel = New System.Windows.Forms.Label()
        Me.GetNoticeLabel = New System.Windows.Forms.Label()
        Me.TransactionGrid = New System.Windows.Forms.DataGridView()
        Me.BalanceGrid = New System.Windows.Forms.DataGridView()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.WithdrawalTab = New System.Windows.Forms.TabPage()
        Me.DailyStatsButton = New System.Windows.Forms.Button()
        Me.DailyDepositButton = New System.Windows.Forms.Button()
        Me.MonthCombo = New System.Windows.Forms.ComboBox()
        Me.ExcelPictureBox = New System.Windows.Forms.PictureBox()
        Me.FeeGrid = New System.Windows.Forms.DataGridView()
        Me.InterestGrid = New System.Windows.Forms.DataGridView()
        Me.DailyStatsGrid = New System.Windows.Forms.DataGridView()
        Me.GetDateColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTimeColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetBalanceColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDescriptionColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetReferenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuxTab = New System.Windows.Forms.TabPage()
        Me.GetDetailTabControl = New System.Windows.Forms.TabControl()
        Me.GetInquiryTabPage = New System.Windows.Forms.TabPage()
        Me.InquiryGrid = New System.Windows.Forms.DataGridView()
        Me.RowGrid = New System.Windows.Forms.DataGridView()
        Me.TotalGrid = New System.Windows.Forms.DataGridView()
        Me.GetStatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetBankColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetAccountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetRemarksColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetExtraTabPage = New System.Windows.Forms.TabPage()
        Me.GetFooterLabel = New System.Windows.Forms.Label()
        Me.GetCloseButton2 = New System.Windows.Forms.Button()
        Me.GetPrintButton2 = New System.Windows.Forms.Button()
        Me.GetAccountGrid2 = New System.Windows.Forms.DataGridView()
        Me.ConfirmColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.GetMainTabControl = New System.Windows.Forms.TabControl()
        Me.GetSummaryTabPage = New System.Windows.Forms.TabPage()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.PageGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryTab = New System.Windows.Forms.TabPage()
        Me.ReportGrid = New System.Windows.Forms.DataGridView()
        Me.LogGrid = New System.Windows.Forms.DataGridView()
        Me.AccountGrid = New System.Windows.Forms.DataGridView()
        Me.ClearDriverSelectionButton = New System.Windows.Forms.Button()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.StatusCombo = New System.Windows.Forms.ComboBox()
        Me.BalanceLabel = New System.Windows.Forms.Label()
        Me.BankCombo = New System.Windows.Forms.ComboBox()
        Me.BankLabel = New System.Windows.Forms.Label()
        Me.AccountCombo2 = New System.Windows.Forms.ComboBox()
        Me.ConditionLabel = New System.Windows.Forms.Label()
        Me.TypeCombo = New System.Windows.Forms.ComboBox()
        Me.PeriodLabel = New System.Windows.Forms.Label()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.MemoSearchBox = New System.Windows.Forms.TextBox()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.TotalLabel2 = New System.Windows.Forms.Label()
        Me.DriverSelectGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClearStoreSelectionButton = New System.Windows.Forms.Button()
        Me.ClearAgencySelectionButton = New System.Windows.Forms.Button()
        Me.StoreSelectGrid = New System.Windows.Forms.DataGridView()
        Me.ApproveColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencySelectGrid = New System.Windows.Forms.DataGridView()
        Me.PrintColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MemoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailTabPage = New System.Windows.Forms.TabPage()
        Me.GetWithdrawalGrid = New System.Windows.Forms.DataGridView()
        Me.GetDepositGrid = New System.Windows.Forms.DataGridView()
        Me.GetSearchButton = New System.Windows.Forms.Button()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.GetHeaderLabel = New System.Windows.Forms.Label()
        Me.GetDateLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.GetDepositTabPage = New System.Windows.Forms.TabPage()
        Me.GetHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.GetRefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.SummaryPanel.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        Me.GetFilterPanel.SuspendLayout()
        DirectCast(Me.GetExportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetResultPanel.SuspendLayout()
        DirectCast(Me.GetBalanceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LedgerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.GetAccountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        DirectCast(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.DepositGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.GetHistoryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryTab.SuspendLayout()
        DirectCast(Me.TransactionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.BalanceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WithdrawalTab.SuspendLayout()
        DirectCast(Me.ExcelPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.FeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.InterestGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.DailyStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AuxTab.SuspendLayout()
        Me.GetDetailTabControl.SuspendLayout()
        Me.GetInquiryTabPage.SuspendLayout()
        DirectCast(Me.InquiryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RowGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.TotalGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetExtraTabPage.SuspendLayout()
        DirectCast(Me.GetAccountGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetMainTabControl.SuspendLayout()
        Me.GetSummaryTabPage.SuspendLayout()
        DirectCast(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTab.SuspendLayout()
        DirectCast(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.AccountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterPanel.SuspendLayout()
        DirectCast(Me.DriverSelectGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.StoreSelectGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.AgencySelectGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetDetailTabPage.SuspendLayout()
        DirectCast(Me.GetWithdrawalGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.GetDepositGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        Me.GetDepositTabPage.SuspendLayout()
        DirectCast(Me.GetHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StartDateMaskBox
        '
        Me.StartDateMaskBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateMaskBox.Location = New System.Drawing.Point(4, 6)
        Me.StartDateMaskBox.Mask = "##############"
        Me.StartDateMaskBox.Name = "txt_시작계좌"
        Me.StartDateMaskBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateMaskBox.TabIndex = 108
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(100, 14)
        Me.StatusLabel.Name = "Label25"
        Me.StatusLabel.Size = New System.Drawing.Size(29, 12)
        Me.StatusLabel.TabIndex = 111
        Me.StatusLabel.Text = "About"
        '
        'EndDateMaskBox
        '
        Me.EndDateMaskBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateMaskBox.Location = New System.Drawing.Point(132, 6)
        Me.EndDateMaskBox.Mask = "##############"
        Me.EndDateMaskBox.Name = "txt_종료계좌"
        Me.EndDateMaskBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateMaskBox.TabIndex = 110
        '
        'ExcelButton
        '
        Me.ExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExcelButton.Location = New System.Drawing.Point(880, 5)
        Me.ExcelButton.Name = "btn_select"
        Me.ExcelButton.Size = New System.Drawing.Size(98, 27)
        Me.ExcelButton.TabIndex = 131
        Me.ExcelButton.Text = "고객경로제한확인"
        Me.ExcelButton.UseVisualStyleBackColor = False
        '
        'SummaryPanel
        '
        Me.SummaryPanel.Controls.Add(Me.GetDepositorTextBox)
        Me.SummaryPanel.Controls.Add(Me.BalanceLabel2)
        Me.SummaryPanel.Controls.Add(Me.ExcelButton)
        Me.SummaryPanel.Controls.Add(Me.SearchButton)
        Me.SummaryPanel.Controls.Add(Me.StartDateMaskBox)
        Me.SummaryPanel.Controls.Add(Me.EndDateMaskBox)
        Me.SummaryPanel.Controls.Add(Me.StatusLabel)
        Me.SummaryPanel.Location = New System.Drawing.Point(8, 4)
        Me.SummaryPanel.Name = "Panel8"
        Me.SummaryPanel.Size = New System.Drawing.Size(984, 37)
        Me.SummaryPanel.TabIndex = 134
        '
        'GetDepositorTextBox
        '
        Me.GetDepositorTextBox.Location = New System.Drawing.Point(482, 9)
        Me.GetDepositorTextBox.Name = "txt_상태내역"
        Me.GetDepositorTextBox.Size = New System.Drawing.Size(310, 21)
        Me.GetDepositorTextBox.TabIndex = 118
        Me.GetDepositorTextBox.Visible = False
        '
        'BalanceLabel2
        '
        Me.BalanceLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel2.Location = New System.Drawing.Point(390, 9)
        Me.BalanceLabel2.Name = "Label280"
        Me.BalanceLabel2.Size = New System.Drawing.Size(91, 21)
        Me.BalanceLabel2.TabIndex = 117
        Me.BalanceLabel2.Text = "상태내역"
        Me.BalanceLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalanceLabel2.Visible = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(229, 5)
        Me.SearchButton.Name = "Button46"
        Me.SearchButton.Size = New System.Drawing.Size(140, 27)
        Me.SearchButton.TabIndex = 116
        Me.SearchButton.Text = "쇼핑몰매출지표 일괄변경"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.DetailsTab)
        Me.MainTabs.Controls.Add(Me.SummaryTab)
        Me.MainTabs.Controls.Add(Me.WithdrawalTab)
        Me.MainTabs.Controls.Add(Me.AuxTab)
        Me.MainTabs.Controls.Add(Me.GetDepositTabPage)
        Me.MainTabs.ImageList = Me.IconList
        Me.MainTabs.Location = New System.Drawing.Point(8, 47)
        Me.MainTabs.Name = "TabControl1"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(1326, 709)
        Me.MainTabs.TabIndex = 135
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.GetFilterPanel)
        Me.DetailsTab.Controls.Add(Me.ButtonPanel)
        Me.DetailsTab.Location = New System.Drawing.Point(4, 39)
        Me.DetailsTab.Name = "TabPage21"
        Me.DetailsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DetailsTab.Size = New System.Drawing.Size(1318, 666)
        Me.DetailsTab.TabIndex = 1
        Me.DetailsTab.Text = "미완료건(측정)"
        Me.DetailsTab.UseVisualStyleBackColor = True
        '
        'GetFilterPanel
        '
        Me.GetFilterPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetFilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFilterPanel.Controls.Add(Me.GetExportGrid)
        Me.GetFilterPanel.Controls.Add(Me.GetResultPanel)
        Me.GetFilterPanel.Controls.Add(Me.GetCloseButton)
        Me.GetFilterPanel.Controls.Add(Me.GetVirtualAccountCheckBox)
        Me.GetFilterPanel.Controls.Add(Me.GetIncomeCheckBox)
        Me.GetFilterPanel.Controls.Add(Me.GetRefreshButton)
        Me.GetFilterPanel.Controls.Add(Me.LedgerGrid)
        Me.GetFilterPanel.Controls.Add(Me.GetAccountGrid)
        Me.GetFilterPanel.Controls.Add(Me.GetStatusLabel)
        Me.GetFilterPanel.Controls.Add(Me.GetAmountTextBox)
        Me.GetFilterPanel.Controls.Add(Me.GetTitleLabel)
        Me.GetFilterPanel.Controls.Add(Me.SearchTextBox)
        Me.GetFilterPanel.Location = New System.Drawing.Point(397, 6)
        Me.GetFilterPanel.Name = "Panel100"
        Me.GetFilterPanel.Size = New System.Drawing.Size(915, 654)
        Me.GetFilterPanel.TabIndex = 318
        '
        'GetExportGrid
        '
        Me.GetExportGrid.AllowUserToAddRows = False
        Me.GetExportGrid.AllowUserToDeleteRows = False
        Me.GetExportGrid.AllowUserToResizeRows = False
        Me.GetExportGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetExportGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GetExportGrid.ColumnHeadersHeight = 26
        Me.GetExportGrid.Location = New System.Drawing.Point(551, 449)
        Me.GetExportGrid.Name = "DataGridView44"
        Me.GetExportGrid.ReadOnly = True
        Me.GetExportGrid.RowHeadersVisible = False
        Me.GetExportGrid.RowTemplate.Height = 23
        Me.GetExportGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetExportGrid.Size = New System.Drawing.Size(199, 143)
        Me.GetExportGrid.TabIndex = 323
        Me.GetExportGrid.Visible = False
        '
        'GetResultPanel
        '
        Me.GetResultPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.GetResultPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetResultPanel.Controls.Add(Me.GetPrintButton)
        Me.GetResultPanel.Controls.Add(Me.GetBalanceGrid)
        Me.GetResultPanel.Location = New System.Drawing.Point(418, 36)
        Me.GetResultPanel.Name = "Panel99"
        Me.GetResultPanel.Size = New System.Drawing.Size(245, 189)
        Me.GetResultPanel.TabIndex = 322
        Me.GetResultPanel.Visible = False
        '
        'GetPrintButton
        '
        Me.GetPrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetPrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetPrintButton.Location = New System.Drawing.Point(157, 161)
        Me.GetPrintButton.Name = "btn_computer_name"
        Me.GetPrintButton.Size = New System.Drawing.Size(83, 26)
        Me.GetPrintButton.TabIndex = 1
        Me.GetPrintButton.Text = "추가하기"
        Me.GetPrintButton.UseVisualStyleBackColor = False
        '
        'GetBalanceGrid
        '
        Me.GetBalanceGrid.AllowUserToAddRows = False
        Me.GetBalanceGrid.AllowUserToResizeRows = False
        Me.GetBalanceGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetBalanceGrid.BackgroundColor = System.Drawing.Color.White
        Me.GetBalanceGrid.ColumnHeadersHeight = 28
        Me.GetBalanceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetBalanceGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetSelectColumn, Me.GetDateColumn})
        Me.GetBalanceGrid.Location = New System.Drawing.Point(3, 4)
        Me.GetBalanceGrid.Name = "DataGridView43"
        Me.GetBalanceGrid.RowHeadersVisible = False
        Me.GetBalanceGrid.RowTemplate.Height = 23
        Me.GetBalanceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GetBalanceGrid.Size = New System.Drawing.Size(237, 154)
        Me.GetBalanceGrid.TabIndex = 0
        '
        'GetSelectColumn
        '
        Me.GetSelectColumn.HeaderText = "CHK"
        Me.GetSelectColumn.Name = "Column14"
        Me.GetSelectColumn.Width = 70
        '
        'GetDateColumn
        '
        Me.GetDateColumn.HeaderText = "미완료건 컴퓨터"
        Me.GetDateColumn.Name = "Column15"
        Me.GetDateColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetDateColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GetDateColumn.Width = 150
        '
        'GetCloseButton
        '
        Me.GetCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCloseButton.Location = New System.Drawing.Point(705, 6)
        Me.GetCloseButton.Name = "btn_ReConnect"
        Me.GetCloseButton.Size = New System.Drawing.Size(100, 23)
        Me.GetCloseButton.TabIndex = 321
        Me.GetCloseButton.Text = "MQTT 연결"
        Me.GetCloseButton.UseVisualStyleBackColor = False
        '
        'GetVirtualAccountCheckBox
        '
        Me.GetVirtualAccountCheckBox.AutoSize = True
        Me.GetVirtualAccountCheckBox.Location = New System.Drawing.Point(551, 10)
        Me.GetVirtualAccountCheckBox.Name = "cb_mqttClient_autoRestart"
        Me.GetVirtualAccountCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.GetVirtualAccountCheckBox.TabIndex = 320
        Me.GetVirtualAccountCheckBox.Text = "자동"
        Me.GetVirtualAccountCheckBox.UseVisualStyleBackColor = True
        '
        'GetIncomeCheckBox
        '
        Me.GetIncomeCheckBox.AutoSize = True
        Me.GetIncomeCheckBox.Location = New System.Drawing.Point(630, 10)
        Me.GetIncomeCheckBox.Name = "cb_mqttClientStart"
        Me.GetIncomeCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.GetIncomeCheckBox.TabIndex = 319
        Me.GetIncomeCheckBox.Text = "실행"
        Me.GetIncomeCheckBox.UseVisualStyleBackColor = True
        '
        'GetRefreshButton
        '
        Me.GetRefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetRefreshButton.Location = New System.Drawing.Point(418, 4)
        Me.GetRefreshButton.Name = "btn_notice"
        Me.GetRefreshButton.Size = New System.Drawing.Size(113, 26)
        Me.GetRefreshButton.TabIndex = 318
        Me.GetRefreshButton.Text = "주의 가상계좌"
        Me.GetRefreshButton.UseVisualStyleBackColor = False
        '
        'LedgerGrid
        '
        Me.LedgerGrid.AllowUserToAddRows = False
        Me.LedgerGrid.AllowUserToDeleteRows = False
        Me.LedgerGrid.AllowUserToResizeRows = False
        Me.LedgerGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LedgerGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.LedgerGrid.ColumnHeadersHeight = 26
        Me.LedgerGrid.Location = New System.Drawing.Point(156, 449)
        Me.LedgerGrid.Name = "DataGridView4"
        Me.LedgerGrid.ReadOnly = True
        Me.LedgerGrid.RowHeadersVisible = False
        Me.LedgerGrid.RowTemplate.Height = 23
        Me.LedgerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LedgerGrid.Size = New System.Drawing.Size(343, 143)
        Me.LedgerGrid.TabIndex = 4
        Me.LedgerGrid.Visible = False
        '
        'GetAccountGrid
        '
        Me.GetAccountGrid.AllowUserToAddRows = False
        Me.GetAccountGrid.AllowUserToDeleteRows = False
        Me.GetAccountGrid.AllowUserToResizeRows = False
        Me.GetAccountGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetAccountGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetAccountGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GetAccountGrid.ColumnHeadersHeight = 28
        Me.GetAccountGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetAccountGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetTimeColumn, Me.GetTypeColumn, Me.GetMemoColumn, Me.GetCodeColumn, Me.GetDescriptionColumn2, Me.GetBalanceColumn2, Me.AgencyAmountColumn, Me.GetDriverAmountColumn, Me.GetHistoryColumn})
        Me.GetAccountGrid.Location = New System.Drawing.Point(3, 34)
        Me.GetAccountGrid.Name = "DataGridView8"
        Me.GetAccountGrid.ReadOnly = True
        Me.GetAccountGrid.RowHeadersVisible = False
        Me.GetAccountGrid.RowTemplate.Height = 23
        Me.GetAccountGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetAccountGrid.Size = New System.Drawing.Size(909, 615)
        Me.GetAccountGrid.TabIndex = 317
        '
        'GetTimeColumn
        '
        Me.GetTimeColumn.HeaderText = "계좌번호"
        Me.GetTimeColumn.Name = "Column42"
        Me.GetTimeColumn.ReadOnly = True
        '
        'GetTypeColumn
        '
        Me.GetTypeColumn.HeaderText = "고유키"
        Me.GetTypeColumn.Name = "Column43"
        Me.GetTypeColumn.ReadOnly = True
        Me.GetTypeColumn.Width = 120
        '
        'GetMemoColumn
        '
        Me.GetMemoColumn.HeaderText = "업데이트시간"
        Me.GetMemoColumn.Name = "Column44"
        Me.GetMemoColumn.ReadOnly = True
        Me.GetMemoColumn.Width = 70
        '
        'GetCodeColumn
        '
        Me.GetCodeColumn.HeaderText = "참가자성명"
        Me.GetCodeColumn.Name = "Column45"
        Me.GetCodeColumn.ReadOnly = True
        Me.GetCodeColumn.Width = 70
        '
        'GetDescriptionColumn2
        '
        Me.GetDescriptionColumn2.HeaderText = "질문사항"
        Me.GetDescriptionColumn2.Name = "Column46"
        Me.GetDescriptionColumn2.ReadOnly = True
        Me.GetDescriptionColumn2.Width = 250
        '
        'GetBalanceColumn2
        '
        Me.GetBalanceColumn2.HeaderText = "맴버스전화번호"
        Me.GetBalanceColumn2.Name = "Column47"
        Me.GetBalanceColumn2.ReadOnly = True
        Me.GetBalanceColumn2.Width = 70
        '
        'AgencyAmountColumn
        '
        Me.AgencyAmountColumn.HeaderText = "답변내역"
        Me.AgencyAmountColumn.Name = "Column48"
        Me.AgencyAmountColumn.ReadOnly = True
        Me.AgencyAmountColumn.Width = 70
        '
        'GetDriverAmountColumn
        '
        Me.GetDriverAmountColumn.HeaderText = "미디쌤성명"
        Me.GetDriverAmountColumn.Name = "Column49"
        Me.GetDriverAmountColumn.ReadOnly = True
        Me.GetDriverAmountColumn.Width = 70
        '
        'GetHistoryColumn
        '
        Me.GetHistoryColumn.HeaderText = "미디쌤전화번호"
        Me.GetHistoryColumn.Name = "Column50"
        Me.GetHistoryColumn.ReadOnly = True
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel.Location = New System.Drawing.Point(215, 5)
        Me.GetStatusLabel.Name = "Label35"
        Me.GetStatusLabel.Size = New System.Drawing.Size(69, 24)
        Me.GetStatusLabel.TabIndex = 311
        Me.GetStatusLabel.Text = "매입처명"
        Me.GetStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetAmountTextBox
        '
        Me.GetAmountTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAmountTextBox.Location = New System.Drawing.Point(287, 6)
        Me.GetAmountTextBox.Name = "TextBox6"
        Me.GetAmountTextBox.Size = New System.Drawing.Size(125, 22)
        Me.GetAmountTextBox.TabIndex = 312
        '
        'GetTitleLabel
        '
        Me.GetTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTitleLabel.Location = New System.Drawing.Point(3, 4)
        Me.GetTitleLabel.Name = "Label26"
        Me.GetTitleLabel.Size = New System.Drawing.Size(69, 24)
        Me.GetTitleLabel.TabIndex = 311
        Me.GetTitleLabel.Text = "매장명"
        Me.GetTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(75, 5)
        Me.SearchTextBox.Name = "TextBox9"
        Me.SearchTextBox.Size = New System.Drawing.Size(125, 22)
        Me.SearchTextBox.TabIndex = 312
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ButtonPanel.Controls.Add(Me.HistoryGrid2)
        Me.ButtonPanel.Controls.Add(Me.DepositGrid)
        Me.ButtonPanel.Controls.Add(Me.GetHistoryGrid2)
        Me.ButtonPanel.Controls.Add(Me.GetAmountLabel)
        Me.ButtonPanel.Controls.Add(Me.GetCountLabel2)
        Me.ButtonPanel.Controls.Add(Me.GetAccountNumberTextBox)
        Me.ButtonPanel.Controls.Add(Me.GetTypeLabel)
        Me.ButtonPanel.Controls.Add(Me.GetDescriptionLabel)
        Me.ButtonPanel.Controls.Add(Me.GetSearchButton2)
        Me.ButtonPanel.Controls.Add(Me.GetReferenceLabel)
        Me.ButtonPanel.Controls.Add(Me.GetDetailCheckBox)
        Me.ButtonPanel.Controls.Add(Me.GetSummaryCheckBox)
        Me.ButtonPanel.Location = New System.Drawing.Point(4, 6)
        Me.ButtonPanel.Name = "Panel11"
        Me.ButtonPanel.Size = New System.Drawing.Size(387, 654)
        Me.ButtonPanel.TabIndex = 316
        '
        'HistoryGrid2
        '
        Me.HistoryGrid2.AllowUserToAddRows = False
        Me.HistoryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid2.Location = New System.Drawing.Point(76, 242)
        Me.HistoryGrid2.Name = "DataGridView12"
        Me.HistoryGrid2.RowTemplate.Height = 23
        Me.HistoryGrid2.Size = New System.Drawing.Size(134, 145)
        Me.HistoryGrid2.TabIndex = 2
        Me.HistoryGrid2.Visible = False
        '
        'DepositGrid
        '
        Me.DepositGrid.AllowUserToAddRows = False
        Me.DepositGrid.AllowUserToDeleteRows = False
        Me.DepositGrid.AllowUserToResizeRows = False
        Me.DepositGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DepositGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DepositGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DepositGrid.ColumnHeadersHeight = 26
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DepositGrid.DefaultCellStyle = DataGridViewCellStyle28
        Me.DepositGrid.Location = New System.Drawing.Point(31, 217)
        Me.DepositGrid.MultiSelect = False
        Me.DepositGrid.Name = "DataGridView11"
        Me.DepositGrid.ReadOnly = True
        Me.DepositGrid.RowHeadersVisible = False
        Me.DepositGrid.RowTemplate.Height = 23
        Me.DepositGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DepositGrid.Size = New System.Drawing.Size(300, 277)
        Me.DepositGrid.TabIndex = 3
        Me.DepositGrid.Visible = False
        '
        'GetHistoryGrid2
        '
        Me.GetHistoryGrid2.AllowUserToAddRows = False
        Me.GetHistoryGrid2.AllowUserToDeleteRows = False
        Me.GetHistoryGrid2.AllowUserToResizeRows = False
        Me.GetHistoryGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetHistoryGrid2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetHistoryGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.GetHistoryGrid2.ColumnHeadersHeight = 28
        Me.GetHistoryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetHistoryGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetAmountColumn2, Me.GetBalanceColumn, Me.GetDescriptionColumn})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(965666), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetHistoryGrid2.DefaultCellStyle = DataGridViewCellStyle30
        Me.GetHistoryGrid2.Location = New System.Drawing.Point(2, 33)
        Me.GetHistoryGrid2.MultiSelect = False
        Me.GetHistoryGrid2.Name = "DataGridView5"
        Me.GetHistoryGrid2.ReadOnly = True
        Me.GetHistoryGrid2.RowHeadersVisible = False
        Me.GetHistoryGrid2.RowTemplate.Height = 23
        Me.GetHistoryGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetHistoryGrid2.Size = New System.Drawing.Size(380, 590)
        Me.GetHistoryGrid2.TabIndex = 316
        '
        'GetAmountColumn2
        '
        Me.GetAmountColumn2.HeaderText = "미완료건(직영점)"
        Me.GetAmountColumn2.Name = "Column37"
        Me.GetAmountColumn2.ReadOnly = True
        Me.GetAmountColumn2.Width = 220
        '
        'GetBalanceColumn
        '
        Me.GetBalanceColumn.HeaderText = "계좌수"
        Me.GetBalanceColumn.Name = "DataGridViewTextBoxColumn1"
        Me.GetBalanceColumn.ReadOnly = True
        Me.GetBalanceColumn.Width = 70
        '
        'GetDescriptionColumn
        '
        Me.GetDescriptionColumn.HeaderText = "CRM건수"
        Me.GetDescriptionColumn.Name = "DataGridViewTextBoxColumn2"
        Me.GetDescriptionColumn.ReadOnly = True
        Me.GetDescriptionColumn.Width = 70
        '
        'GetAmountLabel
        '
        Me.GetAmountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetAmountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetAmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetAmountLabel.Location = New System.Drawing.Point(76, 626)
        Me.GetAmountLabel.Name = "CheckBox2"
        Me.GetAmountLabel.Size = New System.Drawing.Size(86, 23)
        Me.GetAmountLabel.TabIndex = 7
        Me.GetAmountLabel.Text = "선택"
        Me.GetAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCountLabel2
        '
        Me.GetCountLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCountLabel2.Location = New System.Drawing.Point(3, 4)
        Me.GetCountLabel2.Name = StringTable.StringTable.GetResourceString(965788)
        Me.GetCountLabel2.Size = New System.Drawing.Size(69, 24)
        Me.GetCountLabel2.TabIndex = 311
        Me.GetCountLabel2.Text = StringTable.StringTable.GetResourceString(965806)
        Me.GetCountLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetAccountNumberTextBox
        '
        Me.GetAccountNumberTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(965818), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAccountNumberTextBox.Location = New System.Drawing.Point(75, 5)
        Me.GetAccountNumberTextBox.Name = StringTable.StringTable.GetResourceString(965826)
        Me.GetAccountNumberTextBox.Size = New System.Drawing.Size(125, 22)
        Me.GetAccountNumberTextBox.TabIndex = 312
        '
        'GetTypeLabel
        '
        Me.GetTypeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetTypeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTypeLabel.Location = New System.Drawing.Point(2, 626)
        Me.GetTypeLabel.Name = "CheckBox3"
        Me.GetTypeLabel.Size = New System.Drawing.Size(72, 22)
        Me.GetTypeLabel.TabIndex = 6
        Me.GetTypeLabel.Text = "순서"
        Me.GetTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDescriptionLabel
        '
        Me.GetDescriptionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetDescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDescriptionLabel.Location = New System.Drawing.Point(297, 626)
        Me.GetDescriptionLabel.Name = "Button4"
        Me.GetDescriptionLabel.Size = New System.Drawing.Size(86, 23)
        Me.GetDescriptionLabel.TabIndex = 8
        Me.GetDescriptionLabel.Text = "선택"
        Me.GetDescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetSearchButton2
        '
        Me.GetSearchButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetSearchButton2.Location = New System.Drawing.Point(312, 4)
        Me.GetSearchButton2.Name = StringTable.StringTable.GetResourceString(965910)
        Me.GetSearchButton2.Size = New System.Drawing.Size(72, 23)
        Me.GetSearchButton2.TabIndex = 315
        Me.GetSearchButton2.Text = StringTable.StringTable.GetResourceString(965938)
        Me.GetSearchButton2.UseVisualStyleBackColor = False
        '
        'GetReferenceLabel
        '
        Me.GetReferenceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetReferenceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetReferenceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetReferenceLabel.Location = New System.Drawing.Point(221, 626)
        Me.GetReferenceLabel.Name = StringTable.StringTable.GetResourceString(965948)
        Me.GetReferenceLabel.Size = New System.Drawing.Size(74, 22)
        Me.GetReferenceLabel.TabIndex = 5
        Me.GetReferenceLabel.Text = StringTable.StringTable.GetResourceString(965964)
        Me.GetReferenceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDetailCheckBox
        '
        Me.GetDetailCheckBox.AutoSize = True
        Me.GetDetailCheckBox.Location = New System.Drawing.Point(258, 8)
        Me.GetDetailCheckBox.Name = "CheckBox8"
        Me.GetDetailCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.GetDetailCheckBox.TabIndex = 313
        Me.GetDetailCheckBox.Text = "전체"
        Me.GetDetailCheckBox.UseVisualStyleBackColor = True
        '
        'GetSummaryCheckBox
        '
        Me.GetSummaryCheckBox.AutoSize = True
        Me.GetSummaryCheckBox.Location = New System.Drawing.Point(209, 8)
        Me.GetSummaryCheckBox.Name = "CheckBox7"
        Me.GetSummaryCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.GetSummaryCheckBox.TabIndex = 314
        Me.GetSummaryCheckBox.Text = "제외"
        Me.GetSummaryCheckBox.UseVisualStyleBackColor = True
        '
        'SummaryTab
        '
        Me.SummaryTab.Controls.Add(Me.GetStatusLabel2)
        Me.SummaryTab.Controls.Add(Me.GetCountLabel)
        Me.SummaryTab.Controls.Add(Me.GetTotalLabel)
        Me.SummaryTab.Controls.Add(Me.GetNoticeLabel)
        Me.SummaryTab.Controls.Add(Me.TransactionGrid)
        Me.SummaryTab.Controls.Add(Me.BalanceGrid)
        Me.SummaryTab.Controls.Add(Me.DetailGrid)
        Me.SummaryTab.Location = New System.Drawing.Point(4, 39)
        Me.SummaryTab.Name = StringTable.StringTable.GetResourceString(966044)
        Me.SummaryTab.Size = New System.Drawing.Size(1318, 666)
        Me.SummaryTab.TabIndex = 2
        Me.SummaryTab.Text = StringTable.StringTable.GetResourceString(966060)
        Me.SummaryTab.UseVisualStyleBackColor = True
        '
        'GetStatusLabel2
        '
        Me.GetStatusLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetStatusLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetStatusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel2.Location = New System.Drawing.Point(79, 593)
        Me.GetStatusLabel2.Name = StringTable.StringTable.GetResourceString(966096)
        Me.GetStatusLabel2.Size = New System.Drawing.Size(86, 23)
        Me.GetStatusLabel2.TabIndex = 11
        Me.GetStatusLabel2.Text = StringTable.StringTable.GetResourceString(966120)
        Me.GetStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCountLabel
        '
        Me.GetCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetCountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCountLabel.Location = New System.Drawing.Point(5, 593)
        Me.GetCountLabel.Name = StringTable.StringTable.GetResourceString(966126)
        Me.GetCountLabel.Size = New System.Drawing.Size(72, 22)
        Me.GetCountLabel.TabIndex = 10
        Me.GetCountLabel.Text = StringTable.StringTable.GetResourceString(966142)
        Me.GetCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetTotalLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetTotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTotalLabel.Location = New System.Drawing.Point(301, 593)
        Me.GetTotalLabel.Name = StringTable.StringTable.GetResourceString(966154)
        Me.GetTotalLabel.Size = New System.Drawing.Size(86, 23)
        Me.GetTotalLabel.TabIndex = 12
        Me.GetTotalLabel.Text = StringTable.StringTable.GetResourceString(966178)
        Me.GetTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetNoticeLabel
        '
        Me.GetNoticeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetNoticeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetNoticeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetNoticeLabel.Location = New System.Drawing.Point(225, 593)
        Me.GetNoticeLabel.Name = StringTable.StringTable.GetResourceString(966184)
        Me.GetNoticeLabel.Size = New System.Drawing.Size(74, 22)
        Me.GetNoticeLabel.TabIndex = 9
        Me.GetNoticeLabel.Text = StringTable.StringTable.GetResourceString(966200)
        Me.GetNoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TransactionGrid
        '
        Me.TransactionGrid.AllowUserToAddRows = False
        Me.TransactionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TransactionGrid.Location = New System.Drawing.Point(17, 259)
        Me.TransactionGrid.Name = StringTable.StringTable.GetResourceString(966212)
        Me.TransactionGrid.RowTemplate.Height = 23
        Me.TransactionGrid.Size = New System.Drawing.Size(134, 145)
        Me.TransactionGrid.TabIndex = 0
        Me.TransactionGrid.Visible = False
        '
        'BalanceGrid
        '
        Me.BalanceGrid.AllowUserToDeleteRows = False
        Me.BalanceGrid.AllowUserToResizeRows = False
        Me.BalanceGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalanceGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(966242), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BalanceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.BalanceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BalanceGrid.Location = New System.Drawing.Point(395, 6)
        Me.BalanceGrid.Name = StringTable.StringTable.GetResourceString(966250)
        Me.BalanceGrid.ReadOnly = True
        Me.BalanceGrid.RowHeadersVisible = False
        Me.BalanceGrid.RowTemplate.Height = 23
        Me.BalanceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.BalanceGrid.Size = New System.Drawing.Size(920, 657)
        Me.BalanceGrid.TabIndex = 1
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToDeleteRows = False
        Me.DetailGrid.AllowUserToResizeRows = False
        Me.DetailGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DetailGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(966284), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.DetailGrid.ColumnHeadersHeight = 26
        Me.DetailGrid.Location = New System.Drawing.Point(4, 6)
        Me.DetailGrid.Name = StringTable.StringTable.GetResourceString(966292)
        Me.DetailGrid.ReadOnly = True
        Me.DetailGrid.RowHeadersVisible = False
        Me.DetailGrid.RowTemplate.Height = 23
        Me.DetailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DetailGrid.Size = New System.Drawing.Size(385, 580)
        Me.DetailGrid.TabIndex = 1
        '
        'WithdrawalTab
        '
        Me.WithdrawalTab.Controls.Add(Me.DailyStatsButton)
        Me.WithdrawalTab.Controls.Add(Me.DailyDepositButton)
        Me.WithdrawalTab.Controls.Add(Me.MonthCombo)
        Me.WithdrawalTab.Controls.Add(Me.ExcelPictureBox)
        Me.WithdrawalTab.Controls.Add(Me.FeeGrid)
        Me.WithdrawalTab.Controls.Add(Me.InterestGrid)
        Me.WithdrawalTab.Controls.Add(Me.DailyStatsGrid)
        Me.WithdrawalTab.Location = New System.Drawing.Point(4, 39)
        Me.WithdrawalTab.Name = "TabPage38"
        Me.WithdrawalTab.Size = New System.Drawing.Size(1318, 666)
        Me.WithdrawalTab.TabIndex = 3
        Me.WithdrawalTab.Text = "less건(현황)"
        Me.WithdrawalTab.UseVisualStyleBackColor = True
        '
        'DailyStatsButton
        '
        Me.DailyStatsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DailyStatsButton.Location = New System.Drawing.Point(168, 5)
        Me.DailyStatsButton.Name = "Button37"
        Me.DailyStatsButton.Size = New System.Drawing.Size(90, 26)
        Me.DailyStatsButton.TabIndex = 63
        Me.DailyStatsButton.Text = "MQTT 연결"
        Me.DailyStatsButton.UseVisualStyleBackColor = False
        '
        'DailyDepositButton
        '
        Me.DailyDepositButton.Location = New System.Drawing.Point(447, 6)
        Me.DailyDepositButton.Name = "Button36"
        Me.DailyDepositButton.Size = New System.Drawing.Size(109, 21)
        Me.DailyDepositButton.TabIndex = 62
        Me.DailyDepositButton.Text = "MQTT 연결"
        Me.DailyDepositButton.UseVisualStyleBackColor = True
        Me.DailyDepositButton.Visible = False
        '
        'MonthCombo
        '
        Me.MonthCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthCombo.FormattingEnabled = True
        Me.MonthCombo.Location = New System.Drawing.Point(3, 7)
        Me.MonthCombo.Name = "ComboBox5"
        Me.MonthCombo.Size = New System.Drawing.Size(92, 20)
        Me.MonthCombo.TabIndex = 60
        '
        'ExcelPictureBox
        '
        Me.ExcelPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.ExcelPictureBox.Location = New System.Drawing.Point(302, 4)
        Me.ExcelPictureBox.Name = "PictureBox1"
        Me.ExcelPictureBox.Size = New System.Drawing.Size(91, 27)
        Me.ExcelPictureBox.TabIndex = 61
        Me.ExcelPictureBox.TabStop = False
        '
        'FeeGrid
        '
        Me.FeeGrid.AllowUserToAddRows = False
        Me.FeeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FeeGrid.Location = New System.Drawing.Point(68, 282)
        Me.FeeGrid.Name = "DataGridView32"
        Me.FeeGrid.RowTemplate.Height = 23
        Me.FeeGrid.Size = New System.Drawing.Size(151, 212)
        Me.FeeGrid.TabIndex = 59
        Me.FeeGrid.Visible = False
        '
        'InterestGrid
        '
        Me.InterestGrid.AllowUserToAddRows = False
        Me.InterestGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.InterestGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.InterestGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InterestGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InterestGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.InterestGrid.Location = New System.Drawing.Point(510, 33)
        Me.InterestGrid.Name = "DataGridView26"
        Me.InterestGrid.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InterestGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.InterestGrid.RowHeadersVisible = False
        Me.InterestGrid.RowTemplate.Height = 23
        Me.InterestGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InterestGrid.Size = New System.Drawing.Size(805, 624)
        Me.InterestGrid.TabIndex = 58
        '
        'DailyStatsGrid
        '
        Me.DailyStatsGrid.AllowUserToAddRows = False
        Me.DailyStatsGrid.AllowUserToDeleteRows = False
        Me.DailyStatsGrid.AllowUserToResizeColumns = False
        Me.DailyStatsGrid.AllowUserToResizeRows = False
        Me.DailyStatsGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DailyStatsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DailyStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DailyStatsGrid.ColumnHeadersHeight = 26
        Me.DailyStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DailyStatsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetDateColumn2, Me.GetTimeColumn2, Me.GetAmountColumn, Me.GetBalanceColumn3, Me.GetDescriptionColumn3, Me.GetReferenceColumn})
        Me.DailyStatsGrid.Location = New System.Drawing.Point(3, 33)
        Me.DailyStatsGrid.Name = "DataGridView29"
        Me.DailyStatsGrid.ReadOnly = True
        Me.DailyStatsGrid.RowHeadersVisible = False
        Me.DailyStatsGrid.RowTemplate.Height = 23
        Me.DailyStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DailyStatsGrid.Size = New System.Drawing.Size(504, 625)
        Me.DailyStatsGrid.TabIndex = 55
        '
        'GetDateColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GetDateColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.GetDateColumn2.HeaderText = "CHK"
        Me.GetDateColumn2.Name = "DataGridViewTextBoxColumn3"
        Me.GetDateColumn2.ReadOnly = True
        Me.GetDateColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GetDateColumn2.Width = 80
        '
        'GetTimeColumn2
        '
        Me.GetTimeColumn2.HeaderText = "일자"
        Me.GetTimeColumn2.Name = "DataGridViewTextBoxColumn10"
        Me.GetTimeColumn2.ReadOnly = True
        Me.GetTimeColumn2.Width = 80
        '
        'GetAmountColumn
        '
        Me.GetAmountColumn.HeaderText = "주문수"
        Me.GetAmountColumn.Name = "DataGridViewTextBoxColumn11"
        Me.GetAmountColumn.ReadOnly = True
        Me.GetAmountColumn.Width = 80
        '
        'GetBalanceColumn3
        '
        Me.GetBalanceColumn3.HeaderText = "Less수"
        Me.GetBalanceColumn3.Name = "DataGridViewTextBoxColumn12"
        Me.GetBalanceColumn3.ReadOnly = True
        Me.GetBalanceColumn3.Width = 80
        '
        'GetDescriptionColumn3
        '
        Me.GetDescriptionColumn3.HeaderText = "Less율"
        Me.GetDescriptionColumn3.Name = "DataGridViewTextBoxColumn13"
        Me.GetDescriptionColumn3.ReadOnly = True
        Me.GetDescriptionColumn3.Width = 80
        '
        'GetReferenceColumn
        '
        Me.GetReferenceColumn.HeaderText = "비고"
        Me.GetReferenceColumn.Name = "DataGridViewTextBoxColumn14"
        Me.GetReferenceColumn.ReadOnly = True
        Me.GetReferenceColumn.Width = 90
        '
        'AuxTab
        '
        Me.AuxTab.Controls.Add(Me.GetDetailTabControl)
        Me.AuxTab.Controls.Add(Me.GetMainTabControl)
        Me.AuxTab.Controls.Add(Me.GetSearchButton)
        Me.AuxTab.Controls.Add(Me.FooterPanel)
        Me.AuxTab.Location = New System.Drawing.Point(4, 39)
        Me.AuxTab.Name = "TabPage39"
        Me.AuxTab.Size = New System.Drawing.Size(1318, 666)
        Me.AuxTab.TabIndex = 4
        Me.AuxTab.Text = "주요부서"
        Me.AuxTab.UseVisualStyleBackColor = True
        '
        'GetDetailTabControl
        '
        Me.GetDetailTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDetailTabControl.Controls.Add(Me.GetInquiryTabPage)
        Me.GetDetailTabControl.Controls.Add(Me.GetExtraTabPage)
        Me.GetDetailTabControl.ImageList = Me.IconList
        Me.GetDetailTabControl.Location = New System.Drawing.Point(0, 5)
        Me.GetDetailTabControl.Name = "TabControl2"
        Me.GetDetailTabControl.SelectedIndex = 0
        Me.GetDetailTabControl.Size = New System.Drawing.Size(377, 600)
        Me.GetDetailTabControl.TabIndex = 134
        '
        'GetInquiryTabPage
        '
        Me.GetInquiryTabPage.Controls.Add(Me.InquiryGrid)
        Me.GetInquiryTabPage.Controls.Add(Me.RowGrid)
        Me.GetInquiryTabPage.Controls.Add(Me.TotalGrid)
        Me.GetInquiryTabPage.Location = New System.Drawing.Point(4, 39)
        Me.GetInquiryTabPage.Name = "TabPage40"
        Me.GetInquiryTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.GetInquiryTabPage.Size = New System.Drawing.Size(369, 557)
        Me.GetInquiryTabPage.TabIndex = 0
        Me.GetInquiryTabPage.Text = "주요부서(교환,환불,취소현황)"
        Me.GetInquiryTabPage.UseVisualStyleBackColor = True
        '
        'InquiryGrid
        '
        Me.InquiryGrid.AllowUserToAddRows = False
        Me.InquiryGrid.AllowUserToResizeRows = False
        Me.InquiryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InquiryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.InquiryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.InquiryGrid.ColumnHeadersHeight = 28
        Me.InquiryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.InquiryGrid.Location = New System.Drawing.Point(86, 190)
        Me.InquiryGrid.Name = "DataGridView110"
        Me.InquiryGrid.ReadOnly = True
        Me.InquiryGrid.RowHeadersVisible = False
        Me.InquiryGrid.RowTemplate.Height = 23
        Me.InquiryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InquiryGrid.Size = New System.Drawing.Size(228, 162)
        Me.InquiryGrid.TabIndex = 1
        Me.InquiryGrid.Visible = False
        '
        'RowGrid
        '
        Me.RowGrid.AllowUserToAddRows = False
        Me.RowGrid.AllowUserToResizeRows = False
        Me.RowGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowGrid.BackgroundColor = System.Drawing.Color.Silver
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RowGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.RowGrid.ColumnHeadersHeight = 28
        Me.RowGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RowGrid.Location = New System.Drawing.Point(91, 392)
        Me.RowGrid.Name = "DataGridView35"
        Me.RowGrid.ReadOnly = True
        Me.RowGrid.RowHeadersVisible = False
        Me.RowGrid.RowTemplate.Height = 23
        Me.RowGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RowGrid.Size = New System.Drawing.Size(167, 69)
        Me.RowGrid.TabIndex = 0
        Me.RowGrid.Visible = False
        '
        'TotalGrid
        '
        Me.TotalGrid.AllowUserToAddRows = False
        Me.TotalGrid.AllowUserToResizeRows = False
        Me.TotalGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TotalGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.TotalGrid.ColumnHeadersHeight = 28
        Me.TotalGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TotalGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetStatusColumn, Me.GetBankColumn, Me.GetAccountColumn, Me.GetRemarksColumn, Me.DateColumn})
        Me.TotalGrid.Location = New System.Drawing.Point(5, 4)
        Me.TotalGrid.Name = "DataGridView17"
        Me.TotalGrid.ReadOnly = True
        Me.TotalGrid.RowHeadersVisible = False
        Me.TotalGrid.RowTemplate.Height = 23
        Me.TotalGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TotalGrid.Size = New System.Drawing.Size(358, 547)
        Me.TotalGrid.TabIndex = 0
        '
        'GetStatusColumn
        '
        Me.GetStatusColumn.HeaderText = "계좌번호"
        Me.GetStatusColumn.Name = "DataGridViewTextBoxColumn15"
        Me.GetStatusColumn.ReadOnly = True
        '
        'GetBankColumn
        '
        Me.GetBankColumn.HeaderText = "고유키"
        Me.GetBankColumn.Name = "DataGridViewTextBoxColumn16"
        Me.GetBankColumn.ReadOnly = True
        '
        'GetAccountColumn
        '
        DataGridViewCellStyle10.Format = StringTable.StringTable.GetResourceString(967118)
        DataGridViewCellStyle10.NullValue = Nothing
        Me.GetAccountColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.GetAccountColumn.HeaderText = "업데이트시간"
        Me.GetAccountColumn.Name = "DataGridViewTextBoxColumn17"
        Me.GetAccountColumn.ReadOnly = True
        '
        'GetRemarksColumn
        '
        DataGridViewCellStyle11.Format = StringTable.StringTable.GetResourceString(967152)
        DataGridViewCellStyle11.NullValue = Nothing
        Me.GetRemarksColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.GetRemarksColumn.HeaderText = "참가자성명"
        Me.GetRemarksColumn.Name = "DataGridViewTextBoxColumn29"
        Me.GetRemarksColumn.ReadOnly = True
        '
        'DateColumn
        '
        DataGridViewCellStyle13.Format = StringTable.StringTable.GetResourceString(967194)
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.DateColumn.HeaderText = "질문사항"
        Me.DateColumn.Name = "DataGridViewTextBoxColumn43"
        Me.DateColumn.ReadOnly = True
        '
        'GetExtraTabPage
        '
        Me.GetExtraTabPage.Controls.Add(Me.GetFooterLabel)
        Me.GetExtraTabPage.Controls.Add(Me.GetCloseButton2)
        Me.GetExtraTabPage.Controls.Add(Me.GetPrintButton2)
        Me.GetExtraTabPage.Controls.Add(Me.GetAccountGrid2)
        Me.GetExtraTabPage.ImageIndex = 8
        Me.GetExtraTabPage.Location = New System.Drawing.Point(4, 39)
        Me.GetExtraTabPage.Name = "TabPage31"
        Me.GetExtraTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.GetExtraTabPage.Size = New System.Drawing.Size(369, 557)
        Me.GetExtraTabPage.TabIndex = 1
        Me.GetExtraTabPage.Text = "문자일괄발송"
        Me.GetExtraTabPage.UseVisualStyleBackColor = True
        '
        'GetFooterLabel
        '
        Me.GetFooterLabel.AutoSize = True
        Me.GetFooterLabel.Location = New System.Drawing.Point(10, 10)
        Me.GetFooterLabel.Name = "Label57"
        Me.GetFooterLabel.Size = New System.Drawing.Size(237, 12)
        Me.GetFooterLabel.TabIndex = 4
        Me.GetFooterLabel.Text = "법인 : 홀너만 선택했던 분류로 선택됩니다"
        '
        'GetCloseButton2
        '
        Me.GetCloseButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetCloseButton2.Location = New System.Drawing.Point(273, 5)
        Me.GetCloseButton2.Name = "Button22"
        Me.GetCloseButton2.Size = New System.Drawing.Size(89, 27)
        Me.GetCloseButton2.TabIndex = 3
        Me.GetCloseButton2.Text = "추출하기"
        Me.GetCloseButton2.UseVisualStyleBackColor = False
        '
        'GetPrintButton2
        '
        Me.GetPrintButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetPrintButton2.Location = New System.Drawing.Point(6, 37)
        Me.GetPrintButton2.Name = "Button18"
        Me.GetPrintButton2.Size = New System.Drawing.Size(71, 26)
        Me.GetPrintButton2.TabIndex = 2
        Me.GetPrintButton2.Text = "전화번호 추출"
        Me.GetPrintButton2.UseVisualStyleBackColor = False
        '
        'GetAccountGrid2
        '
        Me.GetAccountGrid2.AllowUserToAddRows = False
        Me.GetAccountGrid2.AllowUserToResizeRows = False
        Me.GetAccountGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetAccountGrid2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(967404), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetAccountGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GetAccountGrid2.ColumnHeadersHeight = 28
        Me.GetAccountGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetAccountGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ConfirmColumn, Me.NoteColumn, Me.ReferenceColumn})
        Me.GetAccountGrid2.Location = New System.Drawing.Point(5, 36)
        Me.GetAccountGrid2.Name = "DataGridView18"
        Me.GetAccountGrid2.RowHeadersVisible = False
        Me.GetAccountGrid2.RowTemplate.Height = 23
        Me.GetAccountGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GetAccountGrid2.Size = New System.Drawing.Size(358, 516)
        Me.GetAccountGrid2.TabIndex = 1
        '
        'ConfirmColumn
        '
        Me.ConfirmColumn.HeaderText = "문자참조지정"
        Me.ConfirmColumn.Name = "DataGridViewCheckBoxColumn2"
        Me.ConfirmColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ConfirmColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ConfirmColumn.Width = 70
        '
        'NoteColumn
        '
        Me.NoteColumn.HeaderText = "분류"
        Me.NoteColumn.Name = "DataGridViewTextBoxColumn18"
        Me.NoteColumn.Width = 220
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.HeaderText = "타겟추출수"
        Me.ReferenceColumn.Name = "DataGridViewTextBoxColumn19"
        Me.ReferenceColumn.Width = 50
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "11.ico")
        Me.IconList.Images.SetKeyName(1, "12.ico")
        Me.IconList.Images.SetKeyName(2, "5.ico")
        Me.IconList.Images.SetKeyName(3, "6.ico")
        Me.IconList.Images.SetKeyName(4, "7.ico")
        Me.IconList.Images.SetKeyName(5, "8.ico")
        Me.IconList.Images.SetKeyName(6, "MyComputer.ico")
        Me.IconList.Images.SetKeyName(7, "MyDocument.ico")
        Me.IconList.Images.SetKeyName(8, "computer001.ico")
        '
        'GetMainTabControl
        '
        Me.GetMainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetMainTabControl.Controls.Add(Me.GetSummaryTabPage)
        Me.GetMainTabControl.Controls.Add(Me.HistoryTab)
        Me.GetMainTabControl.Controls.Add(Me.GetDetailTabPage)
        Me.GetMainTabControl.ImageList = Me.IconList
        Me.GetMainTabControl.Location = New System.Drawing.Point(382, 5)
        Me.GetMainTabControl.Name = "TabControl4"
        Me.GetMainTabControl.SelectedIndex = 0
        Me.GetMainTabControl.Size = New System.Drawing.Size(935, 656)
        Me.GetMainTabControl.TabIndex = 133
        '
        'GetSummaryTabPage
        '
        Me.GetSummaryTabPage.Controls.Add(Me.HistoryGrid)
        Me.GetSummaryTabPage.Controls.Add(Me.PageGrid)
        Me.GetSummaryTabPage.Location = New System.Drawing.Point(4, 39)
        Me.GetSummaryTabPage.Name = "TabPage32"
        Me.GetSummaryTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.GetSummaryTabPage.Size = New System.Drawing.Size(927, 613)
        Me.GetSummaryTabPage.TabIndex = 0
        Me.GetSummaryTabPage.Text = "배송지템플릿"
        Me.GetSummaryTabPage.UseVisualStyleBackColor = True
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.HistoryGrid.ColumnHeadersHeight = 28
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.HistoryGrid.Location = New System.Drawing.Point(30, 370)
        Me.HistoryGrid.Name = "DataGridView23"
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.Size = New System.Drawing.Size(744, 159)
        Me.HistoryGrid.TabIndex = 1
        Me.HistoryGrid.Visible = False
        '
        'PageGrid
        '
        Me.PageGrid.AllowUserToAddRows = False
        Me.PageGrid.AllowUserToResizeRows = False
        Me.PageGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PageGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.PageGrid.ColumnHeadersHeight = 28
        Me.PageGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PageGrid.Location = New System.Drawing.Point(3, 3)
        Me.PageGrid.Name = "DataGridView21"
        Me.PageGrid.ReadOnly = True
        Me.PageGrid.RowHeadersVisible = False
        Me.PageGrid.RowTemplate.Height = 23
        Me.PageGrid.Size = New System.Drawing.Size(920, 604)
        Me.PageGrid.TabIndex = 0
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.ReportGrid)
        Me.HistoryTab.Controls.Add(Me.LogGrid)
        Me.HistoryTab.Controls.Add(Me.AccountGrid)
        Me.HistoryTab.Controls.Add(Me.ClearDriverSelectionButton)
        Me.HistoryTab.Controls.Add(Me.FilterPanel)
        Me.HistoryTab.Controls.Add(Me.DriverSelectGrid)
        Me.HistoryTab.Controls.Add(Me.ClearStoreSelectionButton)
        Me.HistoryTab.Controls.Add(Me.ClearAgencySelectionButton)
        Me.HistoryTab.Controls.Add(Me.StoreSelectGrid)
        Me.HistoryTab.Controls.Add(Me.AgencySelectGrid)
        Me.HistoryTab.ImageIndex = 8
        Me.HistoryTab.Location = New System.Drawing.Point(4, 39)
        Me.HistoryTab.Name = StringTable.StringTable.GetResourceString(967838)
        Me.HistoryTab.Size = New System.Drawing.Size(927, 613)
        Me.HistoryTab.TabIndex = 2
        Me.HistoryTab.Text = StringTable.StringTable.GetResourceString(967850)
        Me.HistoryTab.UseVisualStyleBackColor = True
        '
        'ReportGrid
        '
        Me.ReportGrid.AllowUserToAddRows = False
        Me.ReportGrid.AllowUserToResizeRows = False
        Me.ReportGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReportGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReportGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.ReportGrid.ColumnHeadersHeight = 28
        Me.ReportGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ReportGrid.Location = New System.Drawing.Point(709, 214)
        Me.ReportGrid.Name = "DataGridView102"
        Me.ReportGrid.ReadOnly = True
        Me.ReportGrid.RowHeadersVisible = False
        Me.ReportGrid.RowTemplate.Height = 23
        Me.ReportGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ReportGrid.Size = New System.Drawing.Size(140, 162)
        Me.ReportGrid.TabIndex = 1
        Me.ReportGrid.Visible = False
        '
        'LogGrid
        '
        Me.LogGrid.AllowUserToAddRows = False
        Me.LogGrid.AllowUserToResizeRows = False
        Me.LogGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LogGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LogGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.LogGrid.ColumnHeadersHeight = 28
        Me.LogGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LogGrid.Location = New System.Drawing.Point(406, 204)
        Me.LogGrid.Name = "DataGridView101"
        Me.LogGrid.ReadOnly = True
        Me.LogGrid.RowHeadersVisible = False
        Me.LogGrid.RowTemplate.Height = 23
        Me.LogGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LogGrid.Size = New System.Drawing.Size(140, 162)
        Me.LogGrid.TabIndex = 1
        Me.LogGrid.Visible = False
        '
        'AccountGrid
        '
        Me.AccountGrid.AllowUserToAddRows = False
        Me.AccountGrid.AllowUserToResizeRows = False
        Me.AccountGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AccountGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(967936), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccountGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.AccountGrid.ColumnHeadersHeight = 28
        Me.AccountGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AccountGrid.Location = New System.Drawing.Point(75, 190)
        Me.AccountGrid.Name = StringTable.StringTable.GetResourceString(967944)
        Me.AccountGrid.ReadOnly = True
        Me.AccountGrid.RowHeadersVisible = False
        Me.AccountGrid.RowTemplate.Height = 23
        Me.AccountGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AccountGrid.Size = New System.Drawing.Size(140, 162)
        Me.AccountGrid.TabIndex = 1
        Me.AccountGrid.Visible = False
        '
        'ClearDriverSelectionButton
        '
        Me.ClearDriverSelectionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClearDriverSelectionButton.Location = New System.Drawing.Point(633, 68)
        Me.ClearDriverSelectionButton.Name = StringTable.StringTable.GetResourceString(967968)
        Me.ClearDriverSelectionButton.Size = New System.Drawing.Size(49, 26)
        Me.ClearDriverSelectionButton.TabIndex = 2
        Me.ClearDriverSelectionButton.Text = StringTable.StringTable.GetResourceString(967988)
        Me.ClearDriverSelectionButton.UseVisualStyleBackColor = False
        '
        'FilterPanel
        '
        Me.FilterPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FilterPanel.Controls.Add(Me.StatusCombo)
        Me.FilterPanel.Controls.Add(Me.BalanceLabel)
        Me.FilterPanel.Controls.Add(Me.BankCombo)
        Me.FilterPanel.Controls.Add(Me.BankLabel)
        Me.FilterPanel.Controls.Add(Me.AccountCombo2)
        Me.FilterPanel.Controls.Add(Me.ConditionLabel)
        Me.FilterPanel.Controls.Add(Me.TypeCombo)
        Me.FilterPanel.Controls.Add(Me.PeriodLabel)
        Me.FilterPanel.Controls.Add(Me.ClearButton)
        Me.FilterPanel.Controls.Add(Me.MemoSearchBox)
        Me.FilterPanel.Controls.Add(Me.StatusLabel2)
        Me.FilterPanel.Controls.Add(Me.TotalLabel2)
        Me.FilterPanel.Location = New System.Drawing.Point(0, 1)
        Me.FilterPanel.Name = "Panel91"
        Me.FilterPanel.Size = New System.Drawing.Size(923, 61)
        Me.FilterPanel.TabIndex = 3
        '
        'StatusCombo
        '
        Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusCombo.FormattingEnabled = True
        Me.StatusCombo.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(968012), StringTable.StringTable.GetResourceString(968020), StringTable.StringTable.GetResourceString(968032), StringTable.StringTable.GetResourceString(968048), StringTable.StringTable.GetResourceString(968060), StringTable.StringTable.GetResourceString(968078), StringTable.StringTable.GetResourceString(968088), StringTable.StringTable.GetResourceString(968104), StringTable.StringTable.GetResourceString(968114), StringTable.StringTable.GetResourceString(968130), StringTable.StringTable.GetResourceString(968138), StringTable.StringTable.GetResourceString(968152), StringTable.StringTable.GetResourceString(968164)})
        Me.StatusCombo.Location = New System.Drawing.Point(739, 34)
        Me.StatusCombo.Name = StringTable.StringTable.GetResourceString(968182)
        Me.StatusCombo.Size = New System.Drawing.Size(181, 20)
        Me.StatusCombo.TabIndex = 395
        '
        'BalanceLabel
        '
        Me.BalanceLabel.AutoSize = True
        Me.BalanceLabel.Location = New System.Drawing.Point(704, 37)
        Me.BalanceLabel.Name = StringTable.StringTable.GetResourceString(968200)
        Me.BalanceLabel.Size = New System.Drawing.Size(35, 12)
        Me.BalanceLabel.TabIndex = 4
        Me.BalanceLabel.Text = StringTable.StringTable.GetResourceString(968218)
        '
        'BankCombo
        '
        Me.BankCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankCombo.FormattingEnabled = True
        Me.BankCombo.Items.AddRange(New Object() {"선택바랍니다.", "회원사", "회원사가 봐야할 부분", "도윤부장님", "서진부장님", "이하준대리님(Ftp)", "그룹", "최우진", "정수아", "한지호 과장님", "세무직(홈)", "블루힐(홈)", "강태호부장님"})
        Me.BankCombo.Location = New System.Drawing.Point(508, 34)
        Me.BankCombo.Name = "txt_fund_Combo_bank_name"
        Me.BankCombo.Size = New System.Drawing.Size(181, 20)
        Me.BankCombo.TabIndex = 395
        '
        'BankLabel
        '
        Me.BankLabel.AutoSize = True
        Me.BankLabel.Location = New System.Drawing.Point(473, 37)
        Me.BankLabel.Name = "Label328"
        Me.BankLabel.Size = New System.Drawing.Size(35, 12)
        Me.BankLabel.TabIndex = 4
        Me.BankLabel.Text = "은행"
        '
        'AccountCombo2
        '
        Me.AccountCombo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountCombo2.FormattingEnabled = True
        Me.AccountCombo2.Items.AddRange(New Object() {"선택바랍니다.", "회원사", "회원사가 봐야할 부분", "도윤부장님", "서진부장님", "이하준대리님(Ftp)", "그룹", "최우진", "정수아", "한지호 과장님", "세무직(홈)", "블루힐(홈)", "강태호부장님"})
        Me.AccountCombo2.Location = New System.Drawing.Point(278, 34)
        Me.AccountCombo2.Name = "txt_fund_Combo_trader_name"
        Me.AccountCombo2.Size = New System.Drawing.Size(181, 20)
        Me.AccountCombo2.TabIndex = 395
        '
        'ConditionLabel
        '
        Me.ConditionLabel.AutoSize = True
        Me.ConditionLabel.Location = New System.Drawing.Point(243, 37)
        Me.ConditionLabel.Name = "Label297"
        Me.ConditionLabel.Size = New System.Drawing.Size(35, 12)
        Me.ConditionLabel.TabIndex = 4
        Me.ConditionLabel.Text = "상태"
        '
        'TypeCombo
        '
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Items.AddRange(New Object() {"선택바랍니다.", "회원사", "회원사가 봐야할 부분", "도윤부장님", "서진부장님", "이하준대리님(Ftp)", "그룹", "최우진", "정수아", "한지호 과장님", "세무직(홈)", "블루힐(홈)", "강태호부장님"})
        Me.TypeCombo.Location = New System.Drawing.Point(46, 34)
        Me.TypeCombo.Name = "txt_fund_Combo_Member"
        Me.TypeCombo.Size = New System.Drawing.Size(181, 20)
        Me.TypeCombo.TabIndex = 395
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSize = True
        Me.PeriodLabel.Location = New System.Drawing.Point(11, 37)
        Me.PeriodLabel.Name = "Label337"
        Me.PeriodLabel.Size = New System.Drawing.Size(35, 12)
        Me.PeriodLabel.TabIndex = 4
        Me.PeriodLabel.Text = "주민"
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClearButton.Location = New System.Drawing.Point(797, 2)
        Me.ClearButton.Name = "Button20"
        Me.ClearButton.Size = New System.Drawing.Size(123, 24)
        Me.ClearButton.TabIndex = 3
        Me.ClearButton.Text = "이용약관 변경"
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'MemoSearchBox
        '
        Me.MemoSearchBox.Location = New System.Drawing.Point(407, 5)
        Me.MemoSearchBox.Name = "txt_fund_branch"
        Me.MemoSearchBox.Size = New System.Drawing.Size(220, 21)
        Me.MemoSearchBox.TabIndex = 2
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.Location = New System.Drawing.Point(322, 9)
        Me.StatusLabel2.Name = "Label1"
        Me.StatusLabel2.Size = New System.Drawing.Size(81, 12)
        Me.StatusLabel2.TabIndex = 1
        Me.StatusLabel2.Text = "라벨 미인쇄건"
        '
        'TotalLabel2
        '
        Me.TotalLabel2.AutoSize = True
        Me.TotalLabel2.Location = New System.Drawing.Point(7, 9)
        Me.TotalLabel2.Name = "Label104"
        Me.TotalLabel2.Size = New System.Drawing.Size(303, 12)
        Me.TotalLabel2.TabIndex = 0
        Me.TotalLabel2.Text = "미완료건 / 여기에서는 완료건을 지울수 있습니다"
        '
        'DriverSelectGrid
        '
        Me.DriverSelectGrid.AllowUserToAddRows = False
        Me.DriverSelectGrid.AllowUserToResizeRows = False
        Me.DriverSelectGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverSelectGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverSelectGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DriverSelectGrid.ColumnHeadersHeight = 28
        Me.DriverSelectGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DriverSelectGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.AmountColumn})
        Me.DriverSelectGrid.Location = New System.Drawing.Point(632, 66)
        Me.DriverSelectGrid.Name = "DataGridView24"
        Me.DriverSelectGrid.RowHeadersVisible = False
        Me.DriverSelectGrid.RowTemplate.Height = 23
        Me.DriverSelectGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DriverSelectGrid.Size = New System.Drawing.Size(291, 544)
        Me.DriverSelectGrid.TabIndex = 2
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = "분류"
        Me.SelectColumn.Name = "Column5"
        Me.SelectColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SelectColumn.Width = 50
        '
        'AmountColumn
        '
        Me.AmountColumn.HeaderText = "이용약관내용"
        Me.AmountColumn.Name = "Column6"
        Me.AmountColumn.Width = 240
        '
        'ClearStoreSelectionButton
        '
        Me.ClearStoreSelectionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClearStoreSelectionButton.Location = New System.Drawing.Point(321, 68)
        Me.ClearStoreSelectionButton.Name = "Button43"
        Me.ClearStoreSelectionButton.Size = New System.Drawing.Size(50, 26)
        Me.ClearStoreSelectionButton.TabIndex = 2
        Me.ClearStoreSelectionButton.Text = "추출"
        Me.ClearStoreSelectionButton.UseVisualStyleBackColor = False
        '
        'ClearAgencySelectionButton
        '
        Me.ClearAgencySelectionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClearAgencySelectionButton.Location = New System.Drawing.Point(4, 68)
        Me.ClearAgencySelectionButton.Name = StringTable.StringTable.GetResourceString(969164)
        Me.ClearAgencySelectionButton.Size = New System.Drawing.Size(50, 26)
        Me.ClearAgencySelectionButton.TabIndex = 2
        Me.ClearAgencySelectionButton.Text = StringTable.StringTable.GetResourceString(969186)
        Me.ClearAgencySelectionButton.UseVisualStyleBackColor = False
        '
        'StoreSelectGrid
        '
        Me.StoreSelectGrid.AllowUserToAddRows = False
        Me.StoreSelectGrid.AllowUserToResizeRows = False
        Me.StoreSelectGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreSelectGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.StoreSelectGrid.ColumnHeadersHeight = 28
        Me.StoreSelectGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.StoreSelectGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ApproveColumn, Me.BalanceColumn})
        Me.StoreSelectGrid.Location = New System.Drawing.Point(320, 66)
        Me.StoreSelectGrid.Name = "DataGridView20"
        Me.StoreSelectGrid.RowHeadersVisible = False
        Me.StoreSelectGrid.RowTemplate.Height = 23
        Me.StoreSelectGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.StoreSelectGrid.Size = New System.Drawing.Size(306, 544)
        Me.StoreSelectGrid.TabIndex = 2
        '
        'ApproveColumn
        '
        Me.ApproveColumn.HeaderText = "분류"
        Me.ApproveColumn.Name = "Column12"
        Me.ApproveColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ApproveColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ApproveColumn.Width = 50
        '
        'BalanceColumn
        '
        Me.BalanceColumn.HeaderText = "이용약관내용"
        Me.BalanceColumn.Name = "Column13"
        Me.BalanceColumn.Width = 240
        '
        'AgencySelectGrid
        '
        Me.AgencySelectGrid.AllowUserToAddRows = False
        Me.AgencySelectGrid.AllowUserToResizeRows = False
        Me.AgencySelectGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AgencySelectGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.AgencySelectGrid.ColumnHeadersHeight = 28
        Me.AgencySelectGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AgencySelectGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PrintColumn, Me.MemoColumn})
        Me.AgencySelectGrid.Location = New System.Drawing.Point(3, 66)
        Me.AgencySelectGrid.Name = "DataGridView19"
        Me.AgencySelectGrid.RowHeadersVisible = False
        Me.AgencySelectGrid.RowTemplate.Height = 23
        Me.AgencySelectGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.AgencySelectGrid.Size = New System.Drawing.Size(311, 544)
        Me.AgencySelectGrid.TabIndex = 2
        '
        'PrintColumn
        '
        Me.PrintColumn.HeaderText = "분류"
        Me.PrintColumn.Name = "Column7"
        Me.PrintColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PrintColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PrintColumn.Width = 50
        '
        'MemoColumn
        '
        Me.MemoColumn.HeaderText = "이용약관내용"
        Me.MemoColumn.Name = "Column8"
        Me.MemoColumn.Width = 240
        '
        'GetDetailTabPage
        '
        Me.GetDetailTabPage.Controls.Add(Me.GetWithdrawalGrid)
        Me.GetDetailTabPage.Controls.Add(Me.GetDepositGrid)
        Me.GetDetailTabPage.ImageIndex = 7
        Me.GetDetailTabPage.Location = New System.Drawing.Point(4, 39)
        Me.GetDetailTabPage.Name = "TabPage35"
        Me.GetDetailTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.GetDetailTabPage.Size = New System.Drawing.Size(927, 613)
        Me.GetDetailTabPage.TabIndex = 1
        Me.GetDetailTabPage.Text = "배송리스트관리"
        Me.GetDetailTabPage.UseVisualStyleBackColor = True
        '
        'GetWithdrawalGrid
        '
        Me.GetWithdrawalGrid.AllowUserToAddRows = False
        Me.GetWithdrawalGrid.AllowUserToResizeRows = False
        Me.GetWithdrawalGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetWithdrawalGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetWithdrawalGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GetWithdrawalGrid.ColumnHeadersHeight = 28
        Me.GetWithdrawalGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetWithdrawalGrid.Location = New System.Drawing.Point(28, 56)
        Me.GetWithdrawalGrid.Name = "DataGridView25"
        Me.GetWithdrawalGrid.RowHeadersVisible = False
        Me.GetWithdrawalGrid.RowTemplate.Height = 23
        Me.GetWithdrawalGrid.Size = New System.Drawing.Size(533, 264)
        Me.GetWithdrawalGrid.TabIndex = 1
        Me.GetWithdrawalGrid.Visible = False
        '
        'GetDepositGrid
        '
        Me.GetDepositGrid.AllowUserToAddRows = False
        Me.GetDepositGrid.AllowUserToResizeRows = False
        Me.GetDepositGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetDepositGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetDepositGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GetDepositGrid.ColumnHeadersHeight = 28
        Me.GetDepositGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GetDepositGrid.Location = New System.Drawing.Point(6, 4)
        Me.GetDepositGrid.Name = "DataGridView103"
        Me.GetDepositGrid.ReadOnly = True
        Me.GetDepositGrid.RowHeadersVisible = False
        Me.GetDepositGrid.RowTemplate.Height = 23
        Me.GetDepositGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetDepositGrid.Size = New System.Drawing.Size(915, 604)
        Me.GetDepositGrid.TabIndex = 1
        '
        'GetSearchButton
        '
        Me.GetSearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetSearchButton.Location = New System.Drawing.Point(259, 620)
        Me.GetSearchButton.Name = "Button16"
        Me.GetSearchButton.Size = New System.Drawing.Size(98, 39)
        Me.GetSearchButton.TabIndex = 132
        Me.GetSearchButton.Text = "계좌정보   확인완료"
        Me.GetSearchButton.UseVisualStyleBackColor = False
        '
        'FooterPanel
        '
        Me.FooterPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FooterPanel.Controls.Add(Me.DateLabel)
        Me.FooterPanel.Controls.Add(Me.TotalLabel)
        Me.FooterPanel.Controls.Add(Me.HeaderLabel)
        Me.FooterPanel.Controls.Add(Me.GetHeaderLabel)
        Me.FooterPanel.Controls.Add(Me.GetDateLabel)
        Me.FooterPanel.Controls.Add(Me.TitleLabel)
        Me.FooterPanel.Location = New System.Drawing.Point(0, 617)
        Me.FooterPanel.Name = "Panel35"
        Me.FooterPanel.Size = New System.Drawing.Size(253, 46)
        Me.FooterPanel.TabIndex = 1
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Location = New System.Drawing.Point(170, 21)
        Me.DateLabel.Name = StringTable.StringTable.GetResourceString(969512)
        Me.DateLabel.Size = New System.Drawing.Size(80, 23)
        Me.DateLabel.TabIndex = 1
        Me.DateLabel.Text = StringTable.StringTable.GetResourceString(969534)
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalLabel.Location = New System.Drawing.Point(90, 21)
        Me.TotalLabel.Name = StringTable.StringTable.GetResourceString(969540)
        Me.TotalLabel.Size = New System.Drawing.Size(72, 23)
        Me.TotalLabel.TabIndex = 1
        Me.TotalLabel.Text = StringTable.StringTable.GetResourceString(969562)
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(170, 0)
        Me.HeaderLabel.Name = StringTable.StringTable.GetResourceString(969568)
        Me.HeaderLabel.Size = New System.Drawing.Size(80, 22)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = StringTable.StringTable.GetResourceString(969584)
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetHeaderLabel
        '
        Me.GetHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetHeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetHeaderLabel.Location = New System.Drawing.Point(90, 0)
        Me.GetHeaderLabel.Name = StringTable.StringTable.GetResourceString(969592)
        Me.GetHeaderLabel.Size = New System.Drawing.Size(72, 22)
        Me.GetHeaderLabel.TabIndex = 0
        Me.GetHeaderLabel.Text = StringTable.StringTable.GetResourceString(969608)
        Me.GetHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDateLabel
        '
        Me.GetDateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GetDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDateLabel.Location = New System.Drawing.Point(4, 21)
        Me.GetDateLabel.Name = StringTable.StringTable.GetResourceString(969616)
        Me.GetDateLabel.Size = New System.Drawing.Size(74, 23)
        Me.GetDateLabel.TabIndex = 1
        Me.GetDateLabel.Text = StringTable.StringTable.GetResourceString(969638)
        Me.GetDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(4, 0)
        Me.TitleLabel.Name = StringTable.StringTable.GetResourceString(969644)
        Me.TitleLabel.Size = New System.Drawing.Size(74, 22)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = StringTable.StringTable.GetResourceString(969660)
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDepositTabPage
        '
        Me.GetDepositTabPage.Controls.Add(Me.GetHistoryGrid)
        Me.GetDepositTabPage.Location = New System.Drawing.Point(4, 39)
        Me.GetDepositTabPage.Name = StringTable.StringTable.GetResourceString(969668)
        Me.GetDepositTabPage.Size = New System.Drawing.Size(1318, 666)
        Me.GetDepositTabPage.TabIndex = 5
        Me.GetDepositTabPage.Text = StringTable.StringTable.GetResourceString(969696)
        Me.GetDepositTabPage.UseVisualStyleBackColor = True
        '
        'GetHistoryGrid
        '
        Me.GetHistoryGrid.AllowUserToAddRows = False
        Me.GetHistoryGrid.AllowUserToResizeRows = False
        Me.GetHistoryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetHistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(969730), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.GetHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetHistoryGrid.Location = New System.Drawing.Point(4, 4)
        Me.GetHistoryGrid.Name = StringTable.StringTable.GetResourceString(969738)
        Me.GetHistoryGrid.RowHeadersVisible = False
        Me.GetHistoryGrid.RowTemplate.Height = 23
        Me.GetHistoryGrid.Size = New System.Drawing.Size(1311, 655)
        Me.GetHistoryGrid.TabIndex = 0
        '
        'GetRefreshTimer
        '
        Me.GetRefreshTimer.Interval = 1000
        '
        'frm_통합가상계좌_입출내역보기2018
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1340, 768)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SummaryPanel)
        Me.Name = "frm_통합가상계좌_입출내역보기2018"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "입출내역"
        Me.SummaryPanel.ResumeLayout(False)
        Me.SummaryPanel.PerformLayout()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        Me.GetFilterPanel.ResumeLayout(False)
        Me.GetFilterPanel.PerformLayout()
        CType(Me.GetExportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetResultPanel.ResumeLayout(False)
        CType(Me.GetBalanceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedgerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetAccountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepositGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetHistoryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryTab.ResumeLayout(False)
        CType(Me.TransactionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WithdrawalTab.ResumeLayout(False)
        CType(Me.ExcelPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InterestGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DailyStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AuxTab.ResumeLayout(False)
        Me.GetDetailTabControl.ResumeLayout(False)
        Me.GetInquiryTabPage.ResumeLayout(False)
        CType(Me.InquiryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetExtraTabPage.ResumeLayout(False)
        Me.GetExtraTabPage.PerformLayout()
        CType(Me.GetAccountGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetMainTabControl.ResumeLayout(False)
        Me.GetSummaryTabPage.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        CType(Me.DriverSelectGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreSelectGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencySelectGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetDetailTabPage.ResumeLayout(False)
        CType(Me.GetWithdrawalGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDepositGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        Me.GetDepositTabPage.ResumeLayout(False)
        CType(Me.GetHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
