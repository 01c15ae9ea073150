Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_통계_1_상점접수내역보기
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StoreSearchAllButton = New System.Windows.Forms.Button()
        Me.StoreNameLabel = New System.Windows.Forms.Label()
        Me.StoreReceiptPanel = New System.Windows.Forms.Panel()
        Me.DriverPanel = New System.Windows.Forms.Panel()
        Me.DriverSearchPanel = New System.Windows.Forms.Panel()
        Me.DriverSearchLabel = New System.Windows.Forms.Label()
        Me.DriverSearchBox = New TextBoxHint()
        Me.DriverSearchAllButton = New System.Windows.Forms.Button()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.DriverCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverPhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverDisplayOrderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverRecColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverAgencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreOrderSourceGrid = New System.Windows.Forms.DataGridView()
        Me.StoreOrderGrid = New System.Windows.Forms.DataGridView()
        Me.StoreNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverNameOrderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptMethodColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DongNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DestinationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExtraInputColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveryFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverAgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreSearchPanel = New System.Windows.Forms.Panel()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.StoreSearchBox = New TextBoxHint()
        Me.OneMinuteTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DataWorker = New System.ComponentModel.BackgroundWorker()
        Me.OrderContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CallNoAssignMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcceptWithDriverMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreAssignMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelAssignMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoreReceiptPanel.SuspendLayout()
        Me.DriverPanel.SuspendLayout()
        Me.DriverSearchPanel.SuspendLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreOrderSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreOrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StoreSearchPanel.SuspendLayout()
        Me.OrderContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'StoreSearchAllButton
        '
        Me.StoreSearchAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreSearchAllButton.Location = New System.Drawing.Point(228, 4)
        Me.StoreSearchAllButton.Name = "btn_상점검색_전체"
        Me.StoreSearchAllButton.Size = New System.Drawing.Size(66, 20)
        Me.StoreSearchAllButton.TabIndex = 158
        Me.StoreSearchAllButton.Text = "전체보기"
        Me.StoreSearchAllButton.UseVisualStyleBackColor = False
        '
        'StoreNameLabel
        '
        Me.StoreNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.StoreNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreNameLabel.Location = New System.Drawing.Point(5, 5)
        Me.StoreNameLabel.Name = "StoreNameLabel"
        Me.StoreNameLabel.Size = New System.Drawing.Size(68, 20)
        Me.StoreNameLabel.TabIndex = 159
        Me.StoreNameLabel.Text = "상점명"
        Me.StoreNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreReceiptPanel
        '
        Me.StoreReceiptPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreReceiptPanel.BackColor = System.Drawing.Color.White
        Me.StoreReceiptPanel.Controls.Add(Me.DriverPanel)
        Me.StoreReceiptPanel.Controls.Add(Me.StoreOrderSourceGrid)
        Me.StoreReceiptPanel.Controls.Add(Me.StoreOrderGrid)
        Me.StoreReceiptPanel.Controls.Add(Me.StoreSearchPanel)
        Me.StoreReceiptPanel.Location = New System.Drawing.Point(2, 0)
        Me.StoreReceiptPanel.Name = "P_상점접수보기"
        Me.StoreReceiptPanel.Size = New System.Drawing.Size(1002, 723)
        Me.StoreReceiptPanel.TabIndex = 160
        '
        'DriverPanel
        '
        Me.DriverPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverPanel.Controls.Add(Me.DriverSearchPanel)
        Me.DriverPanel.Controls.Add(Me.DriverGrid)
        Me.DriverPanel.Location = New System.Drawing.Point(751, 38)
        Me.DriverPanel.Name = "P_기사보기"
        Me.DriverPanel.Size = New System.Drawing.Size(251, 682)
        Me.DriverPanel.TabIndex = 168
        '
        'DriverSearchPanel
        '
        Me.DriverSearchPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverSearchPanel.Controls.Add(Me.DriverSearchLabel)
        Me.DriverSearchPanel.Controls.Add(Me.DriverSearchBox)
        Me.DriverSearchPanel.Controls.Add(Me.DriverSearchAllButton)
        Me.DriverSearchPanel.Location = New System.Drawing.Point(3, 1)
        Me.DriverSearchPanel.Name = "DriverSearchPanel"
        Me.DriverSearchPanel.Size = New System.Drawing.Size(247, 38)
        Me.DriverSearchPanel.TabIndex = 162
        '
        'DriverSearchLabel
        '
        Me.DriverSearchLabel.AutoSize = True
        Me.DriverSearchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverSearchLabel.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverSearchLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverSearchLabel.Location = New System.Drawing.Point(3, 15)
        Me.DriverSearchLabel.Name = "DriverSearchLabel"
        Me.DriverSearchLabel.Size = New System.Drawing.Size(57, 12)
        Me.DriverSearchLabel.TabIndex = 165
        Me.DriverSearchLabel.Text = "기사검색:"
        '
        'DriverSearchBox
        '
        Me.DriverSearchBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DriverSearchBox.HintDetails.HintText = "단어입력 >> 연속검색 : '단어1 단어2'"
        Me.DriverSearchBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DriverSearchBox.Location = New System.Drawing.Point(63, 10)
        Me.DriverSearchBox.Name = "txt_배정기사_검색"
        Me.DriverSearchBox.Size = New System.Drawing.Size(102, 21)
        Me.DriverSearchBox.TabIndex = 163
        '
        'DriverSearchAllButton
        '
        Me.DriverSearchAllButton.Location = New System.Drawing.Point(167, 11)
        Me.DriverSearchAllButton.Name = "btn_기사검색_전체"
        Me.DriverSearchAllButton.Size = New System.Drawing.Size(66, 20)
        Me.DriverSearchAllButton.TabIndex = 164
        Me.DriverSearchAllButton.Text = "전체보기"
        Me.DriverSearchAllButton.UseVisualStyleBackColor = True
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DriverGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DriverGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DriverGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DriverCountColumn, Me.DriverNameColumn, Me.DriverPhoneColumn, Me.DriverDisplayOrderColumn, Me.DriverRecColumn, Me.DriverAgencyColumn})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle21
        Me.DriverGrid.Location = New System.Drawing.Point(3, 39)
        Me.DriverGrid.MultiSelect = False
        Me.DriverGrid.Name = "dbg기사명"
        Me.DriverGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(248, 643)
        Me.DriverGrid.TabIndex = 161
        '
        'DriverCountColumn
        '
        Me.DriverCountColumn.HeaderText = "건수"
        Me.DriverCountColumn.Name = "건수"
        Me.DriverCountColumn.ReadOnly = True
        Me.DriverCountColumn.Width = 60
        '
        'DriverNameColumn
        '
        Me.DriverNameColumn.HeaderText = "기사"
        Me.DriverNameColumn.Name = "기사"
        Me.DriverNameColumn.ReadOnly = True
        Me.DriverNameColumn.Width = 140
        '
        'DriverPhoneColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DriverPhoneColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.DriverPhoneColumn.HeaderText = "전화"
        Me.DriverPhoneColumn.Name = "전화"
        Me.DriverPhoneColumn.ReadOnly = True
        '
        'DriverDisplayOrderColumn
        '
        Me.DriverDisplayOrderColumn.HeaderText = "기사표시순서"
        Me.DriverDisplayOrderColumn.Name = "기사표시순서"
        Me.DriverDisplayOrderColumn.ReadOnly = True
        Me.DriverDisplayOrderColumn.Visible = False
        '
        'DriverRecColumn
        '
        Me.DriverRecColumn.HeaderText = "기사REC"
        Me.DriverRecColumn.Name = "기사REC"
        Me.DriverRecColumn.ReadOnly = True
        Me.DriverRecColumn.Visible = False
        '
        'DriverAgencyColumn
        '
        Me.DriverAgencyColumn.HeaderText = "기사소속대리점"
        Me.DriverAgencyColumn.Name = "기사소속대리점"
        Me.DriverAgencyColumn.ReadOnly = True
        Me.DriverAgencyColumn.Visible = False
        '
        'StoreOrderSourceGrid
        '
        Me.StoreOrderSourceGrid.AllowUserToAddRows = False
        Me.StoreOrderSourceGrid.AllowUserToResizeRows = False
        Me.StoreOrderSourceGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreOrderSourceGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreOrderSourceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.StoreOrderSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreOrderSourceGrid.DefaultCellStyle = DataGridViewCellStyle30
        Me.StoreOrderSourceGrid.Location = New System.Drawing.Point(8, 539)
        Me.StoreOrderSourceGrid.Name = "DBG_상점주문_원본"
        Me.StoreOrderSourceGrid.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreOrderSourceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.StoreOrderSourceGrid.RowHeadersVisible = False
        Me.StoreOrderSourceGrid.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.StoreOrderSourceGrid.RowTemplate.Height = 23
        Me.StoreOrderSourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreOrderSourceGrid.Size = New System.Drawing.Size(737, 176)
        Me.StoreOrderSourceGrid.TabIndex = 167
        Me.StoreOrderSourceGrid.Visible = False
        '
        'StoreOrderGrid
        '
        Me.StoreOrderGrid.AllowUserToAddRows = False
        Me.StoreOrderGrid.AllowUserToResizeRows = False
        Me.StoreOrderGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreOrderGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreOrderGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.StoreOrderGrid.ColumnHeadersHeight = 28
        Me.StoreOrderGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.StoreOrderGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StoreNameColumn, Me.AgencyNameColumn, Me.OrderTimeColumn, Me.DriverNameOrderColumn, Me.ReceiptMethodColumn, Me.DongNameColumn, Me.DestinationColumn, Me.ExtraInputColumn, Me.OrderAmountColumn, Me.DeliveryFeeColumn, Me.OrderDetailColumn, Me.OrderNumberColumn, Me.DriverAgencyNameColumn})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreOrderGrid.DefaultCellStyle = DataGridViewCellStyle24
        Me.StoreOrderGrid.Location = New System.Drawing.Point(5, 38)
        Me.StoreOrderGrid.Name = "DBG_상점주문"
        Me.StoreOrderGrid.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreOrderGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.StoreOrderGrid.RowHeadersVisible = False
        Me.StoreOrderGrid.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.StoreOrderGrid.RowTemplate.Height = 23
        Me.StoreOrderGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreOrderGrid.Size = New System.Drawing.Size(997, 682)
        Me.StoreOrderGrid.TabIndex = 166
        '
        'StoreNameColumn
        '
        Me.StoreNameColumn.HeaderText = "상점명"
        Me.StoreNameColumn.Name = "S_상점명"
        Me.StoreNameColumn.ReadOnly = True
        Me.StoreNameColumn.Width = 250
        '
        'AgencyNameColumn
        '
        Me.AgencyNameColumn.HeaderText = "대리점명"
        Me.AgencyNameColumn.Name = "S_대리점명"
        Me.AgencyNameColumn.ReadOnly = True
        Me.AgencyNameColumn.Visible = False
        '
        'OrderTimeColumn
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.OrderTimeColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.OrderTimeColumn.HeaderText = "주문일시"
        Me.OrderTimeColumn.Name = "S_주문일시"
        Me.OrderTimeColumn.ReadOnly = True
        Me.OrderTimeColumn.Width = 70
        '
        'DriverNameOrderColumn
        '
        Me.DriverNameOrderColumn.HeaderText = "기사명"
        Me.DriverNameOrderColumn.Name = "S_기사명"
        Me.DriverNameOrderColumn.ReadOnly = True
        Me.DriverNameOrderColumn.Visible = False
        Me.DriverNameOrderColumn.Width = 70
        '
        'ReceiptMethodColumn
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ReceiptMethodColumn.DefaultCellStyle = DataGridViewCellStyle17
        Me.ReceiptMethodColumn.HeaderText = "접수방법"
        Me.ReceiptMethodColumn.Name = "S_접수방법"
        Me.ReceiptMethodColumn.ReadOnly = True
        Me.ReceiptMethodColumn.Width = 70
        '
        'DongNameColumn
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DongNameColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.DongNameColumn.HeaderText = "지점"
        Me.DongNameColumn.Name = "S_동이름"
        Me.DongNameColumn.ReadOnly = True
        Me.DongNameColumn.Width = 80
        '
        'DestinationColumn
        '
        Me.DestinationColumn.HeaderText = "도착지"
        Me.DestinationColumn.Name = "S_목적지"
        Me.DestinationColumn.ReadOnly = True
        Me.DestinationColumn.Width = 200
        '
        'ExtraInputColumn
        '
        Me.ExtraInputColumn.HeaderText = "추가입력"
        Me.ExtraInputColumn.Name = "S_추가입력"
        Me.ExtraInputColumn.ReadOnly = True
        Me.ExtraInputColumn.Width = 200
        '
        'OrderAmountColumn
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Format = "N0"
        DataGridViewCellStyle19.NullValue = "0"
        Me.OrderAmountColumn.DefaultCellStyle = DataGridViewCellStyle19
        Me.OrderAmountColumn.HeaderText = "주문금액"
        Me.OrderAmountColumn.Name = "S_주문금액"
        Me.OrderAmountColumn.ReadOnly = True
        Me.OrderAmountColumn.Width = 70
        '
        'DeliveryFeeColumn
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.Format = "N0"
        DataGridViewCellStyle25.NullValue = "0"
        Me.DeliveryFeeColumn.DefaultCellStyle = DataGridViewCellStyle25
        Me.DeliveryFeeColumn.HeaderText = "배달요금"
        Me.DeliveryFeeColumn.Name = "S_배달요금"
        Me.DeliveryFeeColumn.ReadOnly = True
        Me.DeliveryFeeColumn.Width = 70
        '
        'OrderDetailColumn
        '
        Me.OrderDetailColumn.HeaderText = "주문내역"
        Me.OrderDetailColumn.Name = "S_주문내역"
        Me.OrderDetailColumn.ReadOnly = True
        Me.OrderDetailColumn.Width = 200
        '
        'OrderNumberColumn
        '
        Me.OrderNumberColumn.HeaderText = "주문번호"
        Me.OrderNumberColumn.Name = "S_주문번호"
        Me.OrderNumberColumn.ReadOnly = True
        Me.OrderNumberColumn.Visible = False
        '
        'DriverAgencyNameColumn
        '
        Me.DriverAgencyNameColumn.HeaderText = "기사대리점명"
        Me.DriverAgencyNameColumn.Name = "S_기사대리점명"
        Me.DriverAgencyNameColumn.ReadOnly = True
        Me.DriverAgencyNameColumn.Visible = False
        '
        'StoreSearchPanel
        '
        Me.StoreSearchPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreSearchPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.StoreSearchPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreSearchPanel.Controls.Add(Me.CountLabel)
        Me.StoreSearchPanel.Controls.Add(Me.ReloadButton)
        Me.StoreSearchPanel.Controls.Add(Me.StoreNameLabel)
        Me.StoreSearchPanel.Controls.Add(Me.StoreSearchAllButton)
        Me.StoreSearchPanel.Controls.Add(Me.StoreSearchBox)
        Me.StoreSearchPanel.Location = New System.Drawing.Point(2, 4)
        Me.StoreSearchPanel.Name = "StoreSearchPanel"
        Me.StoreSearchPanel.Size = New System.Drawing.Size(996, 31)
        Me.StoreSearchPanel.TabIndex = 160
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(383, 10)
        Me.CountLabel.Name = "LAB_접수건수"
        Me.CountLabel.Size = New System.Drawing.Size(150, 18)
        Me.CountLabel.TabIndex = 161
        Me.CountLabel.Text = "[2500호 출장수량(240]"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ReloadButton.Location = New System.Drawing.Point(832, 0)
        Me.ReloadButton.Name = "btn_다시보기"
        Me.ReloadButton.Size = New System.Drawing.Size(159, 28)
        Me.ReloadButton.TabIndex = 160
        Me.ReloadButton.Text = " 다시 보기"
        Me.ReloadButton.UseVisualStyleBackColor = False
        '
        'StoreSearchBox
        '
        Me.StoreSearchBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreSearchBox.HintDetails.HintText = ""
        Me.StoreSearchBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.StoreSearchBox.Location = New System.Drawing.Point(75, 4)
        Me.StoreSearchBox.Name = "txt_상점_검색"
        Me.StoreSearchBox.Size = New System.Drawing.Size(152, 21)
        Me.StoreSearchBox.TabIndex = 157
        '
        'OneMinuteTimer
        '
        Me.OneMinuteTimer.Enabled = True
        Me.OneMinuteTimer.Interval = 60000
        '
        'OrderContextMenu
        '
        Me.OrderContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CallNoAssignMenuItem, Me.AcceptWithDriverMenuItem, Me.PreAssignMenuItem, Me.CancelAssignMenuItem})
        Me.OrderContextMenu.Name = "CT_주문전표_메뉴"
        Me.OrderContextMenu.Size = New System.Drawing.Size(319, 92)
        '
        'CallNoAssignMenuItem
        '
        Me.CallNoAssignMenuItem.Name = "선택주문전표콜접수하기_기사배정없음"
        Me.CallNoAssignMenuItem.Size = New System.Drawing.Size(318, 22)
        Me.CallNoAssignMenuItem.Text = "선택 주문전표 콜 접수하기[기사배정 없음]"
        '
        'AcceptWithDriverMenuItem
        '
        Me.AcceptWithDriverMenuItem.Name = "선택주문전표접수하기_기사배정"
        Me.AcceptWithDriverMenuItem.Size = New System.Drawing.Size(318, 22)
        Me.AcceptWithDriverMenuItem.Text = "선택주문전표 접수하기[기사배정]"
        '
        'PreAssignMenuItem
        '
        Me.PreAssignMenuItem.Name = "선택주문전표기사미리배정하기"
        Me.PreAssignMenuItem.Size = New System.Drawing.Size(318, 22)
        Me.PreAssignMenuItem.Text = "선택주문전표 기사배정취소[미리배정]"
        '
        'CancelAssignMenuItem
        '
        Me.CancelAssignMenuItem.Name = "선택주문전표_배정기사취소"
        Me.CancelAssignMenuItem.Size = New System.Drawing.Size(318, 22)
        Me.CancelAssignMenuItem.Text = "선택 주문전표 배정기사 취소하기"
        '
        'Frm_0_통계_1_상점접수내역보기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 727)
        Me.Controls.Add(Me.StoreReceiptPanel)
        Me.Name = "Frm_0_통계_1_상점접수내역보기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "접수내역_보기"
        Me.StoreReceiptPanel.ResumeLayout(False)
        Me.DriverPanel.ResumeLayout(False)
        Me.DriverSearchPanel.ResumeLayout(False)
        Me.DriverSearchPanel.PerformLayout()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreOrderSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreOrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StoreSearchPanel.ResumeLayout(False)
        Me.StoreSearchPanel.PerformLayout()
        Me.OrderContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StoreSearchAllButton As System.Windows.Forms.Button
    Friend WithEvents StoreSearchBox As TextBoxHint
    Friend WithEvents StoreNameLabel As System.Windows.Forms.Label
    Friend WithEvents StoreReceiptPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents DriverSearchLabel As System.Windows.Forms.Label
    Friend WithEvents DriverSearchAllButton As System.Windows.Forms.Button
    Friend WithEvents DriverSearchBox As TextBoxHint
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverPhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverDisplayOrderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverRecColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverAgencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreOrderSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreOrderGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents DriverPanel As System.Windows.Forms.Panel
    Friend WithEvents DriverSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents OneMinuteTimer As System.Windows.Forms.Timer
    Friend WithEvents DataWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents OrderContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CallNoAssignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcceptWithDriverMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreAssignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelAssignMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverNameOrderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiptMethodColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DongNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DestinationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraInputColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeliveryFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderDetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverAgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountLabel As System.Windows.Forms.Label
End Class
End Namespace
