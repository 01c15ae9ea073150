Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_03_통계_상점기간별부가세합계내역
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
        Me.QueryCaptionButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.ViewHistoryButton = New System.Windows.Forms.Button()
        Me.PeriodLabel = New System.Windows.Forms.Label()
        Me.StoreTransactionPanel = New System.Windows.Forms.Panel()
        Me.AgencyFeeGrid = New System.Windows.Forms.DataGridView()
        Me.RemarkSelectPanel = New System.Windows.Forms.Panel()
        Me.RemarkConfirmButton = New System.Windows.Forms.Button()
        Me.RemarkSelectGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RemarkTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkSelectButton = New System.Windows.Forms.Button()
        Me.WaitingPanel = New System.Windows.Forms.Panel()
        Me.WaitingMessageLabel = New System.Windows.Forms.Label()
        Me.RemarkSourceGrid = New System.Windows.Forms.DataGridView()
        Me.SearchTimePanel = New System.Windows.Forms.Panel()
        Me.SearchTimeLabel = New System.Windows.Forms.Label()
        Me.StoreSearchGrid = New System.Windows.Forms.DataGridView()
        Me.ChargeHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.StoreSearchBox = New System.Windows.Forms.TextBox()
        Me.ResetSearchButton = New System.Windows.Forms.Button()
        Me.StoreSelectLabel = New System.Windows.Forms.Label()
        Me.KeyInputTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StoreDataWorker = New System.ComponentModel.BackgroundWorker()
        Me.StoreHistoryButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.AgencySelectPanel = New System.Windows.Forms.Panel()
        Me.StoreBranchButton = New System.Windows.Forms.Button()
        Me.DefaultAgencyCombo = New System.Windows.Forms.ComboBox()
        Me.StoreTransactionPanel.SuspendLayout()
        CType(Me.AgencyFeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RemarkSelectPanel.SuspendLayout()
        CType(Me.RemarkSelectGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WaitingPanel.SuspendLayout()
        CType(Me.RemarkSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchTimePanel.SuspendLayout()
        CType(Me.StoreSearchGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AgencySelectPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'QueryCaptionButton
        '
        Me.QueryCaptionButton.Location = New System.Drawing.Point(9, 10)
        Me.QueryCaptionButton.Name = "Button17"
        Me.QueryCaptionButton.Size = New System.Drawing.Size(71, 25)
        Me.QueryCaptionButton.TabIndex = 155
        Me.QueryCaptionButton.Text = "조회"
        Me.QueryCaptionButton.UseVisualStyleBackColor = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(87, 12)
        Me.StartDateBox.Mask = "9999-99-99"
        Me.StartDateBox.Name = "msk충전시작"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 152
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(195, 12)
        Me.EndDateBox.Mask = "9999-99-99"
        Me.EndDateBox.Name = "msk충전종료"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 154
        '
        'ViewHistoryButton
        '
        Me.ViewHistoryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ViewHistoryButton.Location = New System.Drawing.Point(278, 10)
        Me.ViewHistoryButton.Name = "btn충전내역보기"
        Me.ViewHistoryButton.Size = New System.Drawing.Size(105, 25)
        Me.ViewHistoryButton.TabIndex = 153
        Me.ViewHistoryButton.Text = "▶입출내역 보기"
        Me.ViewHistoryButton.UseVisualStyleBackColor = False
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSize = True
        Me.PeriodLabel.BackColor = System.Drawing.Color.White
        Me.PeriodLabel.Location = New System.Drawing.Point(162, 15)
        Me.PeriodLabel.Name = "Label5"
        Me.PeriodLabel.Size = New System.Drawing.Size(29, 12)
        Me.PeriodLabel.TabIndex = 156
        Me.PeriodLabel.Text = "부터"
        '
        'StoreTransactionPanel
        '
        Me.StoreTransactionPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreTransactionPanel.Controls.Add(Me.AgencyFeeGrid)
        Me.StoreTransactionPanel.Controls.Add(Me.RemarkSelectPanel)
        Me.StoreTransactionPanel.Controls.Add(Me.WaitingPanel)
        Me.StoreTransactionPanel.Controls.Add(Me.RemarkSourceGrid)
        Me.StoreTransactionPanel.Controls.Add(Me.SearchTimePanel)
        Me.StoreTransactionPanel.Controls.Add(Me.StoreSearchGrid)
        Me.StoreTransactionPanel.Controls.Add(Me.ChargeHistoryGrid)
        Me.StoreTransactionPanel.Controls.Add(Me.TitleLabel)
        Me.StoreTransactionPanel.Location = New System.Drawing.Point(4, 41)
        Me.StoreTransactionPanel.Name = "P_상점입출내역"
        Me.StoreTransactionPanel.Size = New System.Drawing.Size(1559, 945)
        Me.StoreTransactionPanel.TabIndex = 299
        '
        'AgencyFeeGrid
        '
        Me.AgencyFeeGrid.AllowUserToAddRows = False
        Me.AgencyFeeGrid.AllowUserToResizeRows = False
        Me.AgencyFeeGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AgencyFeeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AgencyFeeGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.AgencyFeeGrid.Location = New System.Drawing.Point(299, 724)
        Me.AgencyFeeGrid.MultiSelect = False
        Me.AgencyFeeGrid.Name = "DBG_상점대행료구하기"
        Me.AgencyFeeGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AgencyFeeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AgencyFeeGrid.RowHeadersVisible = False
        Me.AgencyFeeGrid.RowTemplate.Height = 23
        Me.AgencyFeeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AgencyFeeGrid.Size = New System.Drawing.Size(686, 163)
        Me.AgencyFeeGrid.TabIndex = 309
        Me.AgencyFeeGrid.Visible = False
        '
        'RemarkSelectPanel
        '
        Me.RemarkSelectPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.RemarkSelectPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RemarkSelectPanel.Controls.Add(Me.RemarkConfirmButton)
        Me.RemarkSelectPanel.Controls.Add(Me.RemarkSelectGrid)
        Me.RemarkSelectPanel.Controls.Add(Me.RemarkSelectButton)
        Me.RemarkSelectPanel.Location = New System.Drawing.Point(1010, 491)
        Me.RemarkSelectPanel.Name = "P_상점_적요선택"
        Me.RemarkSelectPanel.Size = New System.Drawing.Size(245, 189)
        Me.RemarkSelectPanel.TabIndex = 302
        Me.RemarkSelectPanel.Visible = False
        '
        'RemarkConfirmButton
        '
        Me.RemarkConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarkConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RemarkConfirmButton.Location = New System.Drawing.Point(157, 161)
        Me.RemarkConfirmButton.Name = "btn_상점_적요선택_확인"
        Me.RemarkConfirmButton.Size = New System.Drawing.Size(83, 26)
        Me.RemarkConfirmButton.TabIndex = 1
        Me.RemarkConfirmButton.Text = "확인"
        Me.RemarkConfirmButton.UseVisualStyleBackColor = False
        '
        'RemarkSelectGrid
        '
        Me.RemarkSelectGrid.AllowUserToAddRows = False
        Me.RemarkSelectGrid.AllowUserToDeleteRows = False
        Me.RemarkSelectGrid.AllowUserToResizeRows = False
        Me.RemarkSelectGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarkSelectGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemarkSelectGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.RemarkSelectGrid.ColumnHeadersHeight = 28
        Me.RemarkSelectGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RemarkSelectGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.RemarkTextColumn})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RemarkSelectGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.RemarkSelectGrid.Location = New System.Drawing.Point(3, 4)
        Me.RemarkSelectGrid.Name = "DBG_상점_적요선택"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemarkSelectGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.RemarkSelectGrid.RowHeadersVisible = False
        Me.RemarkSelectGrid.RowTemplate.Height = 23
        Me.RemarkSelectGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.RemarkSelectGrid.Size = New System.Drawing.Size(237, 154)
        Me.RemarkSelectGrid.TabIndex = 0
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = " 선택"
        Me.SelectColumn.Name = "DataGridViewCheckBoxColumn1"
        Me.SelectColumn.Width = 70
        '
        'RemarkTextColumn
        '
        Me.RemarkTextColumn.HeaderText = "수수료 적용 상점명"
        Me.RemarkTextColumn.Name = "DataGridViewTextBoxColumn2"
        Me.RemarkTextColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemarkTextColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RemarkTextColumn.Width = 150
        '
        'RemarkSelectButton
        '
        Me.RemarkSelectButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RemarkSelectButton.Location = New System.Drawing.Point(33, 158)
        Me.RemarkSelectButton.Name = "Btn_상점적요_선택"
        Me.RemarkSelectButton.Size = New System.Drawing.Size(113, 26)
        Me.RemarkSelectButton.TabIndex = 301
        Me.RemarkSelectButton.Text = "◀적요검색/선택"
        Me.RemarkSelectButton.UseVisualStyleBackColor = False
        Me.RemarkSelectButton.Visible = False
        '
        'WaitingPanel
        '
        Me.WaitingPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WaitingPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaitingPanel.Controls.Add(Me.WaitingMessageLabel)
        Me.WaitingPanel.Location = New System.Drawing.Point(432, 298)
        Me.WaitingPanel.Name = "p_대기메세지"
        Me.WaitingPanel.Size = New System.Drawing.Size(212, 107)
        Me.WaitingPanel.TabIndex = 308
        Me.WaitingPanel.Visible = False
        '
        'WaitingMessageLabel
        '
        Me.WaitingMessageLabel.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.WaitingMessageLabel.Location = New System.Drawing.Point(32, 28)
        Me.WaitingMessageLabel.Name = "Label127"
        Me.WaitingMessageLabel.Size = New System.Drawing.Size(148, 49)
        Me.WaitingMessageLabel.TabIndex = 0
        Me.WaitingMessageLabel.Text = "검색中.."
        '
        'RemarkSourceGrid
        '
        Me.RemarkSourceGrid.AllowUserToAddRows = False
        Me.RemarkSourceGrid.AllowUserToResizeRows = False
        Me.RemarkSourceGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemarkSourceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RemarkSourceGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.RemarkSourceGrid.Location = New System.Drawing.Point(586, 571)
        Me.RemarkSourceGrid.Name = "DBG_상점_적요선택_원본"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemarkSourceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.RemarkSourceGrid.RowHeadersVisible = False
        Me.RemarkSourceGrid.RowTemplate.Height = 23
        Me.RemarkSourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RemarkSourceGrid.Size = New System.Drawing.Size(135, 109)
        Me.RemarkSourceGrid.TabIndex = 307
        Me.RemarkSourceGrid.Visible = False
        '
        'SearchTimePanel
        '
        Me.SearchTimePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SearchTimePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SearchTimePanel.Controls.Add(Me.SearchTimeLabel)
        Me.SearchTimePanel.Location = New System.Drawing.Point(432, 431)
        Me.SearchTimePanel.Name = "P_상점검색_시간"
        Me.SearchTimePanel.Size = New System.Drawing.Size(212, 107)
        Me.SearchTimePanel.TabIndex = 307
        Me.SearchTimePanel.Visible = False
        '
        'SearchTimeLabel
        '
        Me.SearchTimeLabel.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTimeLabel.Location = New System.Drawing.Point(32, 28)
        Me.SearchTimeLabel.Name = "Label125"
        Me.SearchTimeLabel.Size = New System.Drawing.Size(148, 49)
        Me.SearchTimeLabel.TabIndex = 0
        Me.SearchTimeLabel.Text = "검색中.."
        '
        'StoreSearchGrid
        '
        Me.StoreSearchGrid.AllowUserToAddRows = False
        Me.StoreSearchGrid.AllowUserToResizeRows = False
        Me.StoreSearchGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreSearchGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreSearchGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.StoreSearchGrid.Location = New System.Drawing.Point(3, 34)
        Me.StoreSearchGrid.MultiSelect = False
        Me.StoreSearchGrid.Name = "DBG_상점검색"
        Me.StoreSearchGrid.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreSearchGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.StoreSearchGrid.RowHeadersVisible = False
        Me.StoreSearchGrid.RowTemplate.Height = 23
        Me.StoreSearchGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreSearchGrid.Size = New System.Drawing.Size(243, 905)
        Me.StoreSearchGrid.TabIndex = 306
        '
        'ChargeHistoryGrid
        '
        Me.ChargeHistoryGrid.AllowUserToAddRows = False
        Me.ChargeHistoryGrid.AllowUserToResizeRows = False
        Me.ChargeHistoryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeHistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.ChargeHistoryGrid.ColumnHeadersHeight = 28
        Me.ChargeHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChargeHistoryGrid.DefaultCellStyle = DataGridViewCellStyle14
        Me.ChargeHistoryGrid.Location = New System.Drawing.Point(252, 34)
        Me.ChargeHistoryGrid.Name = "dbg상점충전내역"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.ChargeHistoryGrid.RowHeadersVisible = False
        Me.ChargeHistoryGrid.RowTemplate.Height = 23
        Me.ChargeHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChargeHistoryGrid.Size = New System.Drawing.Size(1303, 906)
        Me.ChargeHistoryGrid.TabIndex = 303
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(3, 4)
        Me.TitleLabel.Name = "Label111"
        Me.TitleLabel.Size = New System.Drawing.Size(1552, 27)
        Me.TitleLabel.TabIndex = 295
        Me.TitleLabel.Text = "입출내역"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreSearchBox
        '
        Me.StoreSearchBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreSearchBox.Location = New System.Drawing.Point(507, 10)
        Me.StoreSearchBox.Name = "txt_상점_상점검색"
        Me.StoreSearchBox.Size = New System.Drawing.Size(228, 22)
        Me.StoreSearchBox.TabIndex = 309
        '
        'ResetSearchButton
        '
        Me.ResetSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetSearchButton.Location = New System.Drawing.Point(739, 11)
        Me.ResetSearchButton.Name = "btn_상점검색_초기화"
        Me.ResetSearchButton.Size = New System.Drawing.Size(86, 23)
        Me.ResetSearchButton.TabIndex = 299
        Me.ResetSearchButton.Text = "초기화"
        Me.ResetSearchButton.UseVisualStyleBackColor = False
        '
        'StoreSelectLabel
        '
        Me.StoreSelectLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreSelectLabel.Location = New System.Drawing.Point(406, 10)
        Me.StoreSelectLabel.Name = "Label116"
        Me.StoreSelectLabel.Size = New System.Drawing.Size(100, 24)
        Me.StoreSelectLabel.TabIndex = 296
        Me.StoreSelectLabel.Text = "상점선택"
        Me.StoreSelectLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyInputTimer
        '
        Me.KeyInputTimer.Interval = 1000
        '
        'StoreDataWorker
        '
        Me.StoreDataWorker.WorkerReportsProgress = True
        '
        'StoreHistoryButton
        '
        Me.StoreHistoryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreHistoryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreHistoryButton.Location = New System.Drawing.Point(1219, 9)
        Me.StoreHistoryButton.Name = "btn상점충전내역"
        Me.StoreHistoryButton.Size = New System.Drawing.Size(221, 25)
        Me.StoreHistoryButton.TabIndex = 300
        Me.StoreHistoryButton.Text = "▶상점충전내역 팝업(화면캡쳐)"
        Me.StoreHistoryButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(1466, 9)
        Me.ExitButton.Name = "btn_종료"
        Me.ExitButton.Size = New System.Drawing.Size(97, 26)
        Me.ExitButton.TabIndex = 311
        Me.ExitButton.Text = "◀ 창닫기"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'AgencySelectPanel
        '
        Me.AgencySelectPanel.Controls.Add(Me.StoreBranchButton)
        Me.AgencySelectPanel.Controls.Add(Me.DefaultAgencyCombo)
        Me.AgencySelectPanel.Location = New System.Drawing.Point(856, 5)
        Me.AgencySelectPanel.Name = "P_지사관리자_대리점선택"
        Me.AgencySelectPanel.Size = New System.Drawing.Size(330, 34)
        Me.AgencySelectPanel.TabIndex = 825
        Me.AgencySelectPanel.Visible = False
        '
        'StoreBranchButton
        '
        Me.StoreBranchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreBranchButton.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreBranchButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StoreBranchButton.Location = New System.Drawing.Point(3, 4)
        Me.StoreBranchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StoreBranchButton.Name = "btn_상점_상점소속지사명"
        Me.StoreBranchButton.Size = New System.Drawing.Size(97, 25)
        Me.StoreBranchButton.TabIndex = 384
        Me.StoreBranchButton.Text = "소속 지사/대리점"
        Me.StoreBranchButton.UseVisualStyleBackColor = False
        '
        'DefaultAgencyCombo
        '
        Me.DefaultAgencyCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DefaultAgencyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DefaultAgencyCombo.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DefaultAgencyCombo.FormattingEnabled = True
        Me.DefaultAgencyCombo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DefaultAgencyCombo.Location = New System.Drawing.Point(101, 6)
        Me.DefaultAgencyCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DefaultAgencyCombo.Name = "cmb_상점_기본대리점명"
        Me.DefaultAgencyCombo.Size = New System.Drawing.Size(225, 21)
        Me.DefaultAgencyCombo.TabIndex = 377
        '
        'Frm_03_통계_상점기간별부가세합계내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1567, 992)
        Me.Controls.Add(Me.AgencySelectPanel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.StoreHistoryButton)
        Me.Controls.Add(Me.StoreSearchBox)
        Me.Controls.Add(Me.StoreTransactionPanel)
        Me.Controls.Add(Me.QueryCaptionButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.ViewHistoryButton)
        Me.Controls.Add(Me.PeriodLabel)
        Me.Controls.Add(Me.ResetSearchButton)
        Me.Controls.Add(Me.StoreSelectLabel)
        Me.Name = "Frm_03_통계_상점기간별부가세합계내역"
        Me.Text = "▣ 통계관리 ▷ 개별상점별 부가세합계내역"
        Me.StoreTransactionPanel.ResumeLayout(False)
        CType(Me.AgencyFeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RemarkSelectPanel.ResumeLayout(False)
        CType(Me.RemarkSelectGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WaitingPanel.ResumeLayout(False)
        CType(Me.RemarkSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchTimePanel.ResumeLayout(False)
        CType(Me.StoreSearchGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AgencySelectPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QueryCaptionButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ViewHistoryButton As System.Windows.Forms.Button
    Friend WithEvents PeriodLabel As System.Windows.Forms.Label
    Friend WithEvents StoreTransactionPanel As System.Windows.Forms.Panel
    Friend WithEvents RemarkSelectPanel As System.Windows.Forms.Panel
    Friend WithEvents RemarkConfirmButton As System.Windows.Forms.Button
    Friend WithEvents RemarkSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RemarkTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents WaitingPanel As System.Windows.Forms.Panel
    Friend WithEvents WaitingMessageLabel As System.Windows.Forms.Label
    Friend WithEvents RemarkSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SearchTimePanel As System.Windows.Forms.Panel
    Friend WithEvents SearchTimeLabel As System.Windows.Forms.Label
    Friend WithEvents StoreSearchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ChargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RemarkSelectButton As System.Windows.Forms.Button
    Friend WithEvents ResetSearchButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StoreSelectLabel As System.Windows.Forms.Label
    Friend WithEvents KeyInputTimer As System.Windows.Forms.Timer
    Friend WithEvents StoreDataWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents StoreHistoryButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AgencyFeeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AgencySelectPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreBranchButton As System.Windows.Forms.Button
    Friend WithEvents DefaultAgencyCombo As System.Windows.Forms.ComboBox
End Class
End Namespace
