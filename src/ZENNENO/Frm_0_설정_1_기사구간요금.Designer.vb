Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_1_기사구간요금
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SelectAllButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SourceGrid = New System.Windows.Forms.DataGridView()
        Me.DriverGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DriverNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Start1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.End1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deduct1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Start2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.End2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deduct2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.Deduct2Input = New NumberInputControl.NumberInput()
        Me.Deduct1Input = New NumberInputControl.NumberInput()
        Me.End1Input = New NumberInputControl.NumberInput()
        Me.End2Input = New NumberInputControl.NumberInput()
        Me.Start2Input = New NumberInputControl.NumberInput()
        Me.Start1Input = New NumberInputControl.NumberInput()
        Me.Unit1Label = New System.Windows.Forms.Label()
        Me.FareRangeTitleLabel = New System.Windows.Forms.Label()
        Me.SelectedDriverLabel = New System.Windows.Forms.Label()
        Me.DriverTitleLabel = New System.Windows.Forms.Label()
        Me.FareHeaderLabel = New System.Windows.Forms.Label()
        Me.Separator1Label = New System.Windows.Forms.Label()
        Me.Unit2Label = New System.Windows.Forms.Label()
        Me.Separator2Label = New System.Windows.Forms.Label()
        Me.Separator3Label = New System.Windows.Forms.Label()
        Me.Unit3Label = New System.Windows.Forms.Label()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SelectAllButton
        '
        Me.SelectAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectAllButton.Location = New System.Drawing.Point(0, 3)
        Me.SelectAllButton.Name = "btn_전체선택"
        Me.SelectAllButton.Size = New System.Drawing.Size(100, 33)
        Me.SelectAllButton.TabIndex = 444
        Me.SelectAllButton.Text = "전체선택"
        Me.SelectAllButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(791, 4)
        Me.CloseButton.Name = "btn_종료"
        Me.CloseButton.Size = New System.Drawing.Size(64, 49)
        Me.CloseButton.TabIndex = 442
        Me.CloseButton.Text = "나가기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SourceGrid
        '
        Me.SourceGrid.AllowUserToAddRows = False
        Me.SourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SourceGrid.Location = New System.Drawing.Point(25, 547)
        Me.SourceGrid.Name = "DBG_기사원본"
        Me.SourceGrid.RowTemplate.Height = 23
        Me.SourceGrid.Size = New System.Drawing.Size(155, 58)
        Me.SourceGrid.TabIndex = 441
        Me.SourceGrid.Visible = False
        '
        'DriverGrid
        '
        Me.DriverGrid.AllowUserToAddRows = False
        Me.DriverGrid.AllowUserToResizeColumns = False
        Me.DriverGrid.AllowUserToResizeRows = False
        Me.DriverGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DriverGrid.ColumnHeadersHeight = 32
        Me.DriverGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.DriverNameColumn, Me.Start1Column, Me.End1Column, Me.Deduct1Column, Me.Start2Column, Me.End2Column, Me.Deduct2Column})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.DriverGrid.Location = New System.Drawing.Point(0, 3)
        Me.DriverGrid.Name = "dbg_기사"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DriverGrid.RowHeadersVisible = False
        Me.DriverGrid.RowTemplate.Height = 23
        Me.DriverGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverGrid.Size = New System.Drawing.Size(865, 629)
        Me.DriverGrid.TabIndex = 440
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = ""
        Me.SelectColumn.Name = "콜비수정"
        '
        'DriverNameColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DriverNameColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DriverNameColumn.HeaderText = "기사성명"
        Me.DriverNameColumn.Name = "기사_성명"
        Me.DriverNameColumn.Width = 140
        '
        'Start1Column
        '
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Start1Column.DefaultCellStyle = DataGridViewCellStyle4
        Me.Start1Column.HeaderText = "요금시작1"
        Me.Start1Column.Name = "요금시작1"
        '
        'End1Column
        '
        DataGridViewCellStyle5.NullValue = Nothing
        Me.End1Column.DefaultCellStyle = DataGridViewCellStyle5
        Me.End1Column.HeaderText = "요금종료1"
        Me.End1Column.Name = "요금종료1"
        '
        'Deduct1Column
        '
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Deduct1Column.DefaultCellStyle = DataGridViewCellStyle6
        Me.Deduct1Column.HeaderText = "금액차감1"
        Me.Deduct1Column.Name = "금액차감1"
        '
        'Start2Column
        '
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Start2Column.DefaultCellStyle = DataGridViewCellStyle7
        Me.Start2Column.HeaderText = "요금시작2"
        Me.Start2Column.Name = "요금시작2"
        '
        'End2Column
        '
        DataGridViewCellStyle9.NullValue = Nothing
        Me.End2Column.DefaultCellStyle = DataGridViewCellStyle9
        Me.End2Column.HeaderText = "요금종료2"
        Me.End2Column.Name = "요금종료2"
        '
        'Deduct2Column
        '
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Deduct2Column.DefaultCellStyle = DataGridViewCellStyle10
        Me.Deduct2Column.HeaderText = "요금차감2"
        Me.Deduct2Column.Name = "요금차감2"
        '
        'ChangeButton
        '
        Me.ChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChangeButton.Location = New System.Drawing.Point(706, 3)
        Me.ChangeButton.Name = "btn_변경"
        Me.ChangeButton.Size = New System.Drawing.Size(85, 49)
        Me.ChangeButton.TabIndex = 6
        Me.ChangeButton.Text = "변경"
        Me.ChangeButton.UseVisualStyleBackColor = False
        '
        'BottomPanel
        '
        Me.BottomPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BottomPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BottomPanel.Controls.Add(Me.Deduct2Input)
        Me.BottomPanel.Controls.Add(Me.Deduct1Input)
        Me.BottomPanel.Controls.Add(Me.CloseButton)
        Me.BottomPanel.Controls.Add(Me.End1Input)
        Me.BottomPanel.Controls.Add(Me.End2Input)
        Me.BottomPanel.Controls.Add(Me.Start2Input)
        Me.BottomPanel.Controls.Add(Me.ChangeButton)
        Me.BottomPanel.Controls.Add(Me.Start1Input)
        Me.BottomPanel.Controls.Add(Me.Unit1Label)
        Me.BottomPanel.Controls.Add(Me.FareRangeTitleLabel)
        Me.BottomPanel.Controls.Add(Me.SelectedDriverLabel)
        Me.BottomPanel.Controls.Add(Me.DriverTitleLabel)
        Me.BottomPanel.Controls.Add(Me.FareHeaderLabel)
        Me.BottomPanel.Controls.Add(Me.Separator1Label)
        Me.BottomPanel.Controls.Add(Me.Unit2Label)
        Me.BottomPanel.Controls.Add(Me.Separator2Label)
        Me.BottomPanel.Controls.Add(Me.Separator3Label)
        Me.BottomPanel.Controls.Add(Me.Unit3Label)
        Me.BottomPanel.Location = New System.Drawing.Point(5, 638)
        Me.BottomPanel.Name = "Panel16"
        Me.BottomPanel.Size = New System.Drawing.Size(860, 61)
        Me.BottomPanel.TabIndex = 450
        '
        'Deduct2Input
        '
        Me.Deduct2Input.AcceptsReturn = True
        Me.Deduct2Input.AcceptsTab = True
        Me.Deduct2Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Deduct2Input.Location = New System.Drawing.Point(622, 31)
        Me.Deduct2Input.MaxLength = 7
        Me.Deduct2Input.Name = "txt_요금차감2"
        Me.Deduct2Input.Size = New System.Drawing.Size(50, 22)
        Me.Deduct2Input.TabIndex = 5
        Me.Deduct2Input.Text = "0"
        Me.Deduct2Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Deduct2Input.TextNoComma = Nothing
        Me.Deduct2Input.Use1000Comma = True
        Me.Deduct2Input.UseEnterKey = False
        Me.Deduct2Input.UseFloatBelowZeroSize = 2
        Me.Deduct2Input.UseFloatInput = False
        Me.Deduct2Input.UseMinusInput = True
        '
        'Deduct1Input
        '
        Me.Deduct1Input.AcceptsReturn = True
        Me.Deduct1Input.AcceptsTab = True
        Me.Deduct1Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Deduct1Input.Location = New System.Drawing.Point(329, 32)
        Me.Deduct1Input.MaxLength = 7
        Me.Deduct1Input.Name = "txt_요금차감1"
        Me.Deduct1Input.Size = New System.Drawing.Size(50, 22)
        Me.Deduct1Input.TabIndex = 2
        Me.Deduct1Input.Text = "0"
        Me.Deduct1Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Deduct1Input.TextNoComma = Nothing
        Me.Deduct1Input.Use1000Comma = True
        Me.Deduct1Input.UseEnterKey = False
        Me.Deduct1Input.UseFloatBelowZeroSize = 2
        Me.Deduct1Input.UseFloatInput = False
        Me.Deduct1Input.UseMinusInput = True
        '
        'End1Input
        '
        Me.End1Input.AcceptsReturn = True
        Me.End1Input.AcceptsTab = True
        Me.End1Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.End1Input.Location = New System.Drawing.Point(223, 32)
        Me.End1Input.MaxLength = 7
        Me.End1Input.Name = "txt_요금종료1"
        Me.End1Input.Size = New System.Drawing.Size(50, 22)
        Me.End1Input.TabIndex = 1
        Me.End1Input.Text = "999999"
        Me.End1Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.End1Input.TextNoComma = Nothing
        Me.End1Input.Use1000Comma = True
        Me.End1Input.UseEnterKey = False
        Me.End1Input.UseFloatBelowZeroSize = 2
        Me.End1Input.UseFloatInput = False
        Me.End1Input.UseMinusInput = True
        '
        'End2Input
        '
        Me.End2Input.AcceptsReturn = True
        Me.End2Input.AcceptsTab = True
        Me.End2Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.End2Input.Location = New System.Drawing.Point(516, 31)
        Me.End2Input.MaxLength = 7
        Me.End2Input.Name = "txt_요금종료2"
        Me.End2Input.Size = New System.Drawing.Size(50, 22)
        Me.End2Input.TabIndex = 4
        Me.End2Input.Text = "0"
        Me.End2Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.End2Input.TextNoComma = Nothing
        Me.End2Input.Use1000Comma = True
        Me.End2Input.UseEnterKey = False
        Me.End2Input.UseFloatBelowZeroSize = 2
        Me.End2Input.UseFloatInput = False
        Me.End2Input.UseMinusInput = True
        '
        'Start2Input
        '
        Me.Start2Input.AcceptsReturn = True
        Me.Start2Input.AcceptsTab = True
        Me.Start2Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Start2Input.Location = New System.Drawing.Point(418, 31)
        Me.Start2Input.MaxLength = 7
        Me.Start2Input.Name = "txt_요금시작2"
        Me.Start2Input.Size = New System.Drawing.Size(50, 22)
        Me.Start2Input.TabIndex = 3
        Me.Start2Input.Text = "9999999"
        Me.Start2Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Start2Input.TextNoComma = Nothing
        Me.Start2Input.Use1000Comma = True
        Me.Start2Input.UseEnterKey = False
        Me.Start2Input.UseFloatBelowZeroSize = 2
        Me.Start2Input.UseFloatInput = False
        Me.Start2Input.UseMinusInput = True
        '
        'Start1Input
        '
        Me.Start1Input.AcceptsReturn = True
        Me.Start1Input.AcceptsTab = True
        Me.Start1Input.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Start1Input.Location = New System.Drawing.Point(125, 32)
        Me.Start1Input.MaxLength = 7
        Me.Start1Input.Name = "txt_요금시작1"
        Me.Start1Input.Size = New System.Drawing.Size(50, 22)
        Me.Start1Input.TabIndex = 0
        Me.Start1Input.Text = "0"
        Me.Start1Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Start1Input.TextNoComma = Nothing
        Me.Start1Input.Use1000Comma = True
        Me.Start1Input.UseEnterKey = False
        Me.Start1Input.UseFloatBelowZeroSize = 2
        Me.Start1Input.UseFloatInput = False
        Me.Start1Input.UseMinusInput = True
        '
        'Unit1Label
        '
        Me.Unit1Label.AutoSize = True
        Me.Unit1Label.Location = New System.Drawing.Point(568, 37)
        Me.Unit1Label.Name = "Label94"
        Me.Unit1Label.Size = New System.Drawing.Size(45, 12)
        Me.Unit1Label.TabIndex = 435
        Me.Unit1Label.Text = "요금차감"
        '
        'FareRangeTitleLabel
        '
        Me.FareRangeTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FareRangeTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FareRangeTitleLabel.Location = New System.Drawing.Point(416, 5)
        Me.FareRangeTitleLabel.Name = "Label4"
        Me.FareRangeTitleLabel.Size = New System.Drawing.Size(289, 23)
        Me.FareRangeTitleLabel.TabIndex = 429
        Me.FareRangeTitleLabel.Text = "구  간  2"
        Me.FareRangeTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectedDriverLabel
        '
        Me.SelectedDriverLabel.BackColor = System.Drawing.Color.White
        Me.SelectedDriverLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectedDriverLabel.Location = New System.Drawing.Point(3, 32)
        Me.SelectedDriverLabel.Name = "Lab_선택기사"
        Me.SelectedDriverLabel.Size = New System.Drawing.Size(118, 23)
        Me.SelectedDriverLabel.TabIndex = 429
        Me.SelectedDriverLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverTitleLabel
        '
        Me.DriverTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DriverTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverTitleLabel.Location = New System.Drawing.Point(3, 5)
        Me.DriverTitleLabel.Name = "Label1"
        Me.DriverTitleLabel.Size = New System.Drawing.Size(118, 23)
        Me.DriverTitleLabel.TabIndex = 429
        Me.DriverTitleLabel.Text = "구  간  1"
        Me.DriverTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FareHeaderLabel
        '
        Me.FareHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FareHeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FareHeaderLabel.Location = New System.Drawing.Point(124, 5)
        Me.FareHeaderLabel.Name = "Label88"
        Me.FareHeaderLabel.Size = New System.Drawing.Size(288, 23)
        Me.FareHeaderLabel.TabIndex = 429
        Me.FareHeaderLabel.Text = "구  간  2"
        Me.FareHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Separator1Label
        '
        Me.Separator1Label.AutoSize = True
        Me.Separator1Label.Location = New System.Drawing.Point(275, 35)
        Me.Separator1Label.Name = "Label91"
        Me.Separator1Label.Size = New System.Drawing.Size(45, 12)
        Me.Separator1Label.TabIndex = 435
        Me.Separator1Label.Text = "요금차감"
        '
        'Unit2Label
        '
        Me.Unit2Label.AutoSize = True
        Me.Unit2Label.Location = New System.Drawing.Point(676, 37)
        Me.Unit2Label.Name = "Label93"
        Me.Unit2Label.Size = New System.Drawing.Size(29, 12)
        Me.Unit2Label.TabIndex = 434
        Me.Unit2Label.Text = "종료"
        '
        'Separator2Label
        '
        Me.Separator2Label.AutoSize = True
        Me.Separator2Label.Location = New System.Drawing.Point(383, 35)
        Me.Separator2Label.Name = "Label90"
        Me.Separator2Label.Size = New System.Drawing.Size(29, 12)
        Me.Separator2Label.TabIndex = 434
        Me.Separator2Label.Text = "종료"
        '
        'Separator3Label
        '
        Me.Separator3Label.AutoSize = True
        Me.Separator3Label.Location = New System.Drawing.Point(177, 35)
        Me.Separator3Label.Name = "Label89"
        Me.Separator3Label.Size = New System.Drawing.Size(45, 12)
        Me.Separator3Label.TabIndex = 431
        Me.Separator3Label.Text = "요금시작"
        '
        'Unit3Label
        '
        Me.Unit3Label.AutoSize = True
        Me.Unit3Label.Location = New System.Drawing.Point(470, 37)
        Me.Unit3Label.Name = "Label92"
        Me.Unit3Label.Size = New System.Drawing.Size(45, 12)
        Me.Unit3Label.TabIndex = 431
        Me.Unit3Label.Text = "요금시작"
        '
        'Frm_0_설정_1_기사구간요금
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 702)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.SelectAllButton)
        Me.Controls.Add(Me.SourceGrid)
        Me.Controls.Add(Me.DriverGrid)
        Me.Name = "Frm_0_설정_1_기사구간요금"
        Me.Text = "기사별 구간요금"
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.BottomPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SelectAllButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents Deduct2Input As NumberInputControl.NumberInput
    Friend WithEvents Deduct1Input As NumberInputControl.NumberInput
    Friend WithEvents End1Input As NumberInputControl.NumberInput
    Friend WithEvents End2Input As NumberInputControl.NumberInput
    Friend WithEvents Start2Input As NumberInputControl.NumberInput
    Friend WithEvents Start1Input As NumberInputControl.NumberInput
    Friend WithEvents Unit1Label As System.Windows.Forms.Label
    Friend WithEvents FareHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents Separator1Label As System.Windows.Forms.Label
    Friend WithEvents Unit2Label As System.Windows.Forms.Label
    Friend WithEvents Separator2Label As System.Windows.Forms.Label
    Friend WithEvents Separator3Label As System.Windows.Forms.Label
    Friend WithEvents Unit3Label As System.Windows.Forms.Label
    Friend WithEvents FareRangeTitleLabel As System.Windows.Forms.Label
    Friend WithEvents DriverTitleLabel As System.Windows.Forms.Label
    Friend WithEvents SelectedDriverLabel As System.Windows.Forms.Label
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DriverNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Start1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents End1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deduct1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Start2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents End2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deduct2Column As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
