Namespace ZENNENO
Partial Class Frm_06_이동정산_입출내역
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ExcelSaveButton = New System.Windows.Forms.Button
        Me.StartMaskBox = New System.Windows.Forms.MaskedTextBox
        Me.EndMaskBox = New System.Windows.Forms.MaskedTextBox
        Me.SearchButton = New System.Windows.Forms.Button
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.ResultPanel = New System.Windows.Forms.Panel
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.DealerSearchPanel = New System.Windows.Forms.Panel
        Me.SummaryLabel = New System.Windows.Forms.Label
        Me.FirstLabel = New System.Windows.Forms.Label
        Me.FilterGrid = New System.Windows.Forms.DataGridView
        Me.DealerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DriverNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShopNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WithdrawalTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WithdrawalDirectionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EndDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WithdrawalAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CumulativeAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SettingVersionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FooterPanel = New System.Windows.Forms.Panel
        Me.DetailGrid = New System.Windows.Forms.DataGridView
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.LedgerGrid = New System.Windows.Forms.DataGridView
        Me.RowCountLabel = New System.Windows.Forms.Label
        Me.HintLabel = New System.Windows.Forms.Label
        Me.RefreshGrid = New System.Windows.Forms.DataGridView
        Me.HistoryGrid = New System.Windows.Forms.DataGridView
        Me.SummaryGrid = New System.Windows.Forms.DataGridView
        Me.DeliveryDriverBox = New System.Windows.Forms.TextBox
        Me.UnsettledGrid = New System.Windows.Forms.DataGridView
        Me.RecipientBox = New System.Windows.Forms.TextBox
        Me.SelectionGrid = New System.Windows.Forms.DataGridView
        Me.ProductCodeBox = New System.Windows.Forms.TextBox
        Me.BalanceLabel = New System.Windows.Forms.Label
        Me.CountLabel = New System.Windows.Forms.Label
        Me.ClearFiltersButton = New System.Windows.Forms.Button
        Me.CodeBox = New System.Windows.Forms.TextBox
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.PrintButton = New System.Windows.Forms.Button
        Me.ExportButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.BranchDealerPanel = New System.Windows.Forms.Panel
        Me.ShopBranchButton = New System.Windows.Forms.Button
        Me.ShopDefaultDealerComboBox = New System.Windows.Forms.ComboBox
        Me.ReceivableContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.DepositMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResultPanel.SuspendLayout()
        Me.DealerSearchPanel.SuspendLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedgerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnsettledGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BranchDealerPanel.SuspendLayout()
        Me.ReceivableContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExcelSaveButton
        '
        Me.ExcelSaveButton.Location = New System.Drawing.Point(8, 5)
        Me.ExcelSaveButton.Name = "Btn_엑셀저장"
        Me.ExcelSaveButton.Size = New System.Drawing.Size(71, 25)
        Me.ExcelSaveButton.TabIndex = 150
        Me.ExcelSaveButton.Text = "엑셀저장"
        Me.ExcelSaveButton.UseVisualStyleBackColor = True
        '
        'StartMaskBox
        '
        Me.StartMaskBox.Location = New System.Drawing.Point(86, 7)
        Me.StartMaskBox.Mask = "0000-00-00"
        Me.StartMaskBox.Name = "msk_시작일자"
        Me.StartMaskBox.Size = New System.Drawing.Size(70, 21)
        Me.StartMaskBox.TabIndex = 147
        '
        'EndMaskBox
        '
        Me.EndMaskBox.Location = New System.Drawing.Point(194, 7)
        Me.EndMaskBox.Mask = "0000-00-00"
        Me.EndMaskBox.Name = "msk_종료일자"
        Me.EndMaskBox.Size = New System.Drawing.Size(73, 21)
        Me.EndMaskBox.TabIndex = 149
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(302, 5)
        Me.SearchButton.Name = "Btn_조회"
        Me.SearchButton.Size = New System.Drawing.Size(105, 25)
        Me.SearchButton.TabIndex = 148
        Me.SearchButton.Text = "재고 검색"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.BackColor = System.Drawing.Color.White
        Me.TotalLabel.Location = New System.Drawing.Point(161, 10)
        Me.TotalLabel.Name = "Label1"
        Me.TotalLabel.Size = New System.Drawing.Size(29, 12)
        Me.TotalLabel.TabIndex = 151
        Me.TotalLabel.Text = "~"
        '
        'ResultPanel
        '
        Me.ResultPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultPanel.Controls.Add(Me.SecondLabel)
        Me.ResultPanel.Controls.Add(Me.DealerSearchPanel)
        Me.ResultPanel.Controls.Add(Me.FilterGrid)
        Me.ResultPanel.Controls.Add(Me.FooterPanel)
        Me.ResultPanel.Controls.Add(Me.SummaryGrid)
        Me.ResultPanel.Controls.Add(Me.DeliveryDriverBox)
        Me.ResultPanel.Controls.Add(Me.UnsettledGrid)
        Me.ResultPanel.Controls.Add(Me.RecipientBox)
        Me.ResultPanel.Controls.Add(Me.SelectionGrid)
        Me.ResultPanel.Controls.Add(Me.ProductCodeBox)
        Me.ResultPanel.Controls.Add(Me.BalanceLabel)
        Me.ResultPanel.Controls.Add(Me.CountLabel)
        Me.ResultPanel.Controls.Add(Me.ClearFiltersButton)
        Me.ResultPanel.Controls.Add(Me.CodeBox)
        Me.ResultPanel.Controls.Add(Me.NoteLabel)
        Me.ResultPanel.Controls.Add(Me.TitleLabel)
        Me.ResultPanel.Controls.Add(Me.ErrorLabel)
        Me.ResultPanel.Location = New System.Drawing.Point(8, 36)
        Me.ResultPanel.Name = "MT"
        Me.ResultPanel.Size = New System.Drawing.Size(1514, 1094)
        Me.ResultPanel.TabIndex = 300
        '
        'SecondLabel
        '
        Me.SecondLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.SecondLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondLabel.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SecondLabel.ForeColor = System.Drawing.Color.Blue
        Me.SecondLabel.Location = New System.Drawing.Point(793, 808)
        Me.SecondLabel.Name = "lbl_TITLE"
        Me.SecondLabel.Size = New System.Drawing.Size(716, 37)
        Me.SecondLabel.TabIndex = 327
        Me.SecondLabel.Text = "상기 건과 같이 이동하였음을 증명"
        Me.SecondLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DealerSearchPanel
        '
        Me.DealerSearchPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerSearchPanel.Controls.Add(Me.SummaryLabel)
        Me.DealerSearchPanel.Controls.Add(Me.FirstLabel)
        Me.DealerSearchPanel.Location = New System.Drawing.Point(150, 190)
        Me.DealerSearchPanel.Name = "mPanel"
        Me.DealerSearchPanel.Size = New System.Drawing.Size(326, 133)
        Me.DealerSearchPanel.TabIndex = 326
        Me.DealerSearchPanel.Visible = False
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSize = True
        Me.SummaryLabel.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SummaryLabel.Location = New System.Drawing.Point(33, 79)
        Me.SummaryLabel.Name = "lbl_1"
        Me.SummaryLabel.Size = New System.Drawing.Size(394, 15)
        Me.SummaryLabel.TabIndex = 0
        Me.SummaryLabel.Text = "입고 대상 유류품이 단순히 파손,누출된 경우"
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(33, 33)
        Me.FirstLabel.Name = "lbl_2"
        Me.FirstLabel.Size = New System.Drawing.Size(261, 15)
        Me.FirstLabel.TabIndex = 0
        Me.FirstLabel.Text = "상기 건과 같이 임대자로부터 입고함"
        '
        'FilterGrid
        '
        Me.FilterGrid.AllowUserToAddRows = False
        Me.FilterGrid.AllowUserToResizeRows = False
        Me.FilterGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FilterGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FilterGrid.ColumnHeadersHeight = 28
        Me.FilterGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FilterGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DealerNameColumn, Me.DriverNameColumn, Me.ShopNameColumn, Me.WithdrawalTypeColumn, Me.WithdrawalDirectionColumn, Me.StartDateColumn, Me.EndDateColumn, Me.WithdrawalAmountColumn, Me.CumulativeAmountColumn, Me.SettingVersionColumn, Me.RecNoColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FilterGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.FilterGrid.Location = New System.Drawing.Point(837, 122)
        Me.FilterGrid.Name = "dgv_탱크"
        Me.FilterGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FilterGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.FilterGrid.RowHeadersVisible = False
        Me.FilterGrid.RowTemplate.Height = 23
        Me.FilterGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FilterGrid.Size = New System.Drawing.Size(362, 201)
        Me.FilterGrid.TabIndex = 325
        Me.FilterGrid.Visible = False
        '
        'DealerNameColumn
        '
        Me.DealerNameColumn.HeaderText = "NO"
        Me.DealerNameColumn.Name = "col_NO"
        Me.DealerNameColumn.ReadOnly = True
        Me.DealerNameColumn.Visible = False
        '
        'DriverNameColumn
        '
        Me.DriverNameColumn.HeaderText = "임대처"
        Me.DriverNameColumn.Name = "col_저장소"
        Me.DriverNameColumn.ReadOnly = True
        '
        'ShopNameColumn
        '
        Me.ShopNameColumn.HeaderText = "임대처번호"
        Me.ShopNameColumn.Name = "col_저장소내역번호"
        Me.ShopNameColumn.ReadOnly = True
        '
        'WithdrawalTypeColumn
        '
        Me.WithdrawalTypeColumn.HeaderText = "입고일자"
        Me.WithdrawalTypeColumn.Name = "col_입고일자"
        Me.WithdrawalTypeColumn.ReadOnly = True
        '
        'WithdrawalDirectionColumn
        '
        Me.WithdrawalDirectionColumn.HeaderText = "제품명"
        Me.WithdrawalDirectionColumn.Name = "col_제품명"
        Me.WithdrawalDirectionColumn.ReadOnly = True
        '
        'StartDateColumn
        '
        Me.StartDateColumn.HeaderText = "적요"
        Me.StartDateColumn.Name = "col_적요"
        Me.StartDateColumn.ReadOnly = True
        '
        'EndDateColumn
        '
        Me.EndDateColumn.HeaderText = "구입처"
        Me.EndDateColumn.Name = "col_구입처"
        Me.EndDateColumn.ReadOnly = True
        '
        'WithdrawalAmountColumn
        '
        Me.WithdrawalAmountColumn.HeaderText = "사번"
        Me.WithdrawalAmountColumn.Name = "col_사번"
        Me.WithdrawalAmountColumn.ReadOnly = True
        '
        'CumulativeAmountColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.CumulativeAmountColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.CumulativeAmountColumn.HeaderText = "담당자"
        Me.CumulativeAmountColumn.Name = "col_담당자"
        Me.CumulativeAmountColumn.ReadOnly = True
        '
        'SettingVersionColumn
        '
        Me.SettingVersionColumn.HeaderText = "차량번호"
        Me.SettingVersionColumn.Name = "col_차량"
        Me.SettingVersionColumn.ReadOnly = True
        Me.SettingVersionColumn.Visible = False
        '
        'RecNoColumn
        '
        Me.RecNoColumn.HeaderText = "출고량"
        Me.RecNoColumn.Name = "col_출고"
        Me.RecNoColumn.ReadOnly = True
        Me.RecNoColumn.Visible = False
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.DetailGrid)
        Me.FooterPanel.Controls.Add(Me.StatusLabel)
        Me.FooterPanel.Controls.Add(Me.LedgerGrid)
        Me.FooterPanel.Controls.Add(Me.RowCountLabel)
        Me.FooterPanel.Controls.Add(Me.HintLabel)
        Me.FooterPanel.Controls.Add(Me.RefreshGrid)
        Me.FooterPanel.Controls.Add(Me.HistoryGrid)
        Me.FooterPanel.Location = New System.Drawing.Point(837, 329)
        Me.FooterPanel.Name = "pan_TOPMT"
        Me.FooterPanel.Size = New System.Drawing.Size(507, 361)
        Me.FooterPanel.TabIndex = 296
        Me.FooterPanel.Visible = False
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.AllowUserToResizeRows = False
        Me.DetailGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DetailGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.DetailGrid.Location = New System.Drawing.Point(162, 163)
        Me.DetailGrid.Name = "dgv_MT4"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DetailGrid.RowHeadersVisible = False
        Me.DetailGrid.RowTemplate.Height = 23
        Me.DetailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DetailGrid.Size = New System.Drawing.Size(135, 109)
        Me.DetailGrid.TabIndex = 325
        Me.DetailGrid.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.Location = New System.Drawing.Point(362, 54)
        Me.StatusLabel.Name = "dgv_IOList_LPG"
        Me.StatusLabel.Size = New System.Drawing.Size(175, 24)
        Me.StatusLabel.TabIndex = 104
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel.Visible = False
        '
        'LedgerGrid
        '
        Me.LedgerGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LedgerGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.LedgerGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LedgerGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LedgerGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LedgerGrid.DefaultCellStyle = DataGridViewCellStyle10
        Me.LedgerGrid.Location = New System.Drawing.Point(18, 3)
        Me.LedgerGrid.Name = "LedgerGrid"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LedgerGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.LedgerGrid.RowHeadersVisible = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LedgerGrid.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.LedgerGrid.RowTemplate.Height = 23
        Me.LedgerGrid.Size = New System.Drawing.Size(232, 54)
        Me.LedgerGrid.TabIndex = 94
        Me.LedgerGrid.Visible = False
        '
        'RowCountLabel
        '
        Me.RowCountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RowCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCountLabel.Location = New System.Drawing.Point(351, 103)
        Me.RowCountLabel.Name = "Label43"
        Me.RowCountLabel.Size = New System.Drawing.Size(99, 24)
        Me.RowCountLabel.TabIndex = 98
        Me.RowCountLabel.Text = "Diesel"
        Me.RowCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RowCountLabel.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HintLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HintLabel.Location = New System.Drawing.Point(330, 163)
        Me.HintLabel.Name = "Label12"
        Me.HintLabel.Size = New System.Drawing.Size(191, 24)
        Me.HintLabel.TabIndex = 105
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintLabel.Visible = False
        '
        'RefreshGrid
        '
        Me.RefreshGrid.AllowUserToAddRows = False
        Me.RefreshGrid.AllowUserToResizeRows = False
        Me.RefreshGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RefreshGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RefreshGrid.DefaultCellStyle = DataGridViewCellStyle14
        Me.RefreshGrid.Location = New System.Drawing.Point(315, 216)
        Me.RefreshGrid.Name = "Dgv_IOList_Diesel"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RefreshGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.RefreshGrid.RowHeadersVisible = False
        Me.RefreshGrid.RowTemplate.Height = 23
        Me.RefreshGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RefreshGrid.Size = New System.Drawing.Size(135, 109)
        Me.RefreshGrid.TabIndex = 313
        Me.RefreshGrid.Visible = False
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid.DefaultCellStyle = DataGridViewCellStyle17
        Me.HistoryGrid.Location = New System.Drawing.Point(18, 158)
        Me.HistoryGrid.Name = "dgv_MT2"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(135, 109)
        Me.HistoryGrid.TabIndex = 317
        Me.HistoryGrid.Visible = False
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        Me.SummaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.SummaryGrid.ColumnHeadersHeight = 28
        Me.SummaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryGrid.DefaultCellStyle = DataGridViewCellStyle20
        Me.SummaryGrid.Location = New System.Drawing.Point(793, 91)
        Me.SummaryGrid.Name = "dgv_IOList_Domp"
        Me.SummaryGrid.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowTemplate.Height = 23
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SummaryGrid.Size = New System.Drawing.Size(716, 706)
        Me.SummaryGrid.TabIndex = 324
        '
        'DeliveryDriverBox
        '
        Me.DeliveryDriverBox.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeliveryDriverBox.Location = New System.Drawing.Point(620, 37)
        Me.DeliveryDriverBox.Name = "MT_2_Sum"
        Me.DeliveryDriverBox.Size = New System.Drawing.Size(141, 22)
        Me.DeliveryDriverBox.TabIndex = 321
        '
        'UnsettledGrid
        '
        Me.UnsettledGrid.AllowUserToAddRows = False
        Me.UnsettledGrid.AllowUserToResizeRows = False
        Me.UnsettledGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnsettledGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnsettledGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UnsettledGrid.DefaultCellStyle = DataGridViewCellStyle23
        Me.UnsettledGrid.Location = New System.Drawing.Point(793, 844)
        Me.UnsettledGrid.Name = "dgv_탱크4"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnsettledGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.UnsettledGrid.RowHeadersVisible = False
        Me.UnsettledGrid.RowTemplate.Height = 23
        Me.UnsettledGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.UnsettledGrid.Size = New System.Drawing.Size(716, 241)
        Me.UnsettledGrid.TabIndex = 313
        '
        'RecipientBox
        '
        Me.RecipientBox.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RecipientBox.Location = New System.Drawing.Point(362, 38)
        Me.RecipientBox.Name = "MT_3_Sum"
        Me.RecipientBox.Size = New System.Drawing.Size(141, 22)
        Me.RecipientBox.TabIndex = 320
        '
        'SelectionGrid
        '
        Me.SelectionGrid.AllowUserToAddRows = False
        Me.SelectionGrid.AllowUserToResizeRows = False
        Me.SelectionGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SelectionGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.SelectionGrid.ColumnHeadersHeight = 28
        Me.SelectionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SelectionGrid.DefaultCellStyle = DataGridViewCellStyle26
        Me.SelectionGrid.Location = New System.Drawing.Point(7, 91)
        Me.SelectionGrid.Name = "DGV_IOLIST_Prod4"
        Me.SelectionGrid.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.SelectionGrid.RowHeadersVisible = False
        Me.SelectionGrid.RowTemplate.Height = 23
        Me.SelectionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SelectionGrid.Size = New System.Drawing.Size(780, 994)
        Me.SelectionGrid.TabIndex = 149
        '
        'ProductCodeBox
        '
        Me.ProductCodeBox.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ProductCodeBox.Location = New System.Drawing.Point(105, 36)
        Me.ProductCodeBox.Name = "DGV_IOLIST_LNG"
        Me.ProductCodeBox.Size = New System.Drawing.Size(141, 22)
        Me.ProductCodeBox.TabIndex = 319
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel.Location = New System.Drawing.Point(519, 37)
        Me.BalanceLabel.Name = "dgv_IOList_Prod3"
        Me.BalanceLabel.Size = New System.Drawing.Size(100, 24)
        Me.BalanceLabel.TabIndex = 308
        Me.BalanceLabel.Text = "Prod" & Global.Microsoft.VisualBasic.ChrW(9) & "우드칩"
        Me.BalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CountLabel.Location = New System.Drawing.Point(261, 37)
        Me.CountLabel.Name = "dgv_탱크3"
        Me.CountLabel.Size = New System.Drawing.Size(100, 24)
        Me.CountLabel.TabIndex = 308
        Me.CountLabel.Text = "MT 4" & Global.Microsoft.VisualBasic.ChrW(9) & "대야생변"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClearFiltersButton
        '
        Me.ClearFiltersButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClearFiltersButton.Location = New System.Drawing.Point(261, 64)
        Me.ClearFiltersButton.Name = "dgv_탱크2"
        Me.ClearFiltersButton.Size = New System.Drawing.Size(242, 23)
        Me.ClearFiltersButton.TabIndex = 307
        Me.ClearFiltersButton.Text = "재고량"
        Me.ClearFiltersButton.UseVisualStyleBackColor = False
        '
        'CodeBox
        '
        Me.CodeBox.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CodeBox.Location = New System.Drawing.Point(105, 63)
        Me.CodeBox.Name = "dgv_IOList_Prod2"
        Me.CodeBox.Size = New System.Drawing.Size(141, 22)
        Me.CodeBox.TabIndex = 302
        '
        'NoteLabel
        '
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Location = New System.Drawing.Point(4, 62)
        Me.NoteLabel.Name = "dgv_IOList_Prod1"
        Me.NoteLabel.Size = New System.Drawing.Size(100, 24)
        Me.NoteLabel.TabIndex = 300
        Me.NoteLabel.Text = "Diesel"
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(4, 36)
        Me.TitleLabel.Name = "dgv_탱크1"
        Me.TitleLabel.Size = New System.Drawing.Size(100, 24)
        Me.TitleLabel.TabIndex = 301
        Me.TitleLabel.Text = "MT 2"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ErrorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLabel.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ErrorLabel.Location = New System.Drawing.Point(4, 4)
        Me.ErrorLabel.Name = "DP_TopMT"
        Me.ErrorLabel.Size = New System.Drawing.Size(1507, 27)
        Me.ErrorLabel.TabIndex = 295
        Me.ErrorLabel.Text = "이동정산관리 (입/출 내역)"
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LoadWorker
        '
        Me.LoadWorker.WorkerReportsProgress = True
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 1000
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PrintButton.Location = New System.Drawing.Point(1365, 7)
        Me.PrintButton.Name = "btn_MT2_View"
        Me.PrintButton.Size = New System.Drawing.Size(157, 25)
        Me.PrintButton.TabIndex = 301
        Me.PrintButton.Text = "우드입 출 내역 보기"
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExportButton.Location = New System.Drawing.Point(1178, 7)
        Me.ExportButton.Name = "btn_MT3_View"
        Me.ExportButton.Size = New System.Drawing.Size(147, 25)
        Me.ExportButton.TabIndex = 302
        Me.ExportButton.Text = "MT3 입출내역 보기"
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(1032, 7)
        Me.CloseButton.Name = "btn_MT4_View"
        Me.CloseButton.Size = New System.Drawing.Size(124, 25)
        Me.CloseButton.TabIndex = 303
        Me.CloseButton.Text = "생변/LPG 보기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'BranchDealerPanel
        '
        Me.BranchDealerPanel.Controls.Add(Me.ShopBranchButton)
        Me.BranchDealerPanel.Controls.Add(Me.ShopDefaultDealerComboBox)
        Me.BranchDealerPanel.Location = New System.Drawing.Point(628, 1)
        Me.BranchDealerPanel.Name = "DP_TopMT"
        Me.BranchDealerPanel.Size = New System.Drawing.Size(338, 34)
        Me.BranchDealerPanel.TabIndex = 825
        Me.BranchDealerPanel.Visible = False
        '
        'ShopBranchButton
        '
        Me.ShopBranchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShopBranchButton.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopBranchButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ShopBranchButton.Location = New System.Drawing.Point(3, 4)
        Me.ShopBranchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ShopBranchButton.Name = "MT_02_Btn"
        Me.ShopBranchButton.Size = New System.Drawing.Size(97, 25)
        Me.ShopBranchButton.TabIndex = 384
        Me.ShopBranchButton.Text = "생변/LPG"
        Me.ShopBranchButton.UseVisualStyleBackColor = False
        '
        'ShopDefaultDealerComboBox
        '
        Me.ShopDefaultDealerComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopDefaultDealerComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShopDefaultDealerComboBox.Font = New System.Drawing.Font("돋움체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopDefaultDealerComboBox.FormattingEnabled = True
        Me.ShopDefaultDealerComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ShopDefaultDealerComboBox.Location = New System.Drawing.Point(101, 6)
        Me.ShopDefaultDealerComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ShopDefaultDealerComboBox.Name = "CB_종류"
        Me.ShopDefaultDealerComboBox.Size = New System.Drawing.Size(225, 21)
        Me.ShopDefaultDealerComboBox.TabIndex = 377
        '
        'ReceivableContextMenu
        '
        Me.ReceivableContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepositMenuItem})
        Me.ReceivableContextMenu.Name = "CMS_Tank"
        Me.ReceivableContextMenu.Size = New System.Drawing.Size(179, 48)
        '
        'DepositMenuItem
        '
        Me.DepositMenuItem.Name = "OpenToolStripMenuItem"
        Me.DepositMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DepositMenuItem.Text = "탱크ID 상세내역보기"
        '
        'Frm_06_이동정산_입출내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1529, 1133)
        Me.Controls.Add(Me.BranchDealerPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.ResultPanel)
        Me.Controls.Add(Me.ExcelSaveButton)
        Me.Controls.Add(Me.StartMaskBox)
        Me.Controls.Add(Me.EndMaskBox)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.TotalLabel)
        Me.Name = "Frm_06_이동정산_입출내역"
        Me.Text = "MT_04_MT At MT"
        Me.ResultPanel.ResumeLayout(False)
        Me.ResultPanel.PerformLayout()
        Me.DealerSearchPanel.ResumeLayout(False)
        Me.DealerSearchPanel.PerformLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedgerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnsettledGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BranchDealerPanel.ResumeLayout(False)
        Me.ReceivableContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExcelSaveButton As System.Windows.Forms.Button
    Friend WithEvents StartMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents ResultPanel As System.Windows.Forms.Panel
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents DealerSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents FilterGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DealerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithdrawalTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithdrawalDirectionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithdrawalAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CumulativeAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SettingVersionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents LedgerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RowCountLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DeliveryDriverBox As System.Windows.Forms.TextBox
    Friend WithEvents UnsettledGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RecipientBox As System.Windows.Forms.TextBox
    Friend WithEvents SelectionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ProductCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ClearFiltersButton As System.Windows.Forms.Button
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents LoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents BranchDealerPanel As System.Windows.Forms.Panel
    Friend WithEvents ShopBranchButton As System.Windows.Forms.Button
    Friend WithEvents ShopDefaultDealerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ReceivableContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DepositMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
