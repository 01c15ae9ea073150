Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_콜차감_일괄변경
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.OriginalDriverGrid = New System.Windows.Forms.DataGridView()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.CallFeeColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerCallDeductionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DailyDeductionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecordNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerCallDeductionInput = New NumberInputControl.NumberInput()
        Me.SelectAllButton = New System.Windows.Forms.Button()
        Me.DeductionTypeCombo = New System.Windows.Forms.ComboBox()
        Me.DeductionTypeLabel = New System.Windows.Forms.Label()
        Me.PerCallDeductionLabel = New System.Windows.Forms.Label()
        Me.DailyDeductionLabel = New System.Windows.Forms.Label()
        Me.DailyDeductionInput = New NumberInputControl.NumberInput()
        CType(Me.OriginalDriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(508, 640)
        Me.ExitButton.Name = "btn_종료"
        Me.ExitButton.Size = New System.Drawing.Size(69, 31)
        Me.ExitButton.TabIndex = 390
        Me.ExitButton.Text = "종  료"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'OriginalDriverGrid
        '
        Me.OriginalDriverGrid.AllowUserToAddRows = False
        Me.OriginalDriverGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OriginalDriverGrid.Location = New System.Drawing.Point(44, 521)
        Me.OriginalDriverGrid.Name = "DBG_기사원본"
        Me.OriginalDriverGrid.RowTemplate.Height = 23
        Me.OriginalDriverGrid.Size = New System.Drawing.Size(155, 58)
        Me.OriginalDriverGrid.TabIndex = 389
        Me.OriginalDriverGrid.Visible = False
        '
        'ChangeButton
        '
        Me.ChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChangeButton.Location = New System.Drawing.Point(393, 638)
        Me.ChangeButton.Name = "btn_변경"
        Me.ChangeButton.Size = New System.Drawing.Size(112, 34)
        Me.ChangeButton.TabIndex = 387
        Me.ChangeButton.Text = "일괄변경"
        Me.ChangeButton.UseVisualStyleBackColor = False
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeColumns = False
        Me.DriverGrid.AllowUserToResizeRows = False
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DriverGrid.ColumnHeadersHeight = 32
        Me.DriverGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CallFeeColumn, Me.DriverNameColumn, Me.PerCallDeductionColumn, Me.DailyDeductionColumn, Me.DeductionTypeColumn, Me.RecordNumberColumn})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.DriverGrid.Location = New System.Drawing.Point(2, 12)
        Me.DriverGrid.Name = "dbg_기사"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(575, 590)
        Me.DriverGrid.TabIndex = 388
        '
        'CallFeeColumn
        '
        Me.CallFeeColumn.HeaderText = ""
        Me.CallFeeColumn.Name = "콜비수정"
        '
        'DriverNameColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DriverNameColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DriverNameColumn.HeaderText = "기사명"
        Me.DriverNameColumn.Name = "기사_성명"
        Me.DriverNameColumn.Width = 120
        '
        'PerCallDeductionColumn
        '
        Me.PerCallDeductionColumn.HeaderText = "콜당차감"
        Me.PerCallDeductionColumn.Name = "콜당차감"
        Me.PerCallDeductionColumn.Width = 80
        '
        'DailyDeductionColumn
        '
        Me.DailyDeductionColumn.HeaderText = "일차감금액"
        Me.DailyDeductionColumn.Name = "일차감금액"
        '
        'DeductionTypeColumn
        '
        Me.DeductionTypeColumn.HeaderText = "차감유형"
        Me.DeductionTypeColumn.Name = "차감유쳥"
        Me.DeductionTypeColumn.Width = 140
        '
        'RecordNumberColumn
        '
        Me.RecordNumberColumn.HeaderText = "RECNO"
        Me.RecordNumberColumn.Name = "RECNO"
        Me.RecordNumberColumn.Visible = False
        '
        'PerCallDeductionInput
        '
        Me.PerCallDeductionInput.AcceptsReturn = True
        Me.PerCallDeductionInput.AcceptsTab = True
        Me.PerCallDeductionInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PerCallDeductionInput.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PerCallDeductionInput.Location = New System.Drawing.Point(221, 641)
        Me.PerCallDeductionInput.MaxLength = 3
        Me.PerCallDeductionInput.Name = "num_기사_전체기사_배달요금"
        Me.PerCallDeductionInput.Size = New System.Drawing.Size(85, 26)
        Me.PerCallDeductionInput.TabIndex = 391
        Me.PerCallDeductionInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PerCallDeductionInput.TextNoComma = ""
        Me.PerCallDeductionInput.Use1000Comma = True
        Me.PerCallDeductionInput.UseEnterKey = False
        Me.PerCallDeductionInput.UseFloatBelowZeroSize = 2
        Me.PerCallDeductionInput.UseFloatInput = False
        Me.PerCallDeductionInput.UseMinusInput = True
        '
        'SelectAllButton
        '
        Me.SelectAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllButton.Location = New System.Drawing.Point(7, 15)
        Me.SelectAllButton.Name = "btn_전체선택"
        Me.SelectAllButton.Size = New System.Drawing.Size(96, 28)
        Me.SelectAllButton.TabIndex = 393
        Me.SelectAllButton.Text = "전체선택/해지"
        Me.SelectAllButton.UseVisualStyleBackColor = False
        '
        'DeductionTypeCombo
        '
        Me.DeductionTypeCombo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeductionTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DeductionTypeCombo.FormattingEnabled = True
        Me.DeductionTypeCombo.Items.AddRange(New Object() {"00 : 콜비1", "01 : 콜비2"})
        Me.DeductionTypeCombo.Location = New System.Drawing.Point(6, 645)
        Me.DeductionTypeCombo.Name = "cmb_기사_배달대행차감유형"
        Me.DeductionTypeCombo.Size = New System.Drawing.Size(210, 20)
        Me.DeductionTypeCombo.TabIndex = 394
        '
        'DeductionTypeLabel
        '
        Me.DeductionTypeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeductionTypeLabel.AutoSize = True
        Me.DeductionTypeLabel.Location = New System.Drawing.Point(75, 625)
        Me.DeductionTypeLabel.Name = "Label1"
        Me.DeductionTypeLabel.Size = New System.Drawing.Size(85, 12)
        Me.DeductionTypeLabel.TabIndex = 395
        Me.DeductionTypeLabel.Text = "차감유형 변경"
        '
        'PerCallDeductionLabel
        '
        Me.PerCallDeductionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PerCallDeductionLabel.AutoSize = True
        Me.PerCallDeductionLabel.Location = New System.Drawing.Point(229, 625)
        Me.PerCallDeductionLabel.Name = "Label2"
        Me.PerCallDeductionLabel.Size = New System.Drawing.Size(57, 12)
        Me.PerCallDeductionLabel.TabIndex = 395
        Me.PerCallDeductionLabel.Text = "콜당차감"
        '
        'DailyDeductionLabel
        '
        Me.DailyDeductionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DailyDeductionLabel.AutoSize = True
        Me.DailyDeductionLabel.Location = New System.Drawing.Point(319, 625)
        Me.DailyDeductionLabel.Name = "Label3"
        Me.DailyDeductionLabel.Size = New System.Drawing.Size(65, 12)
        Me.DailyDeductionLabel.TabIndex = 395
        Me.DailyDeductionLabel.Text = "일차감금액"
        '
        'DailyDeductionInput
        '
        Me.DailyDeductionInput.AcceptsReturn = True
        Me.DailyDeductionInput.AcceptsTab = True
        Me.DailyDeductionInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DailyDeductionInput.BackColor = System.Drawing.Color.Azure
        Me.DailyDeductionInput.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DailyDeductionInput.Location = New System.Drawing.Point(309, 642)
        Me.DailyDeductionInput.MaxLength = 12
        Me.DailyDeductionInput.Name = "num_기사_전체기사_일차감금액"
        Me.DailyDeductionInput.Size = New System.Drawing.Size(79, 26)
        Me.DailyDeductionInput.TabIndex = 438
        Me.DailyDeductionInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DailyDeductionInput.TextNoComma = ""
        Me.DailyDeductionInput.Use1000Comma = True
        Me.DailyDeductionInput.UseEnterKey = False
        Me.DailyDeductionInput.UseFloatBelowZeroSize = 2
        Me.DailyDeductionInput.UseFloatInput = False
        Me.DailyDeductionInput.UseMinusInput = True
        '
        'Frm_0_설정_콜차감_일괄변경
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 674)
        Me.Controls.Add(Me.DailyDeductionInput)
        Me.Controls.Add(Me.DailyDeductionLabel)
        Me.Controls.Add(Me.PerCallDeductionLabel)
        Me.Controls.Add(Me.DeductionTypeLabel)
        Me.Controls.Add(Me.DeductionTypeCombo)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.PerCallDeductionInput)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.OriginalDriverGrid)
        Me.Controls.Add(Me.DriverGrid)
        Me.Controls.Add(Me.ChangeButton)
        Me.Name = "Frm_0_설정_콜차감_일괄변경"
        Me.Text = "콜 차감금액 일괄변경"
        CType(Me.OriginalDriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents OriginalDriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PerCallDeductionInput As NumberInputControl.NumberInput
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents DeductionTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents DeductionTypeLabel As System.Windows.Forms.Label
    Friend WithEvents PerCallDeductionLabel As System.Windows.Forms.Label
    Friend WithEvents DailyDeductionLabel As System.Windows.Forms.Label
    Friend WithEvents CallFeeColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerCallDeductionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DailyDeductionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DailyDeductionInput As NumberInputControl.NumberInput
End Class
End Namespace
