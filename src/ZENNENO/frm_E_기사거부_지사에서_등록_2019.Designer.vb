Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_E_기사거부_지사에서_등록_2019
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.DriverListGrid = New System.Windows.Forms.DataGridView()
        Me.DriverNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.btn나가기 = New System.Windows.Forms.Button()
        Me.ShopStatusGrid = New System.Windows.Forms.DataGridView()
        Me.DriverAgencyCombo = New System.Windows.Forms.ComboBox()
        Me.ShopAgencyCombo = New System.Windows.Forms.ComboBox()
        Me.BranchAgencyGrid = New System.Windows.Forms.DataGridView()
        Me.DriverAgencyHeader = New System.Windows.Forms.Label()
        Me.ShopAgencyHeader = New System.Windows.Forms.Label()
        Me.RejectedDriverInfoLabel = New System.Windows.Forms.Label()
        Me.RejectedShopGrid = New System.Windows.Forms.DataGridView()
        Me.RejectMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRejectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddRejectMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRejectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToggleRejectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShopListGrid = New System.Windows.Forms.DataGridView()
        Me.ShopNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectAllDriversButton = New System.Windows.Forms.Button()
        Me.SelectAllShopsButton = New System.Windows.Forms.Button()
        Me.RejectSelectedButton = New System.Windows.Forms.Button()
        Me.DriverSourceGrid = New System.Windows.Forms.DataGridView()
        Me.ShopSourceGrid = New System.Windows.Forms.DataGridView()
        Me.ShowAllDriversButton = New System.Windows.Forms.Button()
        Me.ShowAllShopsButton = New System.Windows.Forms.Button()
        Me.ShopSearchBox = New TextBoxHint()
        Me.DriverSearchBox = New TextBoxHint()
        Me.ShowAgencySettingsButton = New System.Windows.Forms.Button()
        CType(Me.DriverListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShopStatusGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchAgencyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RejectedShopGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RejectMenu.SuspendLayout()
        Me.AddRejectMenu.SuspendLayout()
        CType(Me.ShopListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShopSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.White
        Me.HeaderLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(8, 7)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(561, 26)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "해당기사에 설정하는 방법 : 기사는 좌측리스트에서 상점은 상단에서 선택한 후  [해당기사 거부처리하기] 클릭"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.BackColor = System.Drawing.Color.White
        Me.SubtitleLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(8, 33)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(561, 26)
        Me.SubtitleLabel.TabIndex = 0
        Me.SubtitleLabel.Text = "해당기사거부 상점 삭제 : 해당기사거부리스트에서 해당기사행을 더불클릭 하시면[거부내용개별 삭제] 메뉴가 나타납니다."
        Me.SubtitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NoticeLabel
        '
        Me.NoticeLabel.BackColor = System.Drawing.Color.White
        Me.NoticeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoticeLabel.Location = New System.Drawing.Point(6, 5)
        Me.NoticeLabel.Name = "Label3"
        Me.NoticeLabel.Size = New System.Drawing.Size(1096, 58)
        Me.NoticeLabel.TabIndex = 1
        '
        'DriverListGrid
        '
        Me.DriverListGrid.AllowUserToAddRows = False
        Me.DriverListGrid.AllowUserToOrderColumns = True
        Me.DriverListGrid.AllowUserToResizeRows = False
        Me.DriverListGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverListGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DriverListGrid.ColumnHeadersHeight = 28
        Me.DriverListGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DriverListGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DriverNameColumn, Me.DriverCountColumn})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverListGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.DriverListGrid.Location = New System.Drawing.Point(5, 157)
        Me.DriverListGrid.Name = "dbg_기사명단"
        Me.DriverListGrid.ReadOnly = True
        Me.DriverListGrid.RowHeadersVisible = False
        Me.DriverListGrid.RowTemplate.Height = 23
        Me.DriverListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverListGrid.Size = New System.Drawing.Size(263, 490)
        Me.DriverListGrid.TabIndex = 2
        '
        'DriverNameColumn
        '
        Me.DriverNameColumn.HeaderText = "기사_성명"
        Me.DriverNameColumn.Name = "기사_성명"
        Me.DriverNameColumn.ReadOnly = True
        Me.DriverNameColumn.Width = 180
        '
        'DriverCountColumn
        '
        Me.DriverCountColumn.HeaderText = "설정수"
        Me.DriverCountColumn.Name = "기사_설정수"
        Me.DriverCountColumn.ReadOnly = True
        Me.DriverCountColumn.Width = 65
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ApplyButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ApplyButton.Location = New System.Drawing.Point(202, 652)
        Me.ApplyButton.Name = "btn설정하기"
        Me.ApplyButton.Size = New System.Drawing.Size(240, 29)
        Me.ApplyButton.TabIndex = 4
        Me.ApplyButton.Text = "해당기사거부 처리 상점변경"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'btn나가기
        '
        Me.btn나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn나가기.BackColor = System.Drawing.Color.White
        Me.btn나가기.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn나가기.Location = New System.Drawing.Point(957, 652)
        Me.btn나가기.Name = "btn나가기"
        Me.btn나가기.Size = New System.Drawing.Size(145, 29)
        Me.btn나가기.TabIndex = 4
        Me.btn나가기.Text = "설정 끝내고 나가기"
        Me.btn나가기.UseVisualStyleBackColor = False
        '
        'ShopStatusGrid
        '
        Me.ShopStatusGrid.AllowUserToAddRows = False
        Me.ShopStatusGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ShopStatusGrid.Location = New System.Drawing.Point(10, 604)
        Me.ShopStatusGrid.Name = "dbg상점상태"
        Me.ShopStatusGrid.RowTemplate.Height = 23
        Me.ShopStatusGrid.Size = New System.Drawing.Size(176, 21)
        Me.ShopStatusGrid.TabIndex = 5
        Me.ShopStatusGrid.Visible = False
        '
        'DriverAgencyCombo
        '
        Me.DriverAgencyCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverAgencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriverAgencyCombo.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverAgencyCombo.FormattingEnabled = True
        Me.DriverAgencyCombo.Location = New System.Drawing.Point(5, 101)
        Me.DriverAgencyCombo.Name = "CMB_기사소속대리점"
        Me.DriverAgencyCombo.Size = New System.Drawing.Size(193, 24)
        Me.DriverAgencyCombo.TabIndex = 6
        '
        'ShopAgencyCombo
        '
        Me.ShopAgencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShopAgencyCombo.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopAgencyCombo.FormattingEnabled = True
        Me.ShopAgencyCombo.Location = New System.Drawing.Point(273, 101)
        Me.ShopAgencyCombo.Name = "CMB_상점소속대리점"
        Me.ShopAgencyCombo.Size = New System.Drawing.Size(254, 24)
        Me.ShopAgencyCombo.TabIndex = 7
        '
        'BranchAgencyGrid
        '
        Me.BranchAgencyGrid.AllowUserToAddRows = False
        Me.BranchAgencyGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BranchAgencyGrid.Location = New System.Drawing.Point(10, 577)
        Me.BranchAgencyGrid.Name = "GBD_지사소속대리점"
        Me.BranchAgencyGrid.RowTemplate.Height = 23
        Me.BranchAgencyGrid.Size = New System.Drawing.Size(176, 21)
        Me.BranchAgencyGrid.TabIndex = 8
        Me.BranchAgencyGrid.Visible = False
        '
        'DriverAgencyHeader
        '
        Me.DriverAgencyHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverAgencyHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverAgencyHeader.Location = New System.Drawing.Point(5, 72)
        Me.DriverAgencyHeader.Name = "Label4"
        Me.DriverAgencyHeader.Size = New System.Drawing.Size(193, 27)
        Me.DriverAgencyHeader.TabIndex = 9
        Me.DriverAgencyHeader.Text = "기사소속대리점을 선택하세요"
        Me.DriverAgencyHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShopAgencyHeader
        '
        Me.ShopAgencyHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopAgencyHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopAgencyHeader.Location = New System.Drawing.Point(273, 72)
        Me.ShopAgencyHeader.Name = "Label5"
        Me.ShopAgencyHeader.Size = New System.Drawing.Size(254, 27)
        Me.ShopAgencyHeader.TabIndex = 9
        Me.ShopAgencyHeader.Text = "상점소속대리점을 선택하세요"
        Me.ShopAgencyHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RejectedDriverInfoLabel
        '
        Me.RejectedDriverInfoLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RejectedDriverInfoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RejectedDriverInfoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RejectedDriverInfoLabel.Location = New System.Drawing.Point(529, 72)
        Me.RejectedDriverInfoLabel.Name = "Lab_해당기사거부상점"
        Me.RejectedDriverInfoLabel.Size = New System.Drawing.Size(573, 62)
        Me.RejectedDriverInfoLabel.TabIndex = 9
        Me.RejectedDriverInfoLabel.Text = "우측 상단에서 상점을 선택 후 [기사명단]에서 기사를 선택후 [해당기사거부 처리상점변경]버튼을 클릭하세요"
        Me.RejectedDriverInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RejectedShopGrid
        '
        Me.RejectedShopGrid.AllowUserToAddRows = False
        Me.RejectedShopGrid.AllowUserToResizeRows = False
        Me.RejectedShopGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RejectedShopGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RejectedShopGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.RejectedShopGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RejectedShopGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.RejectedShopGrid.Location = New System.Drawing.Point(529, 131)
        Me.RejectedShopGrid.Name = "DBG_해당기사_거부상점"
        Me.RejectedShopGrid.RowHeadersVisible = False
        Me.RejectedShopGrid.RowTemplate.Height = 23
        Me.RejectedShopGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RejectedShopGrid.Size = New System.Drawing.Size(573, 516)
        Me.RejectedShopGrid.TabIndex = 10
        '
        'RejectMenu
        '
        Me.RejectMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRejectMenuItem})
        Me.RejectMenu.Name = "C_메뉴_거부내용_개별삭제"
        Me.RejectMenu.Size = New System.Drawing.Size(235, 26)
        '
        'DeleteRejectMenuItem
        '
        Me.DeleteRejectMenuItem.Name = "tsM_거부내용_개별삭제"
        Me.DeleteRejectMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.DeleteRejectMenuItem.Text = "해당기사거부 개별 상점삭제"
        '
        'AddRejectMenu
        '
        Me.AddRejectMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRejectMenuItem, Me.ToggleRejectMenuItem})
        Me.AddRejectMenu.Name = "C_메뉴_거부추가"
        Me.AddRejectMenu.Size = New System.Drawing.Size(239, 48)
        '
        'AddRejectMenuItem
        '
        Me.AddRejectMenuItem.Name = "tsM_거부추가"
        Me.AddRejectMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.AddRejectMenuItem.Text = "해당기사 거부상점으로 추가"
        '
        'ToggleRejectMenuItem
        '
        Me.ToggleRejectMenuItem.Name = "해당기사거부추가삭제하기"
        Me.ToggleRejectMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ToggleRejectMenuItem.Text = "선택 상점 거부상점에서 제거"
        '
        'ShopListGrid
        '
        Me.ShopListGrid.AllowUserToAddRows = False
        Me.ShopListGrid.AllowUserToResizeRows = False
        Me.ShopListGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopListGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShopListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ShopListGrid.ColumnHeadersHeight = 28
        Me.ShopListGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ShopListGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ShopNameColumn})
        Me.ShopListGrid.Location = New System.Drawing.Point(273, 157)
        Me.ShopListGrid.Name = "DBG_상점명단"
        Me.ShopListGrid.ReadOnly = True
        Me.ShopListGrid.RowHeadersVisible = False
        Me.ShopListGrid.RowTemplate.Height = 23
        Me.ShopListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ShopListGrid.Size = New System.Drawing.Size(253, 490)
        Me.ShopListGrid.TabIndex = 11
        '
        'ShopNameColumn
        '
        Me.ShopNameColumn.HeaderText = "상점_상점명"
        Me.ShopNameColumn.Name = "상점_상점명"
        Me.ShopNameColumn.ReadOnly = True
        Me.ShopNameColumn.Width = 230
        '
        'SelectAllDriversButton
        '
        Me.SelectAllDriversButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllDriversButton.Location = New System.Drawing.Point(6, 158)
        Me.SelectAllDriversButton.Name = "Btn_기사전체선택"
        Me.SelectAllDriversButton.Size = New System.Drawing.Size(56, 26)
        Me.SelectAllDriversButton.TabIndex = 12
        Me.SelectAllDriversButton.Text = "전체선택"
        Me.SelectAllDriversButton.UseVisualStyleBackColor = False
        '
        'SelectAllShopsButton
        '
        Me.SelectAllShopsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllShopsButton.Location = New System.Drawing.Point(275, 158)
        Me.SelectAllShopsButton.Name = "Btn_상점전체선택"
        Me.SelectAllShopsButton.Size = New System.Drawing.Size(54, 26)
        Me.SelectAllShopsButton.TabIndex = 12
        Me.SelectAllShopsButton.Text = "전체선택"
        Me.SelectAllShopsButton.UseVisualStyleBackColor = False
        '
        'RejectSelectedButton
        '
        Me.RejectSelectedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RejectSelectedButton.Location = New System.Drawing.Point(530, 132)
        Me.RejectSelectedButton.Name = "Btn_해당기사거부_선택"
        Me.RejectSelectedButton.Size = New System.Drawing.Size(75, 26)
        Me.RejectSelectedButton.TabIndex = 12
        Me.RejectSelectedButton.Text = "선택상점"
        Me.RejectSelectedButton.UseVisualStyleBackColor = False
        '
        'DriverSourceGrid
        '
        Me.DriverSourceGrid.AllowUserToAddRows = False
        Me.DriverSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DriverSourceGrid.Location = New System.Drawing.Point(12, 539)
        Me.DriverSourceGrid.Name = "DBG_기사명단_원본"
        Me.DriverSourceGrid.RowTemplate.Height = 23
        Me.DriverSourceGrid.Size = New System.Drawing.Size(176, 21)
        Me.DriverSourceGrid.TabIndex = 8
        Me.DriverSourceGrid.Visible = False
        '
        'ShopSourceGrid
        '
        Me.ShopSourceGrid.AllowUserToAddRows = False
        Me.ShopSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ShopSourceGrid.Location = New System.Drawing.Point(300, 604)
        Me.ShopSourceGrid.Name = "DBG_상점명단_원본"
        Me.ShopSourceGrid.RowTemplate.Height = 23
        Me.ShopSourceGrid.Size = New System.Drawing.Size(189, 21)
        Me.ShopSourceGrid.TabIndex = 8
        Me.ShopSourceGrid.Visible = False
        '
        'ShowAllDriversButton
        '
        Me.ShowAllDriversButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShowAllDriversButton.Location = New System.Drawing.Point(224, 127)
        Me.ShowAllDriversButton.Name = "btn_기사전체보기"
        Me.ShowAllDriversButton.Size = New System.Drawing.Size(44, 28)
        Me.ShowAllDriversButton.TabIndex = 14
        Me.ShowAllDriversButton.Text = "전체"
        Me.ShowAllDriversButton.UseVisualStyleBackColor = False
        '
        'ShowAllShopsButton
        '
        Me.ShowAllShopsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShowAllShopsButton.Location = New System.Drawing.Point(473, 127)
        Me.ShowAllShopsButton.Name = "btn_상점전체보기"
        Me.ShowAllShopsButton.Size = New System.Drawing.Size(54, 28)
        Me.ShowAllShopsButton.TabIndex = 15
        Me.ShowAllShopsButton.Text = "전체"
        Me.ShowAllShopsButton.UseVisualStyleBackColor = False
        '
        'ShopSearchBox
        '
        Me.ShopSearchBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopSearchBox.HintDetails.HintText = "상점명 입력후 엔터키!"
        Me.ShopSearchBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ShopSearchBox.Location = New System.Drawing.Point(273, 129)
        Me.ShopSearchBox.Name = "TXT_상점검색"
        Me.ShopSearchBox.Size = New System.Drawing.Size(212, 25)
        Me.ShopSearchBox.TabIndex = 13
        '
        'DriverSearchBox
        '
        Me.DriverSearchBox.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverSearchBox.HintDetails.HintText = "기사성명 입력후 엔터키!"
        Me.DriverSearchBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DriverSearchBox.Location = New System.Drawing.Point(5, 129)
        Me.DriverSearchBox.Name = "txt_기사검색"
        Me.DriverSearchBox.Size = New System.Drawing.Size(218, 25)
        Me.DriverSearchBox.TabIndex = 13
        '
        'ShowAgencySettingsButton
        '
        Me.ShowAgencySettingsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShowAgencySettingsButton.Location = New System.Drawing.Point(533, 88)
        Me.ShowAgencySettingsButton.Name = "Brn_해당대리점_전체설정보기"
        Me.ShowAgencySettingsButton.Size = New System.Drawing.Size(137, 30)
        Me.ShowAgencySettingsButton.TabIndex = 16
        Me.ShowAgencySettingsButton.Text = "거부기사_전체보기"
        Me.ShowAgencySettingsButton.UseVisualStyleBackColor = False
        '
        'frm_E_기사거부_지사에서_등록_2019
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1110, 684)
        Me.Controls.Add(Me.RejectSelectedButton)
        Me.Controls.Add(Me.ShowAllShopsButton)
        Me.Controls.Add(Me.ShowAgencySettingsButton)
        Me.Controls.Add(Me.ShopSearchBox)
        Me.Controls.Add(Me.ShowAllDriversButton)
        Me.Controls.Add(Me.ShopSourceGrid)
        Me.Controls.Add(Me.SelectAllDriversButton)
        Me.Controls.Add(Me.DriverSearchBox)
        Me.Controls.Add(Me.SelectAllShopsButton)
        Me.Controls.Add(Me.ShopListGrid)
        Me.Controls.Add(Me.RejectedShopGrid)
        Me.Controls.Add(Me.RejectedDriverInfoLabel)
        Me.Controls.Add(Me.ShopAgencyHeader)
        Me.Controls.Add(Me.DriverAgencyHeader)
        Me.Controls.Add(Me.BranchAgencyGrid)
        Me.Controls.Add(Me.ShopAgencyCombo)
        Me.Controls.Add(Me.DriverAgencyCombo)
        Me.Controls.Add(Me.ShopStatusGrid)
        Me.Controls.Add(Me.DriverSourceGrid)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.DriverListGrid)
        Me.Controls.Add(Me.btn나가기)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Name = "frm_E_기사거부_지사에서_등록_2019"
        Me.Text = "해당 기사별 거부상점 설정[지사760]"
        CType(Me.DriverListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShopStatusGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchAgencyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RejectedShopGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RejectMenu.ResumeLayout(False)
        Me.AddRejectMenu.ResumeLayout(False)
        CType(Me.ShopListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShopSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents DriverListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents ShopStatusGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverAgencyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ShopAgencyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BranchAgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverAgencyHeader As System.Windows.Forms.Label
    Friend WithEvents ShopAgencyHeader As System.Windows.Forms.Label
    Friend WithEvents RejectedDriverInfoLabel As System.Windows.Forms.Label
    Friend WithEvents RejectedShopGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RejectMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRejectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRejectMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddRejectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShopListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToggleRejectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDriversButton As System.Windows.Forms.Button
    Friend WithEvents SelectAllShopsButton As System.Windows.Forms.Button
    Friend WithEvents RejectSelectedButton As System.Windows.Forms.Button
    Friend WithEvents DriverSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ShopSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverSearchBox As TextBoxHint
    Friend WithEvents ShopSearchBox As TextBoxHint
    Friend WithEvents ShowAllDriversButton As System.Windows.Forms.Button
    Friend WithEvents ShowAllShopsButton As System.Windows.Forms.Button
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShowAgencySettingsButton As System.Windows.Forms.Button
End Class
End Namespace
