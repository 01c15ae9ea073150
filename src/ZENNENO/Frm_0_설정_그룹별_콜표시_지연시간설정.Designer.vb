Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_그룹별_콜표시_지연시간설정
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.StoreSourceGrid = New System.Windows.Forms.DataGridView()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.GroupSettingGrid = New System.Windows.Forms.DataGridView()
        Me.EditCallFeeColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CallDelayColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CallbackDelayColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectAllButton = New System.Windows.Forms.Button()
        Me.GroupCallDelayInput = New NumberInputControl.NumberInput()
        Me.GroupNameGrid = New System.Windows.Forms.DataGridView()
        Me.StoreGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StoreNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreDelayColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreGroupColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupCallDelayLabel = New System.Windows.Forms.Label()
        Me.DelaySettingGrid = New System.Windows.Forms.DataGridView()
        Me.SelectAllStoresButton = New System.Windows.Forms.Button()
        Me.StoreGroupChangeButton = New System.Windows.Forms.Button()
        Me.GroupNameLabel = New System.Windows.Forms.Label()
        Me.GroupNameTextBox = New System.Windows.Forms.TextBox()
        Me.HiddenActionButton = New System.Windows.Forms.Button()
        Me.CallDelayUnitLabel = New System.Windows.Forms.Label()
        Me.GroupCallbackDelayInput = New NumberInputControl.NumberInput()
        Me.CallbackDelayLabel = New System.Windows.Forms.Label()
        Me.CallbackDelayUnitLabel = New System.Windows.Forms.Label()
        CType(Me.StoreSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupSettingGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupNameGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelaySettingGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(862, 591)
        Me.CloseButton.Name = "btn_종료"
        Me.CloseButton.Size = New System.Drawing.Size(74, 31)
        Me.CloseButton.TabIndex = 390
        Me.CloseButton.Text = "닫기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'StoreSourceGrid
        '
        Me.StoreSourceGrid.AllowUserToAddRows = False
        Me.StoreSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StoreSourceGrid.Location = New System.Drawing.Point(45, 280)
        Me.StoreSourceGrid.Name = "DBG_상점명_ORG"
        Me.StoreSourceGrid.RowTemplate.Height = 23
        Me.StoreSourceGrid.Size = New System.Drawing.Size(155, 58)
        Me.StoreSourceGrid.TabIndex = 389
        Me.StoreSourceGrid.Visible = False
        '
        'ChangeButton
        '
        Me.ChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChangeButton.Location = New System.Drawing.Point(363, 588)
        Me.ChangeButton.Name = "btn_변경"
        Me.ChangeButton.Size = New System.Drawing.Size(93, 34)
        Me.ChangeButton.TabIndex = 387
        Me.ChangeButton.Text = "변경"
        Me.ChangeButton.UseVisualStyleBackColor = False
        '
        'GroupSettingGrid
        '
        Me.GroupSettingGrid.AllowUserToAddRows = False
        Me.GroupSettingGrid.AllowUserToResizeColumns = False
        Me.GroupSettingGrid.AllowUserToResizeRows = False
        Me.GroupSettingGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupSettingGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupSettingGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GroupSettingGrid.ColumnHeadersHeight = 40
        Me.GroupSettingGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EditCallFeeColumn, Me.GroupNameColumn, Me.CallDelayColumn, Me.CallbackDelayColumn, Me.RecNoColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GroupSettingGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.GroupSettingGrid.Location = New System.Drawing.Point(2, 12)
        Me.GroupSettingGrid.Name = "dbg_그룹설정"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GroupSettingGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GroupSettingGrid.RowHeadersVisible = False
        Me.GroupSettingGrid.RowTemplate.Height = 23
        Me.GroupSettingGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GroupSettingGrid.Size = New System.Drawing.Size(456, 569)
        Me.GroupSettingGrid.TabIndex = 388
        '
        'EditCallFeeColumn
        '
        Me.EditCallFeeColumn.HeaderText = "수정"
        Me.EditCallFeeColumn.Name = "콜비수정"
        Me.EditCallFeeColumn.Width = 80
        '
        'GroupNameColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GroupNameColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.GroupNameColumn.HeaderText = "그룹"
        Me.GroupNameColumn.Name = "그룹명"
        Me.GroupNameColumn.Width = 170
        '
        'CallDelayColumn
        '
        Me.CallDelayColumn.HeaderText = "콜지연시간"
        Me.CallDelayColumn.Name = "콜표시지연시간"
        Me.CallDelayColumn.Width = 80
        '
        'CallbackDelayColumn
        '
        Me.CallbackDelayColumn.HeaderText = "콜백지연시간"
        Me.CallbackDelayColumn.Name = "콜백표시지연시간"
        '
        'RecNoColumn
        '
        Me.RecNoColumn.HeaderText = "RECNO"
        Me.RecNoColumn.Name = "RECNO"
        Me.RecNoColumn.Visible = False
        '
        'SelectAllButton
        '
        Me.SelectAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllButton.Location = New System.Drawing.Point(4, 14)
        Me.SelectAllButton.Name = "btn_전체선택"
        Me.SelectAllButton.Size = New System.Drawing.Size(78, 38)
        Me.SelectAllButton.TabIndex = 393
        Me.SelectAllButton.Text = "전체선택"
        Me.SelectAllButton.UseVisualStyleBackColor = False
        '
        'GroupCallDelayInput
        '
        Me.GroupCallDelayInput.AcceptsReturn = True
        Me.GroupCallDelayInput.AcceptsTab = True
        Me.GroupCallDelayInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupCallDelayInput.BackColor = System.Drawing.Color.Azure
        Me.GroupCallDelayInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupCallDelayInput.Location = New System.Drawing.Point(100, 591)
        Me.GroupCallDelayInput.MaxLength = 12
        Me.GroupCallDelayInput.Name = "num_그룹콜표시지연시간"
        Me.GroupCallDelayInput.Size = New System.Drawing.Size(53, 26)
        Me.GroupCallDelayInput.TabIndex = 438
        Me.GroupCallDelayInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupCallDelayInput.TextNoComma = ""
        Me.GroupCallDelayInput.Use1000Comma = True
        Me.GroupCallDelayInput.UseEnterKey = False
        Me.GroupCallDelayInput.UseFloatBelowZeroSize = 2
        Me.GroupCallDelayInput.UseFloatInput = False
        Me.GroupCallDelayInput.UseMinusInput = True
        '
        'GroupNameGrid
        '
        Me.GroupNameGrid.AllowUserToAddRows = False
        Me.GroupNameGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GroupNameGrid.Location = New System.Drawing.Point(45, 344)
        Me.GroupNameGrid.Name = "DBG_그룹명_ORG"
        Me.GroupNameGrid.RowTemplate.Height = 23
        Me.GroupNameGrid.Size = New System.Drawing.Size(155, 58)
        Me.GroupNameGrid.TabIndex = 389
        Me.GroupNameGrid.Visible = False
        '
        'StoreGrid
        '
        Me.StoreGrid.AllowUserToAddRows = False
        Me.StoreGrid.AllowUserToResizeColumns = False
        Me.StoreGrid.AllowUserToResizeRows = False
        Me.StoreGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StoreGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.StoreGrid.ColumnHeadersHeight = 40
        Me.StoreGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.StoreNameColumn, Me.PhoneColumn, Me.StoreDelayColumn, Me.StoreGroupColumn, Me.RecColumn})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.StoreGrid.Location = New System.Drawing.Point(463, 12)
        Me.StoreGrid.Name = "DBG_상점명"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.StoreGrid.RowHeadersVisible = False
        Me.StoreGrid.RowTemplate.Height = 23
        Me.StoreGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreGrid.Size = New System.Drawing.Size(647, 569)
        Me.StoreGrid.TabIndex = 439
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = "선택"
        Me.SelectColumn.Name = "선택"
        Me.SelectColumn.Width = 80
        '
        'StoreNameColumn
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.StoreNameColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.StoreNameColumn.HeaderText = "상호"
        Me.StoreNameColumn.Name = "상호"
        Me.StoreNameColumn.Width = 200
        '
        'PhoneColumn
        '
        Me.PhoneColumn.HeaderText = "전화번호"
        Me.PhoneColumn.Name = "전화번호"
        Me.PhoneColumn.Width = 120
        '
        'StoreDelayColumn
        '
        Me.StoreDelayColumn.HeaderText = "지연시간"
        Me.StoreDelayColumn.Name = "상점지연시간"
        Me.StoreDelayColumn.Width = 130
        '
        'StoreGroupColumn
        '
        Me.StoreGroupColumn.HeaderText = "상점그룹"
        Me.StoreGroupColumn.Name = "상점그룹"
        '
        'RecColumn
        '
        Me.RecColumn.HeaderText = "REC"
        Me.RecColumn.Name = "REC"
        Me.RecColumn.Visible = False
        '
        'GroupCallDelayLabel
        '
        Me.GroupCallDelayLabel.Location = New System.Drawing.Point(2, 593)
        Me.GroupCallDelayLabel.Name = "Label1"
        Me.GroupCallDelayLabel.Size = New System.Drawing.Size(95, 23)
        Me.GroupCallDelayLabel.TabIndex = 440
        Me.GroupCallDelayLabel.Text = "그룹콜지연시간"
        Me.GroupCallDelayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DelaySettingGrid
        '
        Me.DelaySettingGrid.AllowUserToAddRows = False
        Me.DelaySettingGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DelaySettingGrid.Location = New System.Drawing.Point(45, 432)
        Me.DelaySettingGrid.Name = "DBG_지연시간설정읽어오기"
        Me.DelaySettingGrid.RowTemplate.Height = 23
        Me.DelaySettingGrid.Size = New System.Drawing.Size(155, 58)
        Me.DelaySettingGrid.TabIndex = 389
        Me.DelaySettingGrid.Visible = False
        '
        'SelectAllStoresButton
        '
        Me.SelectAllStoresButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllStoresButton.Location = New System.Drawing.Point(464, 14)
        Me.SelectAllStoresButton.Name = "btn_전체선택2"
        Me.SelectAllStoresButton.Size = New System.Drawing.Size(78, 38)
        Me.SelectAllStoresButton.TabIndex = 393
        Me.SelectAllStoresButton.Text = "전체선택"
        Me.SelectAllStoresButton.UseVisualStyleBackColor = False
        '
        'StoreGroupChangeButton
        '
        Me.StoreGroupChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StoreGroupChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreGroupChangeButton.Location = New System.Drawing.Point(744, 590)
        Me.StoreGroupChangeButton.Name = "Btn_상점그룹변경"
        Me.StoreGroupChangeButton.Size = New System.Drawing.Size(98, 34)
        Me.StoreGroupChangeButton.TabIndex = 387
        Me.StoreGroupChangeButton.Text = "상점그룹변경"
        Me.StoreGroupChangeButton.UseVisualStyleBackColor = False
        '
        'GroupNameLabel
        '
        Me.GroupNameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupNameLabel.Location = New System.Drawing.Point(493, 596)
        Me.GroupNameLabel.Name = "Label2"
        Me.GroupNameLabel.Size = New System.Drawing.Size(80, 23)
        Me.GroupNameLabel.TabIndex = 440
        Me.GroupNameLabel.Text = "그룹명칭"
        Me.GroupNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupNameTextBox
        '
        Me.GroupNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupNameTextBox.Location = New System.Drawing.Point(567, 596)
        Me.GroupNameTextBox.Name = "TXT_그룹명칭_변경"
        Me.GroupNameTextBox.Size = New System.Drawing.Size(173, 21)
        Me.GroupNameTextBox.TabIndex = 441
        '
        'HiddenActionButton
        '
        Me.HiddenActionButton.Location = New System.Drawing.Point(1055, 586)
        Me.HiddenActionButton.Name = "Button2"
        Me.HiddenActionButton.Size = New System.Drawing.Size(50, 33)
        Me.HiddenActionButton.TabIndex = 442
        Me.HiddenActionButton.Text = "추가"
        Me.HiddenActionButton.UseVisualStyleBackColor = True
        Me.HiddenActionButton.Visible = False
        '
        'CallDelayUnitLabel
        '
        Me.CallDelayUnitLabel.AutoSize = True
        Me.CallDelayUnitLabel.Location = New System.Drawing.Point(156, 598)
        Me.CallDelayUnitLabel.Name = "Label3"
        Me.CallDelayUnitLabel.Size = New System.Drawing.Size(17, 12)
        Me.CallDelayUnitLabel.TabIndex = 443
        Me.CallDelayUnitLabel.Text = "초"
        '
        'GroupCallbackDelayInput
        '
        Me.GroupCallbackDelayInput.AcceptsReturn = True
        Me.GroupCallbackDelayInput.AcceptsTab = True
        Me.GroupCallbackDelayInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupCallbackDelayInput.BackColor = System.Drawing.Color.Azure
        Me.GroupCallbackDelayInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupCallbackDelayInput.Location = New System.Drawing.Point(262, 591)
        Me.GroupCallbackDelayInput.MaxLength = 12
        Me.GroupCallbackDelayInput.Name = "num_그룹콜백표시지연시간"
        Me.GroupCallbackDelayInput.Size = New System.Drawing.Size(53, 26)
        Me.GroupCallbackDelayInput.TabIndex = 438
        Me.GroupCallbackDelayInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GroupCallbackDelayInput.TextNoComma = ""
        Me.GroupCallbackDelayInput.Use1000Comma = True
        Me.GroupCallbackDelayInput.UseEnterKey = False
        Me.GroupCallbackDelayInput.UseFloatBelowZeroSize = 2
        Me.GroupCallbackDelayInput.UseFloatInput = False
        Me.GroupCallbackDelayInput.UseMinusInput = True
        '
        'CallbackDelayLabel
        '
        Me.CallbackDelayLabel.Location = New System.Drawing.Point(202, 593)
        Me.CallbackDelayLabel.Name = "Label4"
        Me.CallbackDelayLabel.Size = New System.Drawing.Size(58, 23)
        Me.CallbackDelayLabel.TabIndex = 440
        Me.CallbackDelayLabel.Text = "콜백지연"
        Me.CallbackDelayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CallbackDelayUnitLabel
        '
        Me.CallbackDelayUnitLabel.AutoSize = True
        Me.CallbackDelayUnitLabel.Location = New System.Drawing.Point(320, 598)
        Me.CallbackDelayUnitLabel.Name = "Label5"
        Me.CallbackDelayUnitLabel.Size = New System.Drawing.Size(17, 12)
        Me.CallbackDelayUnitLabel.TabIndex = 443
        Me.CallbackDelayUnitLabel.Text = "초"
        '
        'Frm_0_설정_그룹별_콜표시_지연시간설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1117, 626)
        Me.Controls.Add(Me.CallbackDelayUnitLabel)
        Me.Controls.Add(Me.CallDelayUnitLabel)
        Me.Controls.Add(Me.HiddenActionButton)
        Me.Controls.Add(Me.GroupNameTextBox)
        Me.Controls.Add(Me.SelectAllStoresButton)
        Me.Controls.Add(Me.GroupNameLabel)
        Me.Controls.Add(Me.CallbackDelayLabel)
        Me.Controls.Add(Me.GroupCallDelayLabel)
        Me.Controls.Add(Me.GroupCallbackDelayInput)
        Me.Controls.Add(Me.StoreGrid)
        Me.Controls.Add(Me.GroupCallDelayInput)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GroupNameGrid)
        Me.Controls.Add(Me.DelaySettingGrid)
        Me.Controls.Add(Me.StoreSourceGrid)
        Me.Controls.Add(Me.StoreGroupChangeButton)
        Me.Controls.Add(Me.GroupSettingGrid)
        Me.Controls.Add(Me.ChangeButton)
        Me.Name = "Frm_0_설정_그룹별_콜표시_지연시간설정"
        Me.Text = "그룹별 지연시간 설정"
        CType(Me.StoreSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupSettingGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupNameGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelaySettingGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents StoreSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents GroupSettingGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents GroupCallDelayInput As NumberInputControl.NumberInput
    Friend WithEvents GroupNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GroupCallDelayLabel As System.Windows.Forms.Label
    Friend WithEvents DelaySettingGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectAllStoresButton As System.Windows.Forms.Button
    Friend WithEvents StoreGroupChangeButton As System.Windows.Forms.Button
    Friend WithEvents GroupNameLabel As System.Windows.Forms.Label
    Friend WithEvents GroupNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HiddenActionButton As System.Windows.Forms.Button
    Friend WithEvents CallDelayUnitLabel As System.Windows.Forms.Label
    Friend WithEvents EditCallFeeColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CallDelayColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CallbackDelayColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupCallbackDelayInput As NumberInputControl.NumberInput
    Friend WithEvents CallbackDelayLabel As System.Windows.Forms.Label
    Friend WithEvents CallbackDelayUnitLabel As System.Windows.Forms.Label
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents StoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreDelayColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreGroupColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
