Namespace ZENNENO
Partial Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.DistanceFeeBox = New System.Windows.Forms.MaskedTextBox()
        Me.DistanceLabel = New System.Windows.Forms.Label()
        Me.FeeBox = New System.Windows.Forms.MaskedTextBox()
        Me.AddRowButton = New System.Windows.Forms.Button()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.StoreApplyButton = New System.Windows.Forms.Button()
        Me.SettingsTabs = New System.Windows.Forms.TabControl()
        Me.RangeTab = New System.Windows.Forms.TabPage()
        Me.DistanceTab = New System.Windows.Forms.TabPage()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.GridPanel = New System.Windows.Forms.Panel()
        Me.SummaryGrid = New System.Windows.Forms.DataGridView()
        Me.DistanceSelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DistanceNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitComboColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MinDistanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxDistanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SummaryFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SummaryRemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZoneGrid2 = New System.Windows.Forms.DataGridView()
        Me.MoveUpButton = New System.Windows.Forms.Button()
        Me.ReportBrowser = New System.Windows.Forms.WebBrowser()
        Me.DistanceAddButton = New System.Windows.Forms.Button()
        Me.DeliveryTab = New System.Windows.Forms.TabPage()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.PriceGrid = New System.Windows.Forms.DataGridView()
        Me.FeeGrid = New System.Windows.Forms.DataGridView()
        Me.DistanceColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FeeColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LimitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.HelpBrowser = New System.Windows.Forms.WebBrowser()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.CategoryDeleteButton = New System.Windows.Forms.Button()
        Me.StoreGrid = New System.Windows.Forms.DataGridView()
        Me.StoreCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SurchargeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZoneGrid3 = New System.Windows.Forms.DataGridView()
        Me.DistanceGrid = New System.Windows.Forms.DataGridView()
        Me.ActiveColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ChargeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.CloseFormButton = New System.Windows.Forms.Button()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LimitColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaseFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveryTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReasonColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutOfRangeColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ExceptionGrid = New System.Windows.Forms.DataGridView()
        Me.ZoneLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.DeductionLabel = New System.Windows.Forms.Label()
        Me.SearchBox2 = New System.Windows.Forms.TextBox()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.CheckSettingsButton = New System.Windows.Forms.Button()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SaveButton2 = New System.Windows.Forms.Button()
        Me.RateGrid = New System.Windows.Forms.DataGridView()
        Me.ZoneGrid = New System.Windows.Forms.DataGridView()
        Me.DeliveryAreaCombo = New System.Windows.Forms.ComboBox()
        Me.DistanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnabledColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BaseFeeGrid = New System.Windows.Forms.DataGridView()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RegionGrid = New System.Windows.Forms.DataGridView()
        Me.SummaryGrid2 = New System.Windows.Forms.DataGridView()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.MapPanel = New System.Windows.Forms.Panel()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ResetButton2 = New System.Windows.Forms.Button()
        Me.ChartPanel = New System.Windows.Forms.Panel()
        Me.NoteBox = New System.Windows.Forms.RichTextBox()
        Me.SettingsTabs.SuspendLayout()
        Me.DistanceTab.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.GridPanel.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoneGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DeliveryTab.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.PriceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoneGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DistanceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        CType(Me.ExceptionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoneGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaseFeeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MapPanel.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChartPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(893, 733)
        Me.SaveButton.Name = "Button182"
        Me.SaveButton.Size = New System.Drawing.Size(104, 27)
        Me.SaveButton.TabIndex = 112
        Me.SaveButton.Text = "배달주문 저장"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(309, 734)
        Me.CancelButton.Name = "btn_추가"
        Me.CancelButton.Size = New System.Drawing.Size(83, 27)
        Me.CancelButton.TabIndex = 110
        Me.CancelButton.Text = "+행 복사"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'DistanceFeeBox
        '
        Me.DistanceFeeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DistanceFeeBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DistanceFeeBox.Location = New System.Drawing.Point(82, 735)
        Me.DistanceFeeBox.Mask = "000000"
        Me.DistanceFeeBox.Name = "edt_매장"
        Me.DistanceFeeBox.Size = New System.Drawing.Size(95, 25)
        Me.DistanceFeeBox.TabIndex = 106
        '
        'DistanceLabel
        '
        Me.DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DistanceLabel.AutoSize = True
        Me.DistanceLabel.Location = New System.Drawing.Point(178, 743)
        Me.DistanceLabel.Name = "Label280"
        Me.DistanceLabel.Size = New System.Drawing.Size(29, 12)
        Me.DistanceLabel.TabIndex = 109
        Me.DistanceLabel.Text = "매장"
        '
        'FeeBox
        '
        Me.FeeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FeeBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FeeBox.Location = New System.Drawing.Point(210, 735)
        Me.FeeBox.Mask = "00000000000000000"
        Me.FeeBox.Name = "edt_매장명"
        Me.FeeBox.Size = New System.Drawing.Size(91, 25)
        Me.FeeBox.TabIndex = 108
        '
        'AddRowButton
        '
        Me.AddRowButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddRowButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddRowButton.Location = New System.Drawing.Point(4, 735)
        Me.AddRowButton.Name = "btn_상점구분휴대폰번호_추가"
        Me.AddRowButton.Size = New System.Drawing.Size(79, 25)
        Me.AddRowButton.TabIndex = 107
        Me.AddRowButton.Text = "+행 추가"
        Me.AddRowButton.UseVisualStyleBackColor = False
        '
        'HelpLabel
        '
        Me.HelpLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.HelpLabel.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.White
        Me.HelpLabel.Location = New System.Drawing.Point(3, 3)
        Me.HelpLabel.Name = "Label283"
        Me.HelpLabel.Size = New System.Drawing.Size(1206, 35)
        Me.HelpLabel.TabIndex = 114
        Me.HelpLabel.Text = "거리요금제 설정 new 2020"
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.BackColor = System.Drawing.Color.Black
        Me.ResetButton.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResetButton.ForeColor = System.Drawing.Color.White
        Me.ResetButton.Location = New System.Drawing.Point(338, 251)
        Me.ResetButton.Name = "Button184"
        Me.ResetButton.Size = New System.Drawing.Size(130, 39)
        Me.ResetButton.TabIndex = 117
        Me.ResetButton.Text = "수령지 좌표 설정"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'StoreApplyButton
        '
        Me.StoreApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreApplyButton.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreApplyButton.Location = New System.Drawing.Point(328, 547)
        Me.StoreApplyButton.Name = "btn_적용"
        Me.StoreApplyButton.Size = New System.Drawing.Size(157, 48)
        Me.StoreApplyButton.TabIndex = 117
        Me.StoreApplyButton.Text = "변경내역 매장 적용"
        Me.StoreApplyButton.UseVisualStyleBackColor = False
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Controls.Add(Me.RangeTab)
        Me.SettingsTabs.Controls.Add(Me.DistanceTab)
        Me.SettingsTabs.Controls.Add(Me.DeliveryTab)
        Me.SettingsTabs.Location = New System.Drawing.Point(1147, 12)
        Me.SettingsTabs.Name = "TabControl4"
        Me.SettingsTabs.SelectedIndex = 0
        Me.SettingsTabs.Size = New System.Drawing.Size(134, 613)
        Me.SettingsTabs.TabIndex = 124
        '
        'RangeTab
        '
        Me.RangeTab.Location = New System.Drawing.Point(4, 22)
        Me.RangeTab.Name = "TabPage7"
        Me.RangeTab.Size = New System.Drawing.Size(126, 587)
        Me.RangeTab.TabIndex = 3
        Me.RangeTab.Text = "미설정거리"
        Me.RangeTab.UseVisualStyleBackColor = True
        '
        'DistanceTab
        '
        Me.DistanceTab.BackColor = System.Drawing.Color.White
        Me.DistanceTab.Controls.Add(Me.FooterPanel)
        Me.DistanceTab.Location = New System.Drawing.Point(4, 22)
        Me.DistanceTab.Name = "TabPage8"
        Me.DistanceTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DistanceTab.Size = New System.Drawing.Size(126, 587)
        Me.DistanceTab.TabIndex = 0
        Me.DistanceTab.Text = "해당지역거리"
        Me.DistanceTab.UseVisualStyleBackColor = True
        '
        'FooterPanel
        '
        Me.FooterPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterPanel.Controls.Add(Me.GridPanel)
        Me.FooterPanel.Location = New System.Drawing.Point(2, 6)
        Me.FooterPanel.Name = "Panel2951"
        Me.FooterPanel.Size = New System.Drawing.Size(115, 578)
        Me.FooterPanel.TabIndex = 120
        '
        'GridPanel
        '
        Me.GridPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GridPanel.Controls.Add(Me.SummaryGrid)
        Me.GridPanel.Controls.Add(Me.ZoneGrid2)
        Me.GridPanel.Controls.Add(Me.MoveUpButton)
        Me.GridPanel.Controls.Add(Me.ReportBrowser)
        Me.GridPanel.Controls.Add(Me.DistanceAddButton)
        Me.GridPanel.Location = New System.Drawing.Point(3, 3)
        Me.GridPanel.Name = "Panel296"
        Me.GridPanel.Size = New System.Drawing.Size(109, 573)
        Me.GridPanel.TabIndex = 119
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToResizeColumns = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        Me.SummaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = "g"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SummaryGrid.ColumnHeadersHeight = 28
        Me.SummaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.SummaryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DistanceSelectColumn, Me.DistanceNameColumn, Me.AmountColumn, Me.UnitComboColumn, Me.MinDistanceColumn, Me.MaxDistanceColumn, Me.SummaryFeeColumn, Me.SummaryRemarkColumn})
        Me.SummaryGrid.Location = New System.Drawing.Point(-134, 43)
        Me.SummaryGrid.Name = "DB_LIST_거리"
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SummaryGrid.RowTemplate.Height = 23
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SummaryGrid.Size = New System.Drawing.Size(238, 520)
        Me.SummaryGrid.TabIndex = 164
        '
        'DistanceSelectColumn
        '
        Me.DistanceSelectColumn.HeaderText = "선택"
        Me.DistanceSelectColumn.Name = "ch거리"
        Me.DistanceSelectColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DistanceSelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DistanceSelectColumn.Width = 70
        '
        'DistanceNameColumn
        '
        Me.DistanceNameColumn.HeaderText = "거리"
        Me.DistanceNameColumn.Name = "_2"
        Me.DistanceNameColumn.ReadOnly = True
        Me.DistanceNameColumn.Width = 50
        '
        'AmountColumn
        '
        Me.AmountColumn.HeaderText = "사용유무"
        Me.AmountColumn.Name = "_3"
        '
        'UnitComboColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UnitComboColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.UnitComboColumn.HeaderText = "단위"
        Me.UnitComboColumn.Items.AddRange(New Object() {"Km", "m"})
        Me.UnitComboColumn.Name = "거리구분"
        Me.UnitComboColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UnitComboColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.UnitComboColumn.Visible = False
        Me.UnitComboColumn.Width = 50
        '
        'MinDistanceColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "C0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.MinDistanceColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.MinDistanceColumn.HeaderText = "배달요금"
        Me.MinDistanceColumn.Name = "_4"
        Me.MinDistanceColumn.ReadOnly = True
        Me.MinDistanceColumn.Visible = False
        Me.MinDistanceColumn.Width = 55
        '
        'MaxDistanceColumn
        '
        Me.MaxDistanceColumn.HeaderText = "요금DB"
        Me.MaxDistanceColumn.Name = "_5"
        Me.MaxDistanceColumn.Visible = False
        '
        'SummaryFeeColumn
        '
        Me.SummaryFeeColumn.HeaderText = "서브"
        Me.SummaryFeeColumn.Name = "_6"
        Me.SummaryFeeColumn.Visible = False
        '
        'SummaryRemarkColumn
        '
        Me.SummaryRemarkColumn.HeaderText = "메모"
        Me.SummaryRemarkColumn.Name = "_11"
        Me.SummaryRemarkColumn.Visible = False
        '
        'ZoneGrid2
        '
        Me.ZoneGrid2.AllowUserToAddRows = False
        Me.ZoneGrid2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ZoneGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ZoneGrid2.Location = New System.Drawing.Point(61, 247)
        Me.ZoneGrid2.Name = "WebControl4"
        Me.ZoneGrid2.RowHeadersVisible = False
        Me.ZoneGrid2.RowTemplate.Height = 23
        Me.ZoneGrid2.Size = New System.Drawing.Size(270, 221)
        Me.ZoneGrid2.TabIndex = 126
        Me.ZoneGrid2.Visible = False
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveUpButton.BackColor = System.Drawing.Color.OliveDrab
        Me.MoveUpButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MoveUpButton.ForeColor = System.Drawing.Color.White
        Me.MoveUpButton.Location = New System.Drawing.Point(-134, 5)
        Me.MoveUpButton.Name = "Button25"
        Me.MoveUpButton.Size = New System.Drawing.Size(149, Flag32)
        Me.MoveUpButton.TabIndex = 161
        Me.MoveUpButton.Text = "거리자동계산(서브)"
        Me.MoveUpButton.UseVisualStyleBackColor = False
        '
        'ReportBrowser
        '
        Me.ReportBrowser.AllowWebBrowserDrop = False
        Me.ReportBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportBrowser.IsWebBrowserContextMenuEnabled = False
        Me.ReportBrowser.Location = New System.Drawing.Point(3, 5)
        Me.ReportBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.ReportBrowser.Name = "wb_4"
        Me.ReportBrowser.ScriptErrorsSuppressed = True
        Me.ReportBrowser.ScrollBarsEnabled = False
        Me.ReportBrowser.Size = New System.Drawing.Size(20, 558)
        Me.ReportBrowser.TabIndex = 163
        '
        'DistanceAddButton
        '
        Me.DistanceAddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DistanceAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.DistanceAddButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DistanceAddButton.ForeColor = System.Drawing.Color.White
        Me.DistanceAddButton.Location = New System.Drawing.Point(27, 5)
        Me.DistanceAddButton.Name = "btn_거리_추가"
        Me.DistanceAddButton.Size = New System.Drawing.Size(77, Flag32)
        Me.DistanceAddButton.TabIndex = 161
        Me.DistanceAddButton.Text = "+행 추가"
        Me.DistanceAddButton.UseVisualStyleBackColor = False
        '
        'DeliveryTab
        '
        Me.DeliveryTab.Controls.Add(Me.ButtonPanel)
        Me.DeliveryTab.Controls.Add(Me.PreviewBrowser)
        Me.DeliveryTab.Location = New System.Drawing.Point(4, 22)
        Me.DeliveryTab.Name = "TabPage53"
        Me.DeliveryTab.Size = New System.Drawing.Size(126, 587)
        Me.DeliveryTab.TabIndex = 2
        Me.DeliveryTab.Text = "기사별콤보보기"
        Me.DeliveryTab.UseVisualStyleBackColor = True
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ButtonPanel.Controls.Add(Me.PriceGrid)
        Me.ButtonPanel.Controls.Add(Me.FeeGrid)
        Me.ButtonPanel.Controls.Add(Me.ImportButton)
        Me.ButtonPanel.Controls.Add(Me.ExportButton)
        Me.ButtonPanel.Controls.Add(Me.RefreshButton)
        Me.ButtonPanel.Controls.Add(Me.HelpBrowser)
        Me.ButtonPanel.Location = New System.Drawing.Point(5, 3)
        Me.ButtonPanel.Name = "Panel210"
        Me.ButtonPanel.Size = New System.Drawing.Size(0, 581)
        Me.ButtonPanel.TabIndex = 160
        '
        'PriceGrid
        '
        Me.PriceGrid.AllowUserToAddRows = False
        Me.PriceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PriceGrid.Location = New System.Drawing.Point(3, 417)
        Me.PriceGrid.Name = "PriceGrid"
        Me.PriceGrid.RowTemplate.Height = 23
        Me.PriceGrid.Size = New System.Drawing.Size(117, 109)
        Me.PriceGrid.TabIndex = 164
        Me.PriceGrid.Visible = False
        '
        'FeeGrid
        '
        Me.FeeGrid.AllowUserToAddRows = False
        Me.FeeGrid.AllowUserToResizeColumns = False
        Me.FeeGrid.AllowUserToResizeRows = False
        Me.FeeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FeeGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.Format = ""
        DataGridViewCellStyle4.NullValue = ""
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FeeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.FeeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FeeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DistanceColumn2, Me.FeeColumn2, Me.RemarkColumn, Me.LimitColumn})
        Me.FeeGrid.Location = New System.Drawing.Point(-149, 42)
        Me.FeeGrid.Name = "FeeGrid"
        Me.FeeGrid.ReadOnly = True
        Me.FeeGrid.RowHeadersVisible = False
        Me.FeeGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FeeGrid.RowTemplate.Height = 23
        Me.FeeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FeeGrid.Size = New System.Drawing.Size(157, 534)
        Me.FeeGrid.TabIndex = 162
        '
        'DistanceColumn2
        '
        Me.DistanceColumn2.HeaderText = ""
        Me.DistanceColumn2.Name = "DistanceColumn2"
        Me.DistanceColumn2.ReadOnly = True
        Me.DistanceColumn2.Width = 75
        '
        'FeeColumn2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = ""
        DataGridViewCellStyle5.NullValue = ""
        Me.FeeColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.FeeColumn2.HeaderText = ""
        Me.FeeColumn2.Name = "FeeColumn2"
        Me.FeeColumn2.ReadOnly = True
        Me.FeeColumn2.Width = 79
        '
        'RemarkColumn
        '
        Me.RemarkColumn.HeaderText = ""
        Me.RemarkColumn.Name = "RemarkColumn"
        Me.RemarkColumn.ReadOnly = True
        Me.RemarkColumn.Visible = False
        '
        'LimitColumn
        '
        Me.LimitColumn.HeaderText = ""
        Me.LimitColumn.Name = "LimitColumn"
        Me.LimitColumn.ReadOnly = True
        Me.LimitColumn.Visible = False
        '
        'ImportButton
        '
        Me.ImportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.ImportButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ImportButton.ForeColor = System.Drawing.Color.White
        Me.ImportButton.Location = New System.Drawing.Point(-44, 7)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(53, Flag32)
        Me.ImportButton.TabIndex = 161
        Me.ImportButton.Text = ""
        Me.ImportButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ExportButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.White
        Me.ExportButton.Location = New System.Drawing.Point(-96, 7)
        Me.ExportButton.Name = "Button7이동"
        Me.ExportButton.Size = New System.Drawing.Size(53, Flag32)
        Me.ExportButton.TabIndex = 161
        Me.ExportButton.Text = "서브7"
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.RefreshButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RefreshButton.ForeColor = System.Drawing.Color.White
        Me.RefreshButton.Location = New System.Drawing.Point(-149, 7)
        Me.RefreshButton.Name = "Button125"
        Me.RefreshButton.Size = New System.Drawing.Size(53, Flag32)
        Me.RefreshButton.TabIndex = 161
        Me.RefreshButton.Text = "서브7취합"
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'HelpBrowser
        '
        Me.HelpBrowser.AllowWebBrowserDrop = False
        Me.HelpBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpBrowser.IsWebBrowserContextMenuEnabled = False
        Me.HelpBrowser.Location = New System.Drawing.Point(3, 3)
        Me.HelpBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.HelpBrowser.Name = "Panel296_111"
        Me.HelpBrowser.ScriptErrorsSuppressed = True
        Me.HelpBrowser.ScrollBarsEnabled = False
        Me.HelpBrowser.Size = New System.Drawing.Size(30, 573)
        Me.HelpBrowser.TabIndex = 160
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.AllowWebBrowserDrop = False
        Me.PreviewBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviewBrowser.IsWebBrowserContextMenuEnabled = False
        Me.PreviewBrowser.Location = New System.Drawing.Point(3, 3)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PreviewBrowser.Name = "PreviewBrowser"
        Me.PreviewBrowser.ScriptErrorsSuppressed = True
        Me.PreviewBrowser.ScrollBarsEnabled = False
        Me.PreviewBrowser.Size = New System.Drawing.Size(20, 507)
        Me.PreviewBrowser.TabIndex = 159
        Me.PreviewBrowser.WebBrowserShortcutsEnabled = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(242, 33)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(50, 25)
        Me.CloseButton.TabIndex = 175
        Me.CloseButton.Text = ""
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SearchBox
        '
        Me.SearchBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchBox.Location = New System.Drawing.Point(73, 35)
        Me.SearchBox.Name = "TextBox1"
        Me.SearchBox.Size = New System.Drawing.Size(168, 22)
        Me.SearchBox.TabIndex = 174
        '
        'CategoryLabel
        '
        Me.CategoryLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CategoryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryLabel.Location = New System.Drawing.Point(3, 34)
        Me.CategoryLabel.Name = "Label5"
        Me.CategoryLabel.Size = New System.Drawing.Size(69, 23)
        Me.CategoryLabel.TabIndex = 173
        Me.CategoryLabel.Text = "해당시간구분"
        Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DetailGrid.Location = New System.Drawing.Point(156, 425)
        Me.DetailGrid.Name = "DB_LIST_거리별요금제사본"
        Me.DetailGrid.RowTemplate.Height = 23
        Me.DetailGrid.Size = New System.Drawing.Size(117, 109)
        Me.DetailGrid.TabIndex = 164
        Me.DetailGrid.Visible = False
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NextButton.Location = New System.Drawing.Point(6, 61)
        Me.NextButton.Name = "Button15"
        Me.NextButton.Size = New System.Drawing.Size(69, 27)
        Me.NextButton.TabIndex = 394
        Me.NextButton.Text = "불러오기"
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'CategoryDeleteButton
        '
        Me.CategoryDeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CategoryDeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CategoryDeleteButton.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CategoryDeleteButton.Location = New System.Drawing.Point(338, 380)
        Me.CategoryDeleteButton.Name = "btn_삭제"
        Me.CategoryDeleteButton.Size = New System.Drawing.Size(135, 39)
        Me.CategoryDeleteButton.TabIndex = 117
        Me.CategoryDeleteButton.Text = "분류삭제"
        Me.CategoryDeleteButton.UseVisualStyleBackColor = False
        Me.CategoryDeleteButton.Visible = False
        '
        'StoreGrid
        '
        Me.StoreGrid.AllowUserToAddRows = False
        Me.StoreGrid.AllowUserToResizeRows = False
        Me.StoreGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StoreGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.StoreGrid.ColumnHeadersHeight = 28
        Me.StoreGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.StoreGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StoreCheckColumn, Me.SurchargeColumn, Me.NoteColumn})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.StoreGrid.Location = New System.Drawing.Point(4, 59)
        Me.StoreGrid.Name = "dg_매장"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.StoreGrid.RowHeadersVisible = False
        Me.StoreGrid.RowTemplate.Height = 23
        Me.StoreGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreGrid.Size = New System.Drawing.Size(290, 551)
        Me.StoreGrid.TabIndex = 395
        '
        'StoreCheckColumn
        '
        Me.StoreCheckColumn.HeaderText = "선택"
        Me.StoreCheckColumn.Name = "Check선택"
        Me.StoreCheckColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreCheckColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.StoreCheckColumn.Width = 70
        '
        'SurchargeColumn
        '
        Me.SurchargeColumn.HeaderText = "매장명"
        Me.SurchargeColumn.Name = "col상호"
        Me.SurchargeColumn.Width = 200
        '
        'NoteColumn
        '
        Me.NoteColumn.HeaderText = "지사전화번호"
        Me.NoteColumn.Name = "col지사전화번호"
        Me.NoteColumn.Visible = False
        '
        'ZoneGrid3
        '
        Me.ZoneGrid3.AllowUserToAddRows = False
        Me.ZoneGrid3.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ZoneGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ZoneGrid3.Location = New System.Drawing.Point(23, 425)
        Me.ZoneGrid3.Name = "dg_상점구분휴대폰번호"
        Me.ZoneGrid3.RowTemplate.Height = 23
        Me.ZoneGrid3.Size = New System.Drawing.Size(117, 109)
        Me.ZoneGrid3.TabIndex = 396
        Me.ZoneGrid3.Visible = False
        '
        'DistanceGrid
        '
        Me.DistanceGrid.AllowUserToAddRows = False
        Me.DistanceGrid.AllowUserToResizeRows = False
        Me.DistanceGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DistanceGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DistanceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DistanceGrid.ColumnHeadersHeight = 28
        Me.DistanceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DistanceGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActiveColumn, Me.ChargeColumn, Me.DiscountColumn})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DistanceGrid.DefaultCellStyle = DataGridViewCellStyle10
        Me.DistanceGrid.Location = New System.Drawing.Point(23, 216)
        Me.DistanceGrid.Name = "dg_결제방식"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DistanceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DistanceGrid.RowHeadersVisible = False
        Me.DistanceGrid.RowTemplate.Height = 23
        Me.DistanceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DistanceGrid.Size = New System.Drawing.Size(233, 203)
        Me.DistanceGrid.TabIndex = 395
        Me.DistanceGrid.Visible = False
        '
        'ActiveColumn
        '
        Me.ActiveColumn.HeaderText = "선택"
        Me.ActiveColumn.Name = "Check결제설정"
        Me.ActiveColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ActiveColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ActiveColumn.Width = 70
        '
        'ChargeColumn
        '
        Me.ChargeColumn.HeaderText = "결제구분"
        Me.ChargeColumn.Name = "col결제방식"
        Me.ChargeColumn.Width = 200
        '
        'DiscountColumn
        '
        Me.DiscountColumn.HeaderText = "설명"
        Me.DiscountColumn.Name = "col결제_설명"
        Me.DiscountColumn.Visible = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.NoteBox)
        Me.ContentPanel.Controls.Add(Me.CategoryDeleteButton)
        Me.ContentPanel.Controls.Add(Me.CloseFormButton)
        Me.ContentPanel.Controls.Add(Me.InfoLabel)
        Me.ContentPanel.Controls.Add(Me.StoreApplyButton)
        Me.ContentPanel.Controls.Add(Me.TitleLabel)
        Me.ContentPanel.Controls.Add(Me.DistanceGrid)
        Me.ContentPanel.Controls.Add(Me.CategoryLabel)
        Me.ContentPanel.Controls.Add(Me.ZoneGrid3)
        Me.ContentPanel.Controls.Add(Me.ResetButton)
        Me.ContentPanel.Controls.Add(Me.DetailGrid)
        Me.ContentPanel.Controls.Add(Me.SearchBox)
        Me.ContentPanel.Controls.Add(Me.NextButton)
        Me.ContentPanel.Controls.Add(Me.CloseButton)
        Me.ContentPanel.Controls.Add(Me.StoreGrid)
        Me.ContentPanel.Location = New System.Drawing.Point(3, 39)
        Me.ContentPanel.Name = "Panel2"
        Me.ContentPanel.Size = New System.Drawing.Size(514, 615)
        Me.ContentPanel.TabIndex = 397
        '
        'CloseFormButton
        '
        Me.CloseFormButton.BackColor = System.Drawing.Color.White
        Me.CloseFormButton.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CloseFormButton.Location = New System.Drawing.Point(328, 438)
        Me.CloseFormButton.Name = "Button5"
        Me.CloseFormButton.Size = New System.Drawing.Size(157, 60)
        Me.CloseFormButton.TabIndex = 400
        Me.CloseFormButton.Text = "닫      기"
        Me.CloseFormButton.UseVisualStyleBackColor = False
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(334, 39)
        Me.InfoLabel.Name = "Label8"
        Me.InfoLabel.Size = New System.Drawing.Size(125, 15)
        Me.InfoLabel.TabIndex = 399
        Me.InfoLabel.Text = "해당주문 : 결제방식"
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(3, 2)
        Me.TitleLabel.Name = "Label9"
        Me.TitleLabel.Size = New System.Drawing.Size(511, 31)
        Me.TitleLabel.TabIndex = 397
        Me.TitleLabel.Text = "요금제 설정 ( 거리 및 시간 )"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LimitColumn2
        '
        Me.LimitColumn2.HeaderText = "종료분"
        Me.LimitColumn2.Name = "종료분"
        Me.LimitColumn2.Visible = False
        '
        'BaseFeeColumn
        '
        Me.BaseFeeColumn.HeaderText = "종료시"
        Me.BaseFeeColumn.Name = "종료시"
        Me.BaseFeeColumn.Visible = False
        '
        'DeliveryTimeColumn
        '
        Me.DeliveryTimeColumn.HeaderText = "가격구분"
        Me.DeliveryTimeColumn.Name = "가격구분"
        Me.DeliveryTimeColumn.Visible = False
        '
        'ReasonColumn
        '
        Me.ReasonColumn.HeaderText = "시작시간"
        Me.ReasonColumn.Name = "시작시"
        Me.ReasonColumn.Visible = False
        Me.ReasonColumn.Width = 50
        '
        'OrderColumn
        '
        Me.OrderColumn.HeaderText = "순번"
        Me.OrderColumn.Name = "순서"
        '
        'MemoColumn
        '
        Me.MemoColumn.HeaderText = "시작분"
        Me.MemoColumn.Name = "시작분"
        Me.MemoColumn.Width = 200
        '
        'OutOfRangeColumn
        '
        Me.OutOfRangeColumn.HeaderText = "선택"
        Me.OutOfRangeColumn.Name = "ch선택"
        Me.OutOfRangeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OutOfRangeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.OutOfRangeColumn.Width = 70
        '
        'ExceptionGrid
        '
        Me.ExceptionGrid.AllowUserToAddRows = False
        Me.ExceptionGrid.AllowUserToResizeRows = False
        Me.ExceptionGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExceptionGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExceptionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ExceptionGrid.ColumnHeadersHeight = 28
        Me.ExceptionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ExceptionGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OutOfRangeColumn, Me.MemoColumn, Me.OrderColumn, Me.ReasonColumn, Me.DeliveryTimeColumn, Me.BaseFeeColumn, Me.LimitColumn2})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ExceptionGrid.DefaultCellStyle = DataGridViewCellStyle13
        Me.ExceptionGrid.Location = New System.Drawing.Point(6, 59)
        Me.ExceptionGrid.Name = "DB_LIST_시간"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExceptionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.ExceptionGrid.RowHeadersVisible = False
        Me.ExceptionGrid.RowTemplate.Height = 23
        Me.ExceptionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ExceptionGrid.Size = New System.Drawing.Size(388, 551)
        Me.ExceptionGrid.TabIndex = 176
        '
        'ZoneLabel
        '
        Me.ZoneLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ZoneLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZoneLabel.Location = New System.Drawing.Point(5, 4)
        Me.ZoneLabel.Name = "Label23"
        Me.ZoneLabel.Size = New System.Drawing.Size(92, 23)
        Me.ZoneLabel.TabIndex = 178
        Me.ZoneLabel.Text = "해당주문 : 상호"
        Me.ZoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ApplyButton.Location = New System.Drawing.Point(637, 29)
        Me.ApplyButton.Name = "Button276"
        Me.ApplyButton.Size = New System.Drawing.Size(50, 25)
        Me.ApplyButton.TabIndex = 175
        Me.ApplyButton.Text = "조회"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'DeductionLabel
        '
        Me.DeductionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeductionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeductionLabel.Location = New System.Drawing.Point(5, 28)
        Me.DeductionLabel.Name = "Label118"
        Me.DeductionLabel.Size = New System.Drawing.Size(92, 23)
        Me.DeductionLabel.TabIndex = 178
        Me.DeductionLabel.Text = "해당주문공제내역"
        Me.DeductionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchBox2
        '
        Me.SearchBox2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchBox2.Location = New System.Drawing.Point(97, 5)
        Me.SearchBox2.Name = "txt_해당주문별공제내역보기"
        Me.SearchBox2.Size = New System.Drawing.Size(218, 22)
        Me.SearchBox2.TabIndex = 179
        '
        'ValueTextBox
        '
        Me.ValueTextBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ValueTextBox.Location = New System.Drawing.Point(468, 31)
        Me.ValueTextBox.Name = "wb_2"
        Me.ValueTextBox.Size = New System.Drawing.Size(168, 22)
        Me.ValueTextBox.TabIndex = 174
        '
        'CheckSettingsButton
        '
        Me.CheckSettingsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckSettingsButton.Location = New System.Drawing.Point(319, 4)
        Me.CheckSettingsButton.Name = "Button6"
        Me.CheckSettingsButton.Size = New System.Drawing.Size(58, 25)
        Me.CheckSettingsButton.TabIndex = 180
        Me.CheckSettingsButton.Text = "설정확인"
        Me.CheckSettingsButton.UseVisualStyleBackColor = False
        '
        'CancelButton2
        '
        Me.CancelButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton2.Location = New System.Drawing.Point(319, 28)
        Me.CancelButton2.Name = "Button7"
        Me.CancelButton2.Size = New System.Drawing.Size(58, 25)
        Me.CancelButton2.TabIndex = 180
        Me.CancelButton2.Text = "주문보기"
        Me.CancelButton2.UseVisualStyleBackColor = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.Location = New System.Drawing.Point(398, 30)
        Me.StatusLabel.Name = "wb_3"
        Me.StatusLabel.Size = New System.Drawing.Size(69, 23)
        Me.StatusLabel.TabIndex = 173
        Me.StatusLabel.Text = "요금항목"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveButton2
        '
        Me.SaveButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton2.Location = New System.Drawing.Point(7, 60)
        Me.SaveButton2.Name = "btn_결제방식저장"
        Me.SaveButton2.Size = New System.Drawing.Size(68, 27)
        Me.SaveButton2.TabIndex = 395
        Me.SaveButton2.Text = "내역저장"
        Me.SaveButton2.UseVisualStyleBackColor = False
        '
        'RateGrid
        '
        Me.RateGrid.AllowUserToAddRows = False
        Me.RateGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RateGrid.Location = New System.Drawing.Point(69, 496)
        Me.RateGrid.Name = "DB_LIST_거리별요금설정"
        Me.RateGrid.RowTemplate.Height = 23
        Me.RateGrid.Size = New System.Drawing.Size(161, 57)
        Me.RateGrid.TabIndex = 164
        Me.RateGrid.Visible = False
        '
        'ZoneGrid
        '
        Me.ZoneGrid.AllowUserToAddRows = False
        Me.ZoneGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ZoneGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ZoneGrid.Location = New System.Drawing.Point(236, 408)
        Me.ZoneGrid.Name = "ZoneGrid"
        Me.ZoneGrid.RowTemplate.Height = 23
        Me.ZoneGrid.Size = New System.Drawing.Size(117, 109)
        Me.ZoneGrid.TabIndex = 396
        Me.ZoneGrid.Visible = False
        '
        'DeliveryAreaCombo
        '
        Me.DeliveryAreaCombo.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeliveryAreaCombo.FormattingEnabled = True
        Me.DeliveryAreaCombo.Location = New System.Drawing.Point(97, 29)
        Me.DeliveryAreaCombo.Name = "ComboBox8"
        Me.DeliveryAreaCombo.Size = New System.Drawing.Size(217, FlagDefaultMask)
        Me.DeliveryAreaCombo.TabIndex = 8011
        '
        'DistanceColumn
        '
        Me.DistanceColumn.HeaderText = "메모"
        Me.DistanceColumn.Name = "Column6"
        Me.DistanceColumn.Visible = False
        '
        'FeeColumn
        '
        Me.FeeColumn.HeaderText = "거리구분"
        Me.FeeColumn.Name = "Column20"
        Me.FeeColumn.Width = 200
        '
        'EnabledColumn
        '
        Me.EnabledColumn.HeaderText = "선택"
        Me.EnabledColumn.Name = "ch이륜차운행"
        Me.EnabledColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EnabledColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EnabledColumn.Width = 70
        '
        'BaseFeeGrid
        '
        Me.BaseFeeGrid.AllowUserToAddRows = False
        Me.BaseFeeGrid.AllowUserToResizeRows = False
        Me.BaseFeeGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BaseFeeGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BaseFeeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.BaseFeeGrid.ColumnHeadersHeight = 28
        Me.BaseFeeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.BaseFeeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EnabledColumn, Me.FeeColumn, Me.DistanceColumn})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BaseFeeGrid.DefaultCellStyle = DataGridViewCellStyle16
        Me.BaseFeeGrid.Location = New System.Drawing.Point(398, 59)
        Me.BaseFeeGrid.Name = "DB_LIST_기본배달요금설정"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BaseFeeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.BaseFeeGrid.RowHeadersVisible = False
        Me.BaseFeeGrid.RowTemplate.Height = 23
        Me.BaseFeeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.BaseFeeGrid.Size = New System.Drawing.Size(289, 521)
        Me.BaseFeeGrid.TabIndex = 8012
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = "메모"
        Me.NameColumn.Name = "Column2"
        Me.NameColumn.Visible = False
        '
        'PriceColumn
        '
        Me.PriceColumn.HeaderText = "면허구분"
        Me.PriceColumn.Name = "Column1"
        Me.PriceColumn.Width = 200
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = "선택"
        Me.SelectColumn.Name = "CheckBox2"
        Me.SelectColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SelectColumn.Width = 70
        '
        'RegionGrid
        '
        Me.RegionGrid.AllowUserToAddRows = False
        Me.RegionGrid.AllowUserToResizeRows = False
        Me.RegionGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RegionGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RegionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.RegionGrid.ColumnHeadersHeight = 28
        Me.RegionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RegionGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.PriceColumn, Me.NameColumn})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RegionGrid.DefaultCellStyle = DataGridViewCellStyle19
        Me.RegionGrid.Location = New System.Drawing.Point(402, 311)
        Me.RegionGrid.Name = "DB_LIST_시간별요금설정"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RegionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.RegionGrid.RowHeadersVisible = False
        Me.RegionGrid.RowTemplate.Height = 23
        Me.RegionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RegionGrid.Size = New System.Drawing.Size(286, 110)
        Me.RegionGrid.TabIndex = 181
        Me.RegionGrid.Visible = False
        '
        'SummaryGrid2
        '
        Me.SummaryGrid2.AllowUserToAddRows = False
        Me.SummaryGrid2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SummaryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SummaryGrid2.Location = New System.Drawing.Point(548, 196)
        Me.SummaryGrid2.Name = "SummaryGrid2"
        Me.SummaryGrid2.RowTemplate.Height = 23
        Me.SummaryGrid2.Size = New System.Drawing.Size(117, 109)
        Me.SummaryGrid2.TabIndex = 396
        Me.SummaryGrid2.Visible = False
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddButton.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddButton.Location = New System.Drawing.Point(400, 584)
        Me.AddButton.Name = "btn_삭제2"
        Me.AddButton.Size = New System.Drawing.Size(197, 24)
        Me.AddButton.TabIndex = 117
        Me.AddButton.Text = "선택행 삭제"
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeleteButton.Location = New System.Drawing.Point(400, 61)
        Me.DeleteButton.Name = "btn_설정분류_추가"
        Me.DeleteButton.Size = New System.Drawing.Size(68, 26)
        Me.DeleteButton.TabIndex = 396
        Me.DeleteButton.Text = "분류 추가"
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'MapPanel
        '
        Me.MapPanel.Controls.Add(Me.HistoryGrid)
        Me.MapPanel.Controls.Add(Me.RateGrid)
        Me.MapPanel.Controls.Add(Me.SaveButton2)
        Me.MapPanel.Controls.Add(Me.ResetButton2)
        Me.MapPanel.Controls.Add(Me.DeleteButton)
        Me.MapPanel.Controls.Add(Me.ZoneLabel)
        Me.MapPanel.Controls.Add(Me.AddButton)
        Me.MapPanel.Controls.Add(Me.ExceptionGrid)
        Me.MapPanel.Controls.Add(Me.SummaryGrid2)
        Me.MapPanel.Controls.Add(Me.ApplyButton)
        Me.MapPanel.Controls.Add(Me.RegionGrid)
        Me.MapPanel.Controls.Add(Me.DeductionLabel)
        Me.MapPanel.Controls.Add(Me.BaseFeeGrid)
        Me.MapPanel.Controls.Add(Me.SearchBox2)
        Me.MapPanel.Controls.Add(Me.DeliveryAreaCombo)
        Me.MapPanel.Controls.Add(Me.ValueTextBox)
        Me.MapPanel.Controls.Add(Me.ZoneGrid)
        Me.MapPanel.Controls.Add(Me.CheckSettingsButton)
        Me.MapPanel.Controls.Add(Me.CancelButton2)
        Me.MapPanel.Controls.Add(Me.StatusLabel)
        Me.MapPanel.Location = New System.Drawing.Point(523, 41)
        Me.MapPanel.Name = "Panel17"
        Me.MapPanel.Size = New System.Drawing.Size(691, 613)
        Me.MapPanel.TabIndex = 398
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Location = New System.Drawing.Point(402, 436)
        Me.HistoryGrid.Name = "DataGridView12"
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.Size = New System.Drawing.Size(263, 109)
        Me.HistoryGrid.TabIndex = 8014
        Me.HistoryGrid.Visible = False
        '
        'ResetButton2
        '
        Me.ResetButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton2.Location = New System.Drawing.Point(398, 3)
        Me.ResetButton2.Name = "Button1"
        Me.ResetButton2.Size = New System.Drawing.Size(177, 25)
        Me.ResetButton2.TabIndex = 8013
        Me.ResetButton2.Text = "해당주문 결제방식 불러오기"
        Me.ResetButton2.UseVisualStyleBackColor = False
        '
        'ChartPanel
        '
        Me.ChartPanel.Controls.Add(Me.HelpLabel)
        Me.ChartPanel.Controls.Add(Me.ContentPanel)
        Me.ChartPanel.Controls.Add(Me.MapPanel)
        Me.ChartPanel.Location = New System.Drawing.Point(4, 2)
        Me.ChartPanel.Name = "Panel18"
        Me.ChartPanel.Size = New System.Drawing.Size(1217, 659)
        Me.ChartPanel.TabIndex = 399
        '
        'NoteBox
        '
        Me.NoteBox.BackColor = System.Drawing.Color.White
        Me.NoteBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoteBox.Location = New System.Drawing.Point(298, 59)
        Me.NoteBox.Name = "RichTextBox1"
        Me.NoteBox.ReadOnly = True
        Me.NoteBox.Size = New System.Drawing.Size(209, 187)
        Me.NoteBox.TabIndex = 401
        Me.NoteBox.Text = ""
        '
        'frm_0_설정_상점_배달불가설정_거리요금제설정2020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1240, 662)
        Me.Controls.Add(Me.ChartPanel)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.DistanceFeeBox)
        Me.Controls.Add(Me.DistanceLabel)
        Me.Controls.Add(Me.FeeBox)
        Me.Controls.Add(Me.AddRowButton)
        Me.Name = "frm_0_설정_상점_배달불가설정_거리요금제설정2020"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "거리요금제 설정 "
        Me.SettingsTabs.ResumeLayout(False)
        Me.DistanceTab.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.GridPanel.ResumeLayout(False)
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoneGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DeliveryTab.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.PriceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoneGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DistanceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.ExceptionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoneGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaseFeeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MapPanel.ResumeLayout(False)
        Me.MapPanel.PerformLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChartPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
