Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.RateGrid = New System.Windows.Forms.DataGridView()
        Me.ModeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LimitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SurchargeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndexColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.RateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DateMaskBox = New System.Windows.Forms.MaskedTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.BaseFeeInput = New NumberInputControl.NumberInput()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.DistanceFeeInput = New NumberInputControl.NumberInput()
        Me.DistanceLabel = New System.Windows.Forms.Label()
        Me.FeeLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.SurchargeInput = New NumberInputControl.NumberInput()
        Me.DiscountInput = New NumberInputControl.NumberInput()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.SettingsGrid = New System.Windows.Forms.DataGridView()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.RateTab = New System.Windows.Forms.TabPage()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.AmountRadio = New System.Windows.Forms.RadioButton()
        Me.PercentRadio = New System.Windows.Forms.RadioButton()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.RateWorkGrid = New System.Windows.Forms.DataGridView()
        Me.DistanceViewButton = New System.Windows.Forms.Button()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.BaseFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionSurchargeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZoneColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SectionRangeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave_Distance = New System.Windows.Forms.Button()
        Me.btnDelete_Distance = New System.Windows.Forms.Button()
        Me.FeeTab = New System.Windows.Forms.TabPage()
        Me.D1_mn = New System.Windows.Forms.DataGridView()
        Me.D1_TRX_CD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D1_FROM_DT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D1_TO_DT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pnl_Price = New System.Windows.Forms.Panel()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryDistanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryLimitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryDeleteButton = New System.Windows.Forms.Button()
        Me.HistorySaveButton = New System.Windows.Forms.Button()
        Me.HistoryAddButton = New System.Windows.Forms.Button()
        Me.money = New System.Windows.Forms.WebBrowser()
        Me.volume = New System.Windows.Forms.WebBrowser()
        Me.lb_gochange_opt_Name1 = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name22224 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name22225 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name222226 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name222227 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name2222222 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name22222221 = New System.Windows.Forms.Label()
        Me.lb_gochange_opt_Name222222211 = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.srviewS_Cust_Distance = New System.Windows.Forms.DataGridView()
        Me.DistanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RangeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.btnCheck_Invoice_Cancel = New System.Windows.Forms.Button()
        Me.btnCheck_Invoice_Redo = New System.Windows.Forms.Button()
        Me.btnInsert_Empty = New System.Windows.Forms.Button()
        Me.srviewS_Cust_Fuel_dw = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.lbVhData_Chg_Send = New System.Windows.Forms.Label()
        Me.SubStatusLabel = New System.Windows.Forms.Label()
        Me.ExportContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ResetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAllButton = New System.Windows.Forms.Button()
        Me.CloseAllButton = New System.Windows.Forms.Button()
        Me.SettingsPanel = New System.Windows.Forms.Panel()
        Me.SettingsNoteLabel = New System.Windows.Forms.Label()
        Me.SettingsTotalLabel = New System.Windows.Forms.Label()
        Me.SettingsUnitLabel = New System.Windows.Forms.Label()
        Me.SettingsHintLabel = New System.Windows.Forms.Label()
        Me.RatePanel = New System.Windows.Forms.Panel()
        Me.RateListGrid = New System.Windows.Forms.DataGridView()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.NoticeButton = New System.Windows.Forms.Button()
        Me.NoticeHeaderLabel = New System.Windows.Forms.Label()
        Me.NoticeFooterLabel = New System.Windows.Forms.Label()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.RateTab.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.RateWorkGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FeeTab.SuspendLayout()
        CType(Me.D1_mn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.pnl_Price.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.srviewS_Cust_Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.srviewS_Cust_Fuel_dw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportContextMenu.SuspendLayout()
        Me.SettingsPanel.SuspendLayout()
        Me.RatePanel.SuspendLayout()
        CType(Me.RateListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RateGrid
        '
        Me.RateGrid.AllowUserToAddRows = False
        Me.RateGrid.AllowUserToResizeRows = False
        Me.RateGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RateGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RateGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.RateGrid.ColumnHeadersHeight = 28
        Me.RateGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModeColumn, Me.ValueColumn, Me.UnitColumn, Me.LimitColumn, Me.BaseColumn, Me.SurchargeColumn, Me.TotalColumn, Me.IndexColumn, Me.CodeColumn, Me.DateColumn, Me.NoteColumn, Me.GroupColumn, Me.SortColumn, Me.CheckColumn, Me.ActionColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RateGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.RateGrid.Location = New System.Drawing.Point(3, 70)
        Me.RateGrid.Name = "srviewS_Cust_Fuel"
        Me.RateGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RateGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.RateGrid.RowHeadersVisible = False
        Me.RateGrid.RowTemplate.Height = 23
        Me.RateGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RateGrid.Size = New System.Drawing.Size(281, 531)
        Me.RateGrid.TabIndex = 113
        '
        'ModeColumn
        '
        Me.ModeColumn.HeaderText = "거래처명"
        Me.ModeColumn.Name = "C_CUST_CD"
        Me.ModeColumn.ReadOnly = True
        Me.ModeColumn.Width = 140
        '
        'ValueColumn
        '
        Me.ValueColumn.HeaderText = "거래처키"
        Me.ValueColumn.Name = "E_CUST_CD_L"
        Me.ValueColumn.ReadOnly = True
        Me.ValueColumn.Width = 50
        '
        'UnitColumn
        '
        Me.UnitColumn.HeaderText = "거리손익제도"
        Me.UnitColumn.Name = "E_CUST_CD_M"
        Me.UnitColumn.ReadOnly = True
        Me.UnitColumn.Visible = False
        '
        'LimitColumn
        '
        Me.LimitColumn.HeaderText = "신호"
        Me.LimitColumn.Name = "E_CUST_CD_S"
        Me.LimitColumn.ReadOnly = True
        Me.LimitColumn.Visible = False
        '
        'BaseColumn
        '
        Me.BaseColumn.HeaderText = "입력일"
        Me.BaseColumn.Name = "C_MA_REMARK"
        Me.BaseColumn.ReadOnly = True
        Me.BaseColumn.Visible = False
        '
        'SurchargeColumn
        '
        Me.SurchargeColumn.HeaderText = "B/L 제목"
        Me.SurchargeColumn.Name = "C_CO_TEL1"
        Me.SurchargeColumn.ReadOnly = True
        Me.SurchargeColumn.Visible = False
        '
        'TotalColumn
        '
        Me.TotalColumn.HeaderText = "B/L 지역1"
        Me.TotalColumn.Name = "C_CO_TEL2"
        Me.TotalColumn.ReadOnly = True
        Me.TotalColumn.Visible = False
        '
        'IndexColumn
        '
        Me.IndexColumn.HeaderText = "B/L 지역2"
        Me.IndexColumn.Name = "E_RAT_L"
        Me.IndexColumn.ReadOnly = True
        Me.IndexColumn.Visible = False
        '
        'CodeColumn
        '
        Me.CodeColumn.HeaderText = "B/L 지역3"
        Me.CodeColumn.Name = "E_RAT_ML"
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Visible = False
        '
        'DateColumn
        '
        Me.DateColumn.HeaderText = "이턴인터페이스"
        Me.DateColumn.Name = "E_RAT_MS"
        Me.DateColumn.ReadOnly = True
        Me.DateColumn.Visible = False
        '
        'NoteColumn
        '
        Me.NoteColumn.HeaderText = "거리모구간"
        Me.NoteColumn.Name = "E_RAT_S"
        Me.NoteColumn.ReadOnly = True
        Me.NoteColumn.Visible = False
        '
        'GroupColumn
        '
        Me.GroupColumn.HeaderText = StringTable.StringTable.GetResourceString(1179676)
        Me.GroupColumn.Name = StringTable.StringTable.GetResourceString(1179690)
        Me.GroupColumn.ReadOnly = True
        Me.GroupColumn.Visible = False
        '
        'SortColumn
        '
        Me.SortColumn.HeaderText = "입력일"
        Me.SortColumn.Name = "C_START_DT"
        Me.SortColumn.ReadOnly = True
        Me.SortColumn.Width = 70
        '
        'CheckColumn
        '
        Me.CheckColumn.HeaderText = "비고1"
        Me.CheckColumn.Name = "E_RAT_MJ"
        Me.CheckColumn.ReadOnly = True
        Me.CheckColumn.Visible = False
        '
        'ActionColumn
        '
        Me.ActionColumn.HeaderText = "상태"
        Me.ActionColumn.Name = "C_USER_ID"
        Me.ActionColumn.ReadOnly = True
        Me.ActionColumn.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(893, 733)
        Me.SaveButton.Name = "btnInsert_Car"
        Me.SaveButton.Size = New System.Drawing.Size(104, 27)
        Me.SaveButton.TabIndex = 112
        Me.SaveButton.Text = "계정과목추가"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(309, 734)
        Me.CancelButton.Name = "btnUp"
        Me.CancelButton.Size = New System.Drawing.Size(83, 27)
        Me.CancelButton.TabIndex = 110
        Me.CancelButton.Text = "정보수정"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'RateMaskBox
        '
        Me.RateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RateMaskBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RateMaskBox.Location = New System.Drawing.Point(82, 735)
        Me.RateMaskBox.Mask = "999999"
        Me.RateMaskBox.Name = "txtCompany"
        Me.RateMaskBox.Size = New System.Drawing.Size(95, 25)
        Me.RateMaskBox.TabIndex = 106
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(178, 743)
        Me.TitleLabel.Name = "lbCompany"
        Me.TitleLabel.Size = New System.Drawing.Size(29, 12)
        Me.TitleLabel.TabIndex = 109
        Me.TitleLabel.Text = "선택"
        '
        'DateMaskBox
        '
        Me.DateMaskBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateMaskBox.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateMaskBox.Location = New System.Drawing.Point(210, 735)
        Me.DateMaskBox.Mask = "99999"
        Me.DateMaskBox.Name = "txtCustomer"
        Me.DateMaskBox.Size = New System.Drawing.Size(91, 25)
        Me.DateMaskBox.TabIndex = 108
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(4, 735)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(79, 25)
        Me.CloseButton.TabIndex = 107
        Me.CloseButton.Text = "닫기(ESC)"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.StatusLabel.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(6, 5)
        Me.StatusLabel.Name = "lbLogin_Cust"
        Me.StatusLabel.Size = New System.Drawing.Size(1246, 35)
        Me.StatusLabel.TabIndex = 114
        Me.StatusLabel.Text = "상점 / 거리손익제도 설정"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderLabel.Location = New System.Drawing.Point(4, 3)
        Me.HeaderLabel.Name = "lbLogin_Menu"
        Me.HeaderLabel.Size = New System.Drawing.Size(145, 20)
        Me.HeaderLabel.TabIndex = 115
        Me.HeaderLabel.Text = "거리모구분 軟"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BaseFeeInput
        '
        Me.BaseFeeInput.AcceptsReturn = True
        Me.BaseFeeInput.AcceptsTab = True
        Me.BaseFeeInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseFeeInput.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BaseFeeInput.Location = New System.Drawing.Point(155, 3)
        Me.BaseFeeInput.MaxLength = 12
        Me.BaseFeeInput.Name = "txtRoundM3"
        Me.BaseFeeInput.Size = New System.Drawing.Size(63, 22)
        Me.BaseFeeInput.TabIndex = 116
        Me.BaseFeeInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BaseFeeInput.TextNoComma = ""
        Me.BaseFeeInput.Use1000Comma = True
        Me.BaseFeeInput.UseEnterKey = False
        Me.BaseFeeInput.UseFloatBelowZeroSize = 2
        Me.BaseFeeInput.UseFloatInput = False
        Me.BaseFeeInput.UseMinusInput = True
        '
        'UnitLabel
        '
        Me.UnitLabel.BackColor = System.Drawing.Color.White
        Me.UnitLabel.Location = New System.Drawing.Point(221, 7)
        Me.UnitLabel.Name = "lb_Name1"
        Me.UnitLabel.Size = New System.Drawing.Size(49, 20)
        Me.UnitLabel.TabIndex = 115
        Me.UnitLabel.Text = "전환KM"
        Me.UnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistanceFeeInput
        '
        Me.DistanceFeeInput.AcceptsReturn = True
        Me.DistanceFeeInput.AcceptsTab = True
        Me.DistanceFeeInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DistanceFeeInput.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DistanceFeeInput.Location = New System.Drawing.Point(270, 3)
        Me.DistanceFeeInput.MaxLength = 12
        Me.DistanceFeeInput.Name = "txtStart"
        Me.DistanceFeeInput.Size = New System.Drawing.Size(68, 22)
        Me.DistanceFeeInput.TabIndex = 116
        Me.DistanceFeeInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DistanceFeeInput.TextNoComma = ""
        Me.DistanceFeeInput.Use1000Comma = True
        Me.DistanceFeeInput.UseEnterKey = False
        Me.DistanceFeeInput.UseFloatBelowZeroSize = 2
        Me.DistanceFeeInput.UseFloatInput = False
        Me.DistanceFeeInput.UseMinusInput = True
        '
        'DistanceLabel
        '
        Me.DistanceLabel.BackColor = System.Drawing.Color.White
        Me.DistanceLabel.Location = New System.Drawing.Point(342, 7)
        Me.DistanceLabel.Name = "lbSubTitle2"
        Me.DistanceLabel.Size = New System.Drawing.Size(26, 20)
        Me.DistanceLabel.TabIndex = 115
        Me.DistanceLabel.Text = "KM"
        Me.DistanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FeeLabel
        '
        Me.FeeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FeeLabel.Location = New System.Drawing.Point(4, 29)
        Me.FeeLabel.Name = "lb_Name22222"
        Me.FeeLabel.Size = New System.Drawing.Size(145, 20)
        Me.FeeLabel.TabIndex = 115
        Me.FeeLabel.Text = "거리구분 軟"
        Me.FeeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.Location = New System.Drawing.Point(221, 31)
        Me.NoteLabel.Name = "lbNowCoName"
        Me.NoteLabel.Size = New System.Drawing.Size(43, 20)
        Me.NoteLabel.TabIndex = 115
        Me.NoteLabel.Text = "전환KM"
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SurchargeInput
        '
        Me.SurchargeInput.AcceptsReturn = True
        Me.SurchargeInput.AcceptsTab = True
        Me.SurchargeInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SurchargeInput.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SurchargeInput.Location = New System.Drawing.Point(155, 29)
        Me.SurchargeInput.MaxLength = 12
        Me.SurchargeInput.Name = "txtEndM2"
        Me.SurchargeInput.Size = New System.Drawing.Size(63, 22)
        Me.SurchargeInput.TabIndex = 116
        Me.SurchargeInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SurchargeInput.TextNoComma = ""
        Me.SurchargeInput.Use1000Comma = True
        Me.SurchargeInput.UseEnterKey = False
        Me.SurchargeInput.UseFloatBelowZeroSize = 2
        Me.SurchargeInput.UseFloatInput = False
        Me.SurchargeInput.UseMinusInput = True
        '
        'DiscountInput
        '
        Me.DiscountInput.AcceptsReturn = True
        Me.DiscountInput.AcceptsTab = True
        Me.DiscountInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiscountInput.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DiscountInput.Location = New System.Drawing.Point(270, 29)
        Me.DiscountInput.MaxLength = 12
        Me.DiscountInput.Name = "txtEnd"
        Me.DiscountInput.Size = New System.Drawing.Size(68, 22)
        Me.DiscountInput.TabIndex = 116
        Me.DiscountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DiscountInput.TextNoComma = ""
        Me.DiscountInput.Use1000Comma = True
        Me.DiscountInput.UseEnterKey = False
        Me.DiscountInput.UseFloatBelowZeroSize = 2
        Me.DiscountInput.UseFloatInput = False
        Me.DiscountInput.UseMinusInput = True
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.White
        Me.TotalLabel.Location = New System.Drawing.Point(342, 31)
        Me.TotalLabel.Name = "lbLv"
        Me.TotalLabel.Size = New System.Drawing.Size(47, 20)
        Me.TotalLabel.TabIndex = 115
        Me.TotalLabel.Text = "전환km"
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(1005, 611)
        Me.ResetButton.Name = "ButtonA0"
        Me.ResetButton.Size = New System.Drawing.Size(122, 48)
        Me.ResetButton.TabIndex = 117
        Me.ResetButton.Text = "구간추가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + Enter)"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddButton.Location = New System.Drawing.Point(857, 611)
        Me.AddButton.Name = "ButtonA1"
        Me.AddButton.Size = New System.Drawing.Size(131, 48)
        Me.AddButton.TabIndex = 117
        Me.AddButton.Text = "선택구간 저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + Enter)"
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'SettingsGrid
        '
        Me.SettingsGrid.AllowUserToAddRows = False
        Me.SettingsGrid.AllowUserToResizeRows = False
        Me.SettingsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SettingsGrid.Location = New System.Drawing.Point(3, 458)
        Me.SettingsGrid.Name = "srviewS_Cust_Car"
        Me.SettingsGrid.RowTemplate.Height = 23
        Me.SettingsGrid.Size = New System.Drawing.Size(220, 30)
        Me.SettingsGrid.TabIndex = 118
        Me.SettingsGrid.Visible = False
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(1076, 8)
        Me.DeleteButton.Name = "btn100"
        Me.DeleteButton.Size = New System.Drawing.Size(99, 29)
        Me.DeleteButton.TabIndex = 119
        Me.DeleteButton.Text = "Tanker데이터생성"
        Me.DeleteButton.UseVisualStyleBackColor = True
        Me.DeleteButton.Visible = False
        '
        'EditButton
        '
        Me.EditButton.Location = New System.Drawing.Point(377, 5)
        Me.EditButton.Name = "btnD"
        Me.EditButton.Size = New System.Drawing.Size(30, 19)
        Me.EditButton.TabIndex = 121
        Me.EditButton.Text = "삭제"
        Me.EditButton.UseVisualStyleBackColor = True
        Me.EditButton.Visible = False
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.PrintMenuItem})
        Me.GridContextMenu.Name = "Cms_S_Cust_Car"
        Me.GridContextMenu.Size = New System.Drawing.Size(215, 48)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = "ToolStrip_Cust_Car_Re_View"
        Me.ExportMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ExportMenuItem.Text = "최신데이터로 조회 (Ctrl + E)"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Name = "btnDelete_Car"
        Me.PrintMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.PrintMenuItem.Text = "계정과목삭제"
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1180678), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExitButton.Location = New System.Drawing.Point(1143, 611)
        Me.ExitButton.Name = StringTable.StringTable.GetResourceString(1180686)
        Me.ExitButton.Size = New System.Drawing.Size(117, 48)
        Me.ExitButton.TabIndex = 117
        Me.ExitButton.Text = StringTable.StringTable.GetResourceString(1180702)
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.RateTab)
        Me.MainTabs.Controls.Add(Me.FeeTab)
        Me.MainTabs.Controls.Add(Me.TabPage3)
        Me.MainTabs.Location = New System.Drawing.Point(576, 48)
        Me.MainTabs.Name = "TabControl1"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(690, 555)
        Me.MainTabs.TabIndex = 124
        '
        'RateTab
        '
        Me.RateTab.BackColor = System.Drawing.Color.White
        Me.RateTab.Controls.Add(Me.ButtonPanel)
        Me.RateTab.Controls.Add(Me.FooterPanel)
        Me.RateTab.Controls.Add(Me.HeaderPanel)
        Me.RateTab.Location = New System.Drawing.Point(4, 22)
        Me.RateTab.Name = "TabPage1"
        Me.RateTab.Padding = New System.Windows.Forms.Padding(3)
        Me.RateTab.Size = New System.Drawing.Size(682, 529)
        Me.RateTab.TabIndex = 0
        Me.RateTab.Text = "거리손익제도"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ButtonPanel.Controls.Add(Me.AmountRadio)
        Me.ButtonPanel.Controls.Add(Me.PercentRadio)
        Me.ButtonPanel.Location = New System.Drawing.Point(2, 6)
        Me.ButtonPanel.Name = "Panel3"
        Me.ButtonPanel.Size = New System.Drawing.Size(243, 60)
        Me.ButtonPanel.TabIndex = 122
        '
        'AmountRadio
        '
        Me.AmountRadio.AutoSize = True
        Me.AmountRadio.Location = New System.Drawing.Point(19, 34)
        Me.AmountRadio.Name = "rbt0"
        Me.AmountRadio.Size = New System.Drawing.Size(201, 16)
        Me.AmountRadio.TabIndex = 1
        Me.AmountRadio.TabStop = True
        Me.AmountRadio.Text = "회사,연비구간 거리모구분 설정"
        Me.AmountRadio.UseVisualStyleBackColor = True
        '
        'PercentRadio
        '
        Me.PercentRadio.AutoSize = True
        Me.PercentRadio.Checked = True
        Me.PercentRadio.Location = New System.Drawing.Point(19, 12)
        Me.PercentRadio.Name = "rbt1"
        Me.PercentRadio.Size = New System.Drawing.Size(133, 16)
        Me.PercentRadio.TabIndex = 0
        Me.PercentRadio.TabStop = True
        Me.PercentRadio.Text = "회사,거리 거리구간 설정"
        Me.PercentRadio.UseVisualStyleBackColor = True
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.FilterPanel)
        Me.FooterPanel.Location = New System.Drawing.Point(248, 6)
        Me.FooterPanel.Name = "Panel4"
        Me.FooterPanel.Size = New System.Drawing.Size(427, 60)
        Me.FooterPanel.TabIndex = 121
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.White
        Me.FilterPanel.Controls.Add(Me.HeaderLabel)
        Me.FilterPanel.Controls.Add(Me.BaseFeeInput)
        Me.FilterPanel.Controls.Add(Me.SurchargeInput)
        Me.FilterPanel.Controls.Add(Me.DistanceLabel)
        Me.FilterPanel.Controls.Add(Me.DiscountInput)
        Me.FilterPanel.Controls.Add(Me.TotalLabel)
        Me.FilterPanel.Controls.Add(Me.DistanceFeeInput)
        Me.FilterPanel.Controls.Add(Me.UnitLabel)
        Me.FilterPanel.Controls.Add(Me.FeeLabel)
        Me.FilterPanel.Controls.Add(Me.NoteLabel)
        Me.FilterPanel.Location = New System.Drawing.Point(3, 3)
        Me.FilterPanel.Name = "Panel6"
        Me.FilterPanel.Size = New System.Drawing.Size(422, 55)
        Me.FilterPanel.TabIndex = 121
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderPanel.Controls.Add(Me.MainPanel)
        Me.HeaderPanel.Location = New System.Drawing.Point(2, 70)
        Me.HeaderPanel.Name = "Panel7"
        Me.HeaderPanel.Size = New System.Drawing.Size(679, 456)
        Me.HeaderPanel.TabIndex = 120
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.RateWorkGrid)
        Me.MainPanel.Controls.Add(Me.DistanceViewButton)
        Me.MainPanel.Controls.Add(Me.PreviewBrowser)
        Me.MainPanel.Controls.Add(Me.DataGridView1)
        Me.MainPanel.Controls.Add(Me.btnSave_Distance)
        Me.MainPanel.Controls.Add(Me.btnDelete_Distance)
        Me.MainPanel.Location = New System.Drawing.Point(3, 3)
        Me.MainPanel.Name = StringTable.StringTable.GetResourceString(1181016)
        Me.MainPanel.Size = New System.Drawing.Size(674, 451)
        Me.MainPanel.TabIndex = 119
        '
        'RateWorkGrid
        '
        Me.RateWorkGrid.AllowUserToAddRows = False
        Me.RateWorkGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RateWorkGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RateWorkGrid.Location = New System.Drawing.Point(33, 136)
        Me.RateWorkGrid.Name = "SRV_E_RAT_EMP"
        Me.RateWorkGrid.RowHeadersVisible = False
        Me.RateWorkGrid.RowTemplate.Height = 23
        Me.RateWorkGrid.Size = New System.Drawing.Size(270, 221)
        Me.RateWorkGrid.TabIndex = 126
        Me.RateWorkGrid.Visible = False
        '
        'DistanceViewButton
        '
        Me.DistanceViewButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DistanceViewButton.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.DistanceViewButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1181080), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DistanceViewButton.ForeColor = System.Drawing.Color.White
        Me.DistanceViewButton.Location = New System.Drawing.Point(400, 5)
        Me.DistanceViewButton.Name = StringTable.StringTable.GetResourceString(1181088)
        Me.DistanceViewButton.Size = New System.Drawing.Size(83, FlagFixedAmount)
        Me.DistanceViewButton.TabIndex = 161
        Me.DistanceViewButton.Text = StringTable.StringTable.GetResourceString(1181112)
        Me.DistanceViewButton.UseVisualStyleBackColor = False
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.AllowWebBrowserDrop = False
        Me.PreviewBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviewBrowser.IsWebBrowserContextMenuEnabled = False
        Me.PreviewBrowser.Location = New System.Drawing.Point(3, 5)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PreviewBrowser.Name = StringTable.StringTable.GetResourceString(1181120)
        Me.PreviewBrowser.ScriptErrorsSuppressed = True
        Me.PreviewBrowser.ScrollBarsEnabled = False
        Me.PreviewBrowser.Size = New System.Drawing.Size(391, 436)
        Me.PreviewBrowser.TabIndex = 163
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.Format = "f0"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ColumnHeadersHeight = 28
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BaseFeeColumn, Me.SectionSurchargeColumn, Me.ZoneColumn, Me.SectionRangeColumn, Me.StartColumn, Me.EndColumn, Me.UnitPriceColumn})
        Me.DataGridView1.Location = New System.Drawing.Point(400, 40)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(269, 404)
        Me.DataGridView1.TabIndex = 162
        '
        'BaseFeeColumn
        '
        Me.BaseFeeColumn.HeaderText = "상태"
        Me.BaseFeeColumn.Name = "C1_TRX_CD"
        Me.BaseFeeColumn.ReadOnly = True
        Me.BaseFeeColumn.Width = 50
        '
        'SectionSurchargeColumn
        '
        Me.SectionSurchargeColumn.HeaderText = "거리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시작"
        Me.SectionSurchargeColumn.Name = "CustFROM"
        '
        'ZoneColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ZoneColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ZoneColumn.HeaderText = "KM/Mile"
        Me.ZoneColumn.Items.AddRange(New Object() {"KM", "Mile"})
        Me.ZoneColumn.Name = "CustFROM_dc"
        Me.ZoneColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ZoneColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ZoneColumn.Width = 50
        '
        'SectionRangeColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = StringTable.StringTable.GetResourceString(1181288)
        Me.SectionRangeColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.SectionRangeColumn.HeaderText = "거리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "종료"
        Me.SectionRangeColumn.Name = "CustTO"
        Me.SectionRangeColumn.ReadOnly = True
        Me.SectionRangeColumn.Width = 55
        '
        'StartColumn
        '
        Me.StartColumn.HeaderText = "비고1"
        Me.StartColumn.Name = "CustTO_dc"
        Me.StartColumn.Visible = False
        '
        'EndColumn
        '
        Me.EndColumn.HeaderText = "담당자"
        Me.EndColumn.Name = "C1_MA_REMARK"
        Me.EndColumn.Visible = False
        '
        'UnitPriceColumn
        '
        Me.UnitPriceColumn.HeaderText = "적용일"
        Me.UnitPriceColumn.Name = "C_APP_DATE"
        Me.UnitPriceColumn.Visible = False
        '
        'btnSave_Distance
        '
        Me.btnSave_Distance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnSave_Distance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave_Distance.ForeColor = System.Drawing.Color.White
        Me.btnSave_Distance.Location = New System.Drawing.Point(490, 5)
        Me.btnSave_Distance.Name = "btnSave_Distance"
        Me.btnSave_Distance.Size = New System.Drawing.Size(77, FlagFixedAmount)
        Me.btnSave_Distance.TabIndex = 161
        Me.btnSave_Distance.Text = "저장"
        Me.btnSave_Distance.UseVisualStyleBackColor = False
        '
        'btnDelete_Distance
        '
        Me.btnDelete_Distance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.btnDelete_Distance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDelete_Distance.ForeColor = System.Drawing.Color.White
        Me.btnDelete_Distance.Location = New System.Drawing.Point(589, 5)
        Me.btnDelete_Distance.Name = "btnDelete_Distance"
        Me.btnDelete_Distance.Size = New System.Drawing.Size(81, FlagFixedAmount)
        Me.btnDelete_Distance.TabIndex = 161
        Me.btnDelete_Distance.Text = "삭제"
        Me.btnDelete_Distance.UseVisualStyleBackColor = False
        '
        'FeeTab
        '
        Me.FeeTab.Controls.Add(Me.D1_mn)
        Me.FeeTab.Location = New System.Drawing.Point(4, 22)
        Me.FeeTab.Name = "TabPage2"
        Me.FeeTab.Padding = New System.Windows.Forms.Padding(3)
        Me.FeeTab.Size = New System.Drawing.Size(682, 529)
        Me.FeeTab.TabIndex = 1
        Me.FeeTab.Text = "거리손익제도 (전체)"
        Me.FeeTab.UseVisualStyleBackColor = True
        '
        'D1_mn
        '
        Me.D1_mn.AllowUserToResizeColumns = False
        Me.D1_mn.AllowUserToResizeRows = False
        Me.D1_mn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D1_mn.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.D1_mn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.D1_mn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.D1_mn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.D1_TRX_CD, Me.D1_FROM_DT, Me.D1_TO_DT})
        Me.D1_mn.Location = New System.Drawing.Point(3, 7)
        Me.D1_mn.Name = "D1_mn"
        Me.D1_mn.RowHeadersVisible = False
        Me.D1_mn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.D1_mn.RowTemplate.Height = 23
        Me.D1_mn.Size = New System.Drawing.Size(554, 519)
        Me.D1_mn.TabIndex = 0
        '
        'D1_TRX_CD
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "거리손익제도"
        Me.D1_TRX_CD.DefaultCellStyle = DataGridViewCellStyle8
        Me.D1_TRX_CD.HeaderText = "거리손익 제도"
        Me.D1_TRX_CD.Name = "D1_TRX_CD"
        Me.D1_TRX_CD.Width = 130
        '
        'D1_FROM_DT
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "yyyy-MM-dd"
        Me.D1_FROM_DT.DefaultCellStyle = DataGridViewCellStyle9
        Me.D1_FROM_DT.HeaderText = "적용일(From)"
        Me.D1_FROM_DT.Name = "D1_FROM_DT"
        Me.D1_FROM_DT.Width = 130
        '
        'D1_TO_DT
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.NullValue = "~ 앞으로"
        Me.D1_TO_DT.DefaultCellStyle = DataGridViewCellStyle10
        Me.D1_TO_DT.HeaderText = "적용일(To)"
        Me.D1_TO_DT.Name = "D1_TO_DT"
        Me.D1_TO_DT.Width = 140
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pnl_Price)
        Me.TabPage3.Controls.Add(Me.volume)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(682, 529)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "거리손익제도 연혁"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pnl_Price
        '
        Me.pnl_Price.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_Price.Controls.Add(Me.HistoryGrid)
        Me.pnl_Price.Controls.Add(Me.HistoryDeleteButton)
        Me.pnl_Price.Controls.Add(Me.HistorySaveButton)
        Me.pnl_Price.Controls.Add(Me.HistoryAddButton)
        Me.pnl_Price.Controls.Add(Me.money)
        Me.pnl_Price.Location = New System.Drawing.Point(5, 3)
        Me.pnl_Price.Name = "pnl_Price"
        Me.pnl_Price.Size = New System.Drawing.Size(553, 523)
        Me.pnl_Price.TabIndex = 160
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToResizeColumns = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1181760), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.Format = StringTable.StringTable.GetResourceString(1181768)
        DataGridViewCellStyle11.NullValue = StringTable.StringTable.GetResourceString(1181776)
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HistoryDistanceColumn, Me.HistoryFeeColumn, Me.HistoryLimitColumn, Me.HistoryNameColumn})
        Me.HistoryGrid.Location = New System.Drawing.Point(392, 42)
        Me.HistoryGrid.Name = StringTable.StringTable.GetResourceString(1181788)
        Me.HistoryGrid.ReadOnly = True
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(157, 476)
        Me.HistoryGrid.TabIndex = 162
        '
        'HistoryDistanceColumn
        '
        Me.HistoryDistanceColumn.HeaderText = StringTable.StringTable.GetResourceString(1181816)
        Me.HistoryDistanceColumn.Name = StringTable.StringTable.GetResourceString(1181824)
        Me.HistoryDistanceColumn.ReadOnly = True
        Me.HistoryDistanceColumn.Width = 75
        '
        'HistoryFeeColumn
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = StringTable.StringTable.GetResourceString(1181842)
        DataGridViewCellStyle12.NullValue = StringTable.StringTable.GetResourceString(1181850)
        Me.HistoryFeeColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.HistoryFeeColumn.HeaderText = StringTable.StringTable.GetResourceString(1181862)
        Me.HistoryFeeColumn.Name = StringTable.StringTable.GetResourceString(1181870)
        Me.HistoryFeeColumn.ReadOnly = True
        Me.HistoryFeeColumn.Width = 79
        '
        'HistoryLimitColumn
        '
        Me.HistoryLimitColumn.HeaderText = StringTable.StringTable.GetResourceString(1181888)
        Me.HistoryLimitColumn.Name = StringTable.StringTable.GetResourceString(1181900)
        Me.HistoryLimitColumn.ReadOnly = True
        Me.HistoryLimitColumn.Visible = False
        '
        'HistoryNameColumn
        '
        Me.HistoryNameColumn.HeaderText = StringTable.StringTable.GetResourceString(1181920)
        Me.HistoryNameColumn.Name = StringTable.StringTable.GetResourceString(1181932)
        Me.HistoryNameColumn.ReadOnly = True
        Me.HistoryNameColumn.Visible = False
        '
        'HistoryDeleteButton
        '
        Me.HistoryDeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryDeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.HistoryDeleteButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1181954), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HistoryDeleteButton.ForeColor = System.Drawing.Color.White
        Me.HistoryDeleteButton.Location = New System.Drawing.Point(497, 7)
        Me.HistoryDeleteButton.Name = StringTable.StringTable.GetResourceString(1181962)
        Me.HistoryDeleteButton.Size = New System.Drawing.Size(53, FlagFixedAmount)
        Me.HistoryDeleteButton.TabIndex = 161
        Me.HistoryDeleteButton.Text = StringTable.StringTable.GetResourceString(1181986)
        Me.HistoryDeleteButton.UseVisualStyleBackColor = False
        '
        'HistorySaveButton
        '
        Me.HistorySaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistorySaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.HistorySaveButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1181994), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HistorySaveButton.ForeColor = System.Drawing.Color.White
        Me.HistorySaveButton.Location = New System.Drawing.Point(445, 7)
        Me.HistorySaveButton.Name = StringTable.StringTable.GetResourceString(1182002)
        Me.HistorySaveButton.Size = New System.Drawing.Size(53, FlagFixedAmount)
        Me.HistorySaveButton.TabIndex = 161
        Me.HistorySaveButton.Text = StringTable.StringTable.GetResourceString(1182026)
        Me.HistorySaveButton.UseVisualStyleBackColor = False
        '
        'HistoryAddButton
        '
        Me.HistoryAddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.HistoryAddButton.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1182034), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HistoryAddButton.ForeColor = System.Drawing.Color.White
        Me.HistoryAddButton.Location = New System.Drawing.Point(392, 7)
        Me.HistoryAddButton.Name = StringTable.StringTable.GetResourceString(1182042)
        Me.HistoryAddButton.Size = New System.Drawing.Size(53, FlagFixedAmount)
        Me.HistoryAddButton.TabIndex = 161
        Me.HistoryAddButton.Text = StringTable.StringTable.GetResourceString(1182066)
        Me.HistoryAddButton.UseVisualStyleBackColor = False
        '
        'money
        '
        Me.money.AllowWebBrowserDrop = False
        Me.money.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.money.IsWebBrowserContextMenuEnabled = False
        Me.money.Location = New System.Drawing.Point(3, 3)
        Me.money.MinimumSize = New System.Drawing.Size(20, 20)
        Me.money.Name = "money"
        Me.money.ScriptErrorsSuppressed = True
        Me.money.ScrollBarsEnabled = False
        Me.money.Size = New System.Drawing.Size(380, 515)
        Me.money.TabIndex = 160
        '
        'volume
        '
        Me.volume.AllowWebBrowserDrop = False
        Me.volume.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.volume.IsWebBrowserContextMenuEnabled = False
        Me.volume.Location = New System.Drawing.Point(3, 3)
        Me.volume.MinimumSize = New System.Drawing.Size(20, 20)
        Me.volume.Name = "volume"
        Me.volume.ScriptErrorsSuppressed = True
        Me.volume.ScrollBarsEnabled = False
        Me.volume.Size = New System.Drawing.Size(556, 449)
        Me.volume.TabIndex = 159
        Me.volume.WebBrowserShortcutsEnabled = False
        '
        'lb_gochange_opt_Name1
        '
        Me.lb_gochange_opt_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lb_gochange_opt_Name1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name1.Location = New System.Drawing.Point(20, 220)
        Me.lb_gochange_opt_Name1.Name = "lb_gochange_opt_Name1"
        Me.lb_gochange_opt_Name1.Size = New System.Drawing.Size(242, 26)
        Me.lb_gochange_opt_Name1.TabIndex = 118
        Me.lb_gochange_opt_Name1.Text = "적용일 : YYYY년 MM월 DD일부로 변경"
        Me.lb_gochange_opt_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name1.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.BackColor = System.Drawing.Color.White
        Me.ErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLabel.Location = New System.Drawing.Point(847, 647)
        Me.ErrorLabel.Name = "lb_gochange_opt_Name22222"
        Me.ErrorLabel.Size = New System.Drawing.Size(85, 22)
        Me.ErrorLabel.TabIndex = 117
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ErrorLabel.Visible = False
        '
        'FooterLabel
        '
        Me.FooterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FooterLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FooterLabel.Location = New System.Drawing.Point(847, 626)
        Me.FooterLabel.Name = "lb_gochange_opt_Name22223"
        Me.FooterLabel.Size = New System.Drawing.Size(85, 22)
        Me.FooterLabel.TabIndex = 117
        Me.FooterLabel.Text = "운행차이"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FooterLabel.Visible = False
        '
        'lb_gochange_opt_Name22224
        '
        Me.lb_gochange_opt_Name22224.BackColor = System.Drawing.Color.White
        Me.lb_gochange_opt_Name22224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name22224.Location = New System.Drawing.Point(746, 647)
        Me.lb_gochange_opt_Name22224.Name = "lb_gochange_opt_Name22224"
        Me.lb_gochange_opt_Name22224.Size = New System.Drawing.Size(85, 22)
        Me.lb_gochange_opt_Name22224.TabIndex = 117
        Me.lb_gochange_opt_Name22224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name22224.Visible = False
        '
        'lb_gochange_opt_Name22225
        '
        Me.lb_gochange_opt_Name22225.BackColor = System.Drawing.Color.White
        Me.lb_gochange_opt_Name22225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name22225.Location = New System.Drawing.Point(641, 647)
        Me.lb_gochange_opt_Name22225.Name = "lb_gochange_opt_Name22225"
        Me.lb_gochange_opt_Name22225.Size = New System.Drawing.Size(106, 22)
        Me.lb_gochange_opt_Name22225.TabIndex = 117
        Me.lb_gochange_opt_Name22225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name22225.Visible = False
        '
        'lb_gochange_opt_Name222226
        '
        Me.lb_gochange_opt_Name222226.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lb_gochange_opt_Name222226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name222226.Location = New System.Drawing.Point(746, 626)
        Me.lb_gochange_opt_Name222226.Name = "lb_gochange_opt_Name222226"
        Me.lb_gochange_opt_Name222226.Size = New System.Drawing.Size(85, 22)
        Me.lb_gochange_opt_Name222226.TabIndex = 117
        Me.lb_gochange_opt_Name222226.Text = "배차차이"
        Me.lb_gochange_opt_Name222226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name222226.Visible = False
        '
        'lb_gochange_opt_Name222227
        '
        Me.lb_gochange_opt_Name222227.BackColor = System.Drawing.Color.White
        Me.lb_gochange_opt_Name222227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name222227.Location = New System.Drawing.Point(555, 647)
        Me.lb_gochange_opt_Name222227.Name = "lb_gochange_opt_Name222227"
        Me.lb_gochange_opt_Name222227.Size = New System.Drawing.Size(85, 22)
        Me.lb_gochange_opt_Name222227.TabIndex = 117
        Me.lb_gochange_opt_Name222227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name222227.Visible = False
        '
        'lb_gochange_opt_Name2222222
        '
        Me.lb_gochange_opt_Name2222222.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lb_gochange_opt_Name2222222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name2222222.Location = New System.Drawing.Point(641, 626)
        Me.lb_gochange_opt_Name2222222.Name = "lb_gochange_opt_Name2222222"
        Me.lb_gochange_opt_Name2222222.Size = New System.Drawing.Size(106, 22)
        Me.lb_gochange_opt_Name2222222.TabIndex = 117
        Me.lb_gochange_opt_Name2222222.Text = "지급제외 거래처"
        Me.lb_gochange_opt_Name2222222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name2222222.Visible = False
        '
        'lb_gochange_opt_Name22222221
        '
        Me.lb_gochange_opt_Name22222221.BackColor = System.Drawing.Color.White
        Me.lb_gochange_opt_Name22222221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name22222221.Location = New System.Drawing.Point(10, 558)
        Me.lb_gochange_opt_Name22222221.Name = "lb_gochange_opt_Name22222221"
        Me.lb_gochange_opt_Name22222221.Size = New System.Drawing.Size(106, 22)
        Me.lb_gochange_opt_Name22222221.TabIndex = 117
        Me.lb_gochange_opt_Name22222221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name22222221.Visible = False
        '
        'lb_gochange_opt_Name222222211
        '
        Me.lb_gochange_opt_Name222222211.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lb_gochange_opt_Name222222211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_gochange_opt_Name222222211.Location = New System.Drawing.Point(555, 626)
        Me.lb_gochange_opt_Name222222211.Name = "lb_gochange_opt_Name222222211"
        Me.lb_gochange_opt_Name222222211.Size = New System.Drawing.Size(85, 22)
        Me.lb_gochange_opt_Name222222211.TabIndex = 117
        Me.lb_gochange_opt_Name222222211.Text = "조수량포함"
        Me.lb_gochange_opt_Name222222211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_gochange_opt_Name222222211.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HintLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HintLabel.Location = New System.Drawing.Point(10, 537)
        Me.HintLabel.Name = "lb_gochange_opt_Name11"
        Me.HintLabel.Size = New System.Drawing.Size(106, 22)
        Me.HintLabel.TabIndex = 117
        Me.HintLabel.Text = "용차후"
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintLabel.Visible = False
        '
        'srviewS_Cust_Distance
        '
        Me.srviewS_Cust_Distance.AllowUserToResizeRows = False
        Me.srviewS_Cust_Distance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.srviewS_Cust_Distance.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.srviewS_Cust_Distance.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.srviewS_Cust_Distance.ColumnHeadersHeight = 28
        Me.srviewS_Cust_Distance.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DistanceColumn, Me.FeeColumn, Me.RangeColumn, Me.NameColumn})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.srviewS_Cust_Distance.DefaultCellStyle = DataGridViewCellStyle16
        Me.srviewS_Cust_Distance.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.srviewS_Cust_Distance.Location = New System.Drawing.Point(1, 2)
        Me.srviewS_Cust_Distance.Name = "srviewS_Cust_Distance"
        Me.srviewS_Cust_Distance.RowHeadersVisible = False
        Me.srviewS_Cust_Distance.RowTemplate.Height = 23
        Me.srviewS_Cust_Distance.Size = New System.Drawing.Size(289, 558)
        Me.srviewS_Cust_Distance.TabIndex = 125
        '
        'DistanceColumn
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DistanceColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.DistanceColumn.HeaderText = StringTable.StringTable.GetResourceString(1182430)
        Me.DistanceColumn.Name = StringTable.StringTable.GetResourceString(1182454)
        Me.DistanceColumn.Width = 110
        '
        'FeeColumn
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.Format = StringTable.StringTable.GetResourceString(1182472)
        DataGridViewCellStyle15.NullValue = Nothing
        Me.FeeColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.FeeColumn.HeaderText = StringTable.StringTable.GetResourceString(1182480)
        Me.FeeColumn.Name = StringTable.StringTable.GetResourceString(1182492)
        Me.FeeColumn.Width = 60
        '
        'RangeColumn
        '
        Me.RangeColumn.HeaderText = StringTable.StringTable.GetResourceString(1182508)
        Me.RangeColumn.Name = StringTable.StringTable.GetResourceString(1182520)
        Me.RangeColumn.Width = 60
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = StringTable.StringTable.GetResourceString(1182536)
        Me.NameColumn.Name = StringTable.StringTable.GetResourceString(1182544)
        Me.NameColumn.Width = 40
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(56, 276)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(238, 49)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "거리 손익제도가 없습니다 아래의 추가 버튼을 선택하여 생성하여 주시기 바랍니다"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label26.Visible = False
        '
        'btnCheck_Invoice_Cancel
        '
        Me.btnCheck_Invoice_Cancel.Location = New System.Drawing.Point(753, 8)
        Me.btnCheck_Invoice_Cancel.Name = "btnCheck_Invoice_Cancel"
        Me.btnCheck_Invoice_Cancel.Size = New System.Drawing.Size(113, FlagFixedAmount)
        Me.btnCheck_Invoice_Cancel.TabIndex = FlagMapLink
        Me.btnCheck_Invoice_Cancel.Text = "취소(ESC)"
        Me.btnCheck_Invoice_Cancel.UseVisualStyleBackColor = True
        Me.btnCheck_Invoice_Cancel.Visible = False
        '
        'btnCheck_Invoice_Redo
        '
        Me.btnCheck_Invoice_Redo.Location = New System.Drawing.Point(872, 8)
        Me.btnCheck_Invoice_Redo.Name = "btnCheck_Invoice_Redo"
        Me.btnCheck_Invoice_Redo.Size = New System.Drawing.Size(93, FlagFixedAmount)
        Me.btnCheck_Invoice_Redo.TabIndex = 129
        Me.btnCheck_Invoice_Redo.Text = "재작성(F4)"
        Me.btnCheck_Invoice_Redo.UseVisualStyleBackColor = True
        Me.btnCheck_Invoice_Redo.Visible = False
        '
        'btnInsert_Empty
        '
        Me.btnInsert_Empty.Location = New System.Drawing.Point(971, 10)
        Me.btnInsert_Empty.Name = "btnInsert_Empty"
        Me.btnInsert_Empty.Size = New System.Drawing.Size(83, FlagFixedAmount)
        Me.btnInsert_Empty.TabIndex = 130
        Me.btnInsert_Empty.Text = "전체보기"
        Me.btnInsert_Empty.UseVisualStyleBackColor = True
        Me.btnInsert_Empty.Visible = False
        '
        'srviewS_Cust_Fuel_dw
        '
        Me.srviewS_Cust_Fuel_dw.AllowUserToAddRows = False
        Me.srviewS_Cust_Fuel_dw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.srviewS_Cust_Fuel_dw.Location = New System.Drawing.Point(25, 147)
        Me.srviewS_Cust_Fuel_dw.Name = "srviewS_Cust_Fuel_dw"
        Me.srviewS_Cust_Fuel_dw.RowTemplate.Height = 23
        Me.srviewS_Cust_Fuel_dw.Size = New System.Drawing.Size(117, 109)
        Me.srviewS_Cust_Fuel_dw.TabIndex = 163
        Me.srviewS_Cust_Fuel_dw.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lbVhData_Chg_Send
        '
        Me.lbVhData_Chg_Send.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbVhData_Chg_Send.Location = New System.Drawing.Point(304, 5)
        Me.lbVhData_Chg_Send.Name = "lbVhData_Chg_Send"
        Me.lbVhData_Chg_Send.Size = New System.Drawing.Size(59, 22)
        Me.lbVhData_Chg_Send.TabIndex = 164
        Me.lbVhData_Chg_Send.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbVhData_Chg_Send.Visible = False
        '
        'SubStatusLabel
        '
        Me.SubStatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubStatusLabel.Location = New System.Drawing.Point(351, 20)
        Me.SubStatusLabel.Name = "lbVhData_CarType"
        Me.SubStatusLabel.Size = New System.Drawing.Size(56, 22)
        Me.SubStatusLabel.TabIndex = 164
        Me.SubStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SubStatusLabel.Visible = False
        '
        'ExportContextMenu
        '
        Me.ExportContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetMenuItem})
        Me.ExportContextMenu.Name = "contextMenuStrip1"
        Me.ExportContextMenu.Size = New System.Drawing.Size(183, 26)
        '
        'ResetMenuItem
        '
        Me.ResetMenuItem.Name = "ToolStripMenuItem1"
        Me.ResetMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ResetMenuItem.Text = "엑셀로 데이터 export"
        '
        'SaveAllButton
        '
        Me.SaveAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveAllButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SaveAllButton.Location = New System.Drawing.Point(3, 611)
        Me.SaveAllButton.Name = "btnAdv_Search_Down"
        Me.SaveAllButton.Size = New System.Drawing.Size(95, 48)
        Me.SaveAllButton.TabIndex = 117
        Me.SaveAllButton.Text = "전체저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + S)"
        Me.SaveAllButton.UseVisualStyleBackColor = False
        Me.SaveAllButton.Visible = False
        '
        'CloseAllButton
        '
        Me.CloseAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseAllButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CloseAllButton.Location = New System.Drawing.Point(105, 611)
        Me.CloseAllButton.Name = "btnClose_Entire"
        Me.CloseAllButton.Size = New System.Drawing.Size(95, 48)
        Me.CloseAllButton.TabIndex = 117
        Me.CloseAllButton.Text = "전체닫기"
        Me.CloseAllButton.UseVisualStyleBackColor = False
        Me.CloseAllButton.Visible = False
        '
        'SettingsPanel
        '
        Me.SettingsPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SettingsPanel.BackColor = System.Drawing.Color.FromArgb(FlagDongArea, FlagDongArea, FlagDongArea)
        Me.SettingsPanel.Controls.Add(Me.SettingsNoteLabel)
        Me.SettingsPanel.Controls.Add(Me.SettingsTotalLabel)
        Me.SettingsPanel.Controls.Add(Me.SettingsUnitLabel)
        Me.SettingsPanel.Controls.Add(Me.SettingsHintLabel)
        Me.SettingsPanel.Location = New System.Drawing.Point(10, 523)
        Me.SettingsPanel.Name = "Panel_Entire_Changes"
        Me.SettingsPanel.Size = New System.Drawing.Size(290, 74)
        Me.SettingsPanel.TabIndex = 165
        Me.SettingsPanel.Visible = False
        '
        'SettingsNoteLabel
        '
        Me.SettingsNoteLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SettingsNoteLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsNoteLabel.Location = New System.Drawing.Point(12, 50)
        Me.SettingsNoteLabel.Name = "Panel2"
        Me.SettingsNoteLabel.Size = New System.Drawing.Size(272, DefaultMaxRows)
        Me.SettingsNoteLabel.TabIndex = 1
        Me.SettingsNoteLabel.Text = "변경위치: 거리손익제도 변경" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'SettingsTotalLabel
        '
        Me.SettingsTotalLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SettingsTotalLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsTotalLabel.Location = New System.Drawing.Point(12, 29)
        Me.SettingsTotalLabel.Name = "Panel1"
        Me.SettingsTotalLabel.Size = New System.Drawing.Size(272, DefaultMaxRows)
        Me.SettingsTotalLabel.TabIndex = 1
        Me.SettingsTotalLabel.Text = "변경사항: Fuel Card 정보 변경"
        '
        'SettingsUnitLabel
        '
        Me.SettingsUnitLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SettingsUnitLabel.ForeColor = System.Drawing.Color.White
        Me.SettingsUnitLabel.Location = New System.Drawing.Point(91, 7)
        Me.SettingsUnitLabel.Name = "lb_gochange_opt_Name3"
        Me.SettingsUnitLabel.Size = New System.Drawing.Size(202, 19)
        Me.SettingsUnitLabel.TabIndex = 1
        Me.SettingsUnitLabel.Text = "변경 정보를 확인해주시기 바랍니다"
        '
        'SettingsHintLabel
        '
        Me.SettingsHintLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SettingsHintLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), FlagMapLink)
        Me.SettingsHintLabel.Location = New System.Drawing.Point(12, 7)
        Me.SettingsHintLabel.Name = "lb_gochange_opt_Name4"
        Me.SettingsHintLabel.Size = New System.Drawing.Size(77, 26)
        Me.SettingsHintLabel.TabIndex = 0
        Me.SettingsHintLabel.Text = "주요 확인사항"
        '
        'RatePanel
        '
        Me.RatePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RatePanel.Controls.Add(Me.RateListGrid)
        Me.RatePanel.Controls.Add(Me.lb_gochange_opt_Name1)
        Me.RatePanel.Controls.Add(Me.srviewS_Cust_Distance)
        Me.RatePanel.Location = New System.Drawing.Point(284, 41)
        Me.RatePanel.Name = StringTable.StringTable.GetResourceString(1183266)
        Me.RatePanel.Size = New System.Drawing.Size(293, 562)
        Me.RatePanel.TabIndex = 168
        '
        'RateListGrid
        '
        Me.RateListGrid.AllowUserToAddRows = False
        Me.RateListGrid.AllowUserToResizeRows = False
        Me.RateListGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RateListGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RateListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.RateListGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RateListGrid.DefaultCellStyle = DataGridViewCellStyle18
        Me.RateListGrid.Location = New System.Drawing.Point(26, 399)
        Me.RateListGrid.Name = "srviewForAll"
        Me.RateListGrid.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1183330), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RateListGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.RateListGrid.RowHeadersVisible = False
        Me.RateListGrid.RowTemplate.Height = 23
        Me.RateListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RateListGrid.Size = New System.Drawing.Size(236, 88)
        Me.RateListGrid.TabIndex = 113
        Me.RateListGrid.Visible = False
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ApplyButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ApplyButton.Location = New System.Drawing.Point(207, 611)
        Me.ApplyButton.Name = "btnSave_Entire"
        Me.ApplyButton.Size = New System.Drawing.Size(95, 48)
        Me.ApplyButton.TabIndex = 117
        Me.ApplyButton.Text = "전체저장"
        Me.ApplyButton.UseVisualStyleBackColor = False
        Me.ApplyButton.Visible = False
        '
        'NoticeButton
        '
        Me.NoticeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoticeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoticeButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoticeButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NoticeButton.Location = New System.Drawing.Point(541, 614)
        Me.NoticeButton.Name = "lb_gochange_title_01"
        Me.NoticeButton.Size = New System.Drawing.Size(262, 46)
        Me.NoticeButton.TabIndex = 170
        Me.NoticeButton.UseVisualStyleBackColor = False
        '
        'NoticeHeaderLabel
        '
        Me.NoticeHeaderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoticeHeaderLabel.AutoSize = True
        Me.NoticeHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoticeHeaderLabel.ForeColor = System.Drawing.Color.Red
        Me.NoticeHeaderLabel.Location = New System.Drawing.Point(572, 639)
        Me.NoticeHeaderLabel.Name = "lb_gochange_opt_Name11111"
        Me.NoticeHeaderLabel.Size = New System.Drawing.Size(195, 12)
        Me.NoticeHeaderLabel.TabIndex = 171
        Me.NoticeHeaderLabel.Text = "* 저장시 Default로 사용가능합니다."
        '
        'NoticeFooterLabel
        '
        Me.NoticeFooterLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NoticeFooterLabel.AutoSize = True
        Me.NoticeFooterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoticeFooterLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoticeFooterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NoticeFooterLabel.Location = New System.Drawing.Point(573, 621)
        Me.NoticeFooterLabel.Name = "lb_gochange_opt_Name111111"
        Me.NoticeFooterLabel.Size = New System.Drawing.Size(187, 15)
        Me.NoticeFooterLabel.TabIndex = 172
        Me.NoticeFooterLabel.Text = "* (기존에 해당 거리손익 제도 존재시)"
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(222, 44)
        Me.SearchButton.Name = "btnCheck_Title"
        Me.SearchButton.Size = New System.Drawing.Size(58, 25)
        Me.SearchButton.TabIndex = 175
        Me.SearchButton.Text = "조회"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'SearchBox
        '
        Me.SearchBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchBox.Location = New System.Drawing.Point(95, 45)
        Me.SearchBox.Name = "txtSearch_Name_Title"
        Me.SearchBox.Size = New System.Drawing.Size(127, 22)
        Me.SearchBox.TabIndex = 174
        '
        'SearchLabel
        '
        Me.SearchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SearchLabel.Location = New System.Drawing.Point(3, 44)
        Me.SearchLabel.Name = "lb_gochange_opt_Name111"
        Me.SearchLabel.Size = New System.Drawing.Size(92, 23)
        Me.SearchLabel.TabIndex = 173
        Me.SearchLabel.Text = "거래처명"
        Me.SearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(312, 612)
        Me.ConfirmButton.Name = "btnInsert_S_Departure_Time3"
        Me.ConfirmButton.Size = New System.Drawing.Size(95, 48)
        Me.ConfirmButton.TabIndex = 117
        Me.ConfirmButton.Text = "Excel Upload"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        Me.ConfirmButton.Visible = False
        '
        'frm_5_상점_거리요금제설정2020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 662)
        Me.Controls.Add(Me.NoticeFooterLabel)
        Me.Controls.Add(Me.NoticeHeaderLabel)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.SearchLabel)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.NoticeButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.RatePanel)
        Me.Controls.Add(Me.lb_gochange_opt_Name222222211)
        Me.Controls.Add(Me.SettingsPanel)
        Me.Controls.Add(Me.btnInsert_Empty)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.btnCheck_Invoice_Redo)
        Me.Controls.Add(Me.btnCheck_Invoice_Cancel)
        Me.Controls.Add(Me.SubStatusLabel)
        Me.Controls.Add(Me.lbVhData_Chg_Send)
        Me.Controls.Add(Me.srviewS_Cust_Fuel_dw)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.lb_gochange_opt_Name22224)
        Me.Controls.Add(Me.SettingsGrid)
        Me.Controls.Add(Me.lb_gochange_opt_Name22225)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.lb_gochange_opt_Name222226)
        Me.Controls.Add(Me.RateGrid)
        Me.Controls.Add(Me.lb_gochange_opt_Name222227)
        Me.Controls.Add(Me.lb_gochange_opt_Name22222221)
        Me.Controls.Add(Me.lb_gochange_opt_Name2222222)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.RateMaskBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.SaveAllButton)
        Me.Controls.Add(Me.DateMaskBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.CloseAllButton)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Name = "frm_5_상점_거리요금제설정2020"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_2_상점_상세정보"
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        Me.MainTabs.ResumeLayout(False)
        Me.RateTab.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.HeaderPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.RateWorkGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FeeTab.ResumeLayout(False)
        CType(Me.D1_mn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.pnl_Price.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.srviewS_Cust_Distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.srviewS_Cust_Fuel_dw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportContextMenu.ResumeLayout(False)
        Me.SettingsPanel.ResumeLayout(False)
        Me.RatePanel.ResumeLayout(False)
        CType(Me.RateListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private _components As System.ComponentModel.IContainer

    Friend RateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ModeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LimitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SurchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndexColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SortColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents RateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents BaseFeeInput As NumberInputControl.NumberInput
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents DistanceFeeInput As NumberInputControl.NumberInput
    Friend WithEvents DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents FeeLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents SurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents DiscountInput As NumberInputControl.NumberInput
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents SettingsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents RateTab As System.Windows.Forms.TabPage
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents AmountRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PercentRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents RateWorkGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DistanceViewButton As System.Windows.Forms.Button
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BaseFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionSurchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZoneColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents SectionRangeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave_Distance As System.Windows.Forms.Button
    Friend WithEvents btnDelete_Distance As System.Windows.Forms.Button
    Friend WithEvents FeeTab As System.Windows.Forms.TabPage
    Friend WithEvents D1_mn As System.Windows.Forms.DataGridView
    Friend WithEvents D1_TRX_CD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D1_FROM_DT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D1_TO_DT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents pnl_Price As System.Windows.Forms.Panel
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HistoryDistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryLimitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryDeleteButton As System.Windows.Forms.Button
    Friend WithEvents HistorySaveButton As System.Windows.Forms.Button
    Friend WithEvents HistoryAddButton As System.Windows.Forms.Button
    Friend WithEvents money As System.Windows.Forms.WebBrowser
    Friend WithEvents volume As System.Windows.Forms.WebBrowser
    Friend WithEvents lb_gochange_opt_Name1 As System.Windows.Forms.Label
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name22224 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name22225 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name222226 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name222227 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name2222222 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name22222221 As System.Windows.Forms.Label
    Friend WithEvents lb_gochange_opt_Name222222211 As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents srviewS_Cust_Distance As System.Windows.Forms.DataGridView
    Friend WithEvents DistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RangeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnCheck_Invoice_Cancel As System.Windows.Forms.Button
    Friend WithEvents btnCheck_Invoice_Redo As System.Windows.Forms.Button
    Friend WithEvents btnInsert_Empty As System.Windows.Forms.Button
    Friend WithEvents srviewS_Cust_Fuel_dw As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbVhData_Chg_Send As System.Windows.Forms.Label
    Friend WithEvents SubStatusLabel As System.Windows.Forms.Label
    Friend WithEvents ExportContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAllButton As System.Windows.Forms.Button
    Friend WithEvents CloseAllButton As System.Windows.Forms.Button
    Friend WithEvents SettingsPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsNoteLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsTotalLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsUnitLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsHintLabel As System.Windows.Forms.Label
    Friend WithEvents RatePanel As System.Windows.Forms.Panel
    Friend WithEvents RateListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents NoticeButton As System.Windows.Forms.Button
    Friend WithEvents NoticeHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeFooterLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
End Class
End Namespace
