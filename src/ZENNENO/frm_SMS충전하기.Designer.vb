Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SMS충전하기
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.AgencyComboBox = New System.Windows.Forms.ComboBox()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.MemoTextBox = New System.Windows.Forms.TextBox()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.ChargeButton = New System.Windows.Forms.Button()
        Me.OpenAgencyButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ChargeHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ViewHistoryButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DateSeparatorLabel = New System.Windows.Forms.Label()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.CallTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.BalanceLabel = New System.Windows.Forms.Label()
        Me.AgencyLabel = New System.Windows.Forms.Label()
        Me.CallTypeLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.BalanceTitleLabel = New System.Windows.Forms.Label()
        Me.AgencyGrid = New System.Windows.Forms.DataGridView()
        Me.InputPanel.SuspendLayout()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgencyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AgencyComboBox
        '
        Me.AgencyComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AgencyComboBox.FormattingEnabled = True
        Me.AgencyComboBox.Location = New System.Drawing.Point(148, 14)
        Me.AgencyComboBox.Name = "cmb대리점명"
        Me.AgencyComboBox.Size = New System.Drawing.Size(229, 20)
        Me.AgencyComboBox.TabIndex = 101
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(483, 628)
        Me.ConfirmButton.Name = "btn확인"
        Me.ConfirmButton.Size = New System.Drawing.Size(92, 25)
        Me.ConfirmButton.TabIndex = 100
        Me.ConfirmButton.Text = "확인"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'InputPanel
        '
        Me.InputPanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.InputPanel.Controls.Add(Me.MemoTextBox)
        Me.InputPanel.Controls.Add(Me.MemoLabel)
        Me.InputPanel.Controls.Add(Me.AmountLabel)
        Me.InputPanel.Controls.Add(Me.AmountInput)
        Me.InputPanel.Controls.Add(Me.ChargeButton)
        Me.InputPanel.Location = New System.Drawing.Point(508, 8)
        Me.InputPanel.Name = "Panel1"
        Me.InputPanel.Size = New System.Drawing.Size(492, 63)
        Me.InputPanel.TabIndex = 99
        '
        'MemoTextBox
        '
        Me.MemoTextBox.Location = New System.Drawing.Point(87, 35)
        Me.MemoTextBox.Name = "txt입출메모"
        Me.MemoTextBox.Size = New System.Drawing.Size(244, 21)
        Me.MemoTextBox.TabIndex = 55
        '
        'MemoLabel
        '
        Me.MemoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MemoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MemoLabel.Location = New System.Drawing.Point(13, 35)
        Me.MemoLabel.Name = "Label1"
        Me.MemoLabel.Size = New System.Drawing.Size(73, 21)
        Me.MemoLabel.TabIndex = 0
        Me.MemoLabel.Text = "메   모"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Location = New System.Drawing.Point(13, 8)
        Me.AmountLabel.Name = "Label3"
        Me.AmountLabel.Size = New System.Drawing.Size(73, 21)
        Me.AmountLabel.TabIndex = 0
        Me.AmountLabel.Text = "금   액"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.Location = New System.Drawing.Point(87, 8)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = "txt금액"
        Me.AmountInput.Size = New System.Drawing.Size(112, 21)
        Me.AmountInput.TabIndex = 53
        Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountInput.TextNoComma = ""
        Me.AmountInput.Use1000Comma = True
        Me.AmountInput.UseEnterKey = False
        Me.AmountInput.UseFloatBelowZeroSize = 2
        Me.AmountInput.UseFloatInput = False
        Me.AmountInput.UseMinusInput = True
        '
        'ChargeButton
        '
        Me.ChargeButton.Location = New System.Drawing.Point(337, 35)
        Me.ChargeButton.Name = "Button1"
        Me.ChargeButton.Size = New System.Drawing.Size(149, 21)
        Me.ChargeButton.TabIndex = 54
        Me.ChargeButton.Text = "포인트 충전하기"
        Me.ChargeButton.UseVisualStyleBackColor = True
        '
        'OpenAgencyButton
        '
        Me.OpenAgencyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OpenAgencyButton.Location = New System.Drawing.Point(691, 627)
        Me.OpenAgencyButton.Name = "Button2"
        Me.OpenAgencyButton.Size = New System.Drawing.Size(148, 28)
        Me.OpenAgencyButton.TabIndex = 56
        Me.OpenAgencyButton.Text = "포인트 내역 조회"
        Me.OpenAgencyButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(898, 627)
        Me.CloseButton.Name = "Button3"
        Me.CloseButton.Size = New System.Drawing.Size(104, 27)
        Me.CloseButton.TabIndex = 97
        Me.CloseButton.Text = "닫    기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ChargeHistoryGrid
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChargeHistoryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.ChargeHistoryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeHistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChargeHistoryGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.ChargeHistoryGrid.Location = New System.Drawing.Point(312, 77)
        Me.ChargeHistoryGrid.Name = "dbg충전내역"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ChargeHistoryGrid.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.ChargeHistoryGrid.RowTemplate.Height = 23
        Me.ChargeHistoryGrid.Size = New System.Drawing.Size(688, 546)
        Me.ChargeHistoryGrid.TabIndex = 96
        '
        'ViewHistoryButton
        '
        Me.ViewHistoryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ViewHistoryButton.Location = New System.Drawing.Point(314, 628)
        Me.ViewHistoryButton.Name = "btn내역보기"
        Me.ViewHistoryButton.Size = New System.Drawing.Size(83, 27)
        Me.ViewHistoryButton.TabIndex = 95
        Me.ViewHistoryButton.Text = "내역보기"
        Me.ViewHistoryButton.UseVisualStyleBackColor = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateBox.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateBox.Location = New System.Drawing.Point(87, 629)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk검색시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateBox.TabIndex = 91
        '
        'DateSeparatorLabel
        '
        Me.DateSeparatorLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateSeparatorLabel.AutoSize = True
        Me.DateSeparatorLabel.Location = New System.Drawing.Point(183, 637)
        Me.DateSeparatorLabel.Name = "Label7"
        Me.DateSeparatorLabel.Size = New System.Drawing.Size(29, 12)
        Me.DateSeparatorLabel.TabIndex = 94
        Me.DateSeparatorLabel.Text = "~ ▶"
        '
        'EndDateBox
        '
        Me.EndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDateBox.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateBox.Location = New System.Drawing.Point(215, 629)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateBox.TabIndex = 93
        '
        'CallTypeComboBox
        '
        Me.CallTypeComboBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CallTypeComboBox.FormattingEnabled = True
        Me.CallTypeComboBox.Items.AddRange(New Object() {"-전체보기-"})
        Me.CallTypeComboBox.Location = New System.Drawing.Point(150, 43)
        Me.CallTypeComboBox.Name = "cmbcall종류"
        Me.CallTypeComboBox.Size = New System.Drawing.Size(228, 21)
        Me.CallTypeComboBox.TabIndex = 90
        '
        'BalanceLabel
        '
        Me.BalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceLabel.Location = New System.Drawing.Point(392, 43)
        Me.BalanceLabel.Name = "lab대리점잔액"
        Me.BalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.BalanceLabel.TabIndex = 88
        Me.BalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyLabel
        '
        Me.AgencyLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyLabel.Location = New System.Drawing.Point(9, 14)
        Me.AgencyLabel.Name = "Label2"
        Me.AgencyLabel.Size = New System.Drawing.Size(137, 21)
        Me.AgencyLabel.TabIndex = 87
        Me.AgencyLabel.Text = "대   리   점   명"
        Me.AgencyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CallTypeLabel
        '
        Me.CallTypeLabel.BackColor = System.Drawing.Color.White
        Me.CallTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CallTypeLabel.Location = New System.Drawing.Point(8, 43)
        Me.CallTypeLabel.Name = "Label4"
        Me.CallTypeLabel.Size = New System.Drawing.Size(138, 21)
        Me.CallTypeLabel.TabIndex = 86
        Me.CallTypeLabel.Text = "포 인 트 내 역 명"
        Me.CallTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton.Location = New System.Drawing.Point(9, 629)
        Me.ResetButton.Name = "Button6"
        Me.ResetButton.Size = New System.Drawing.Size(79, 25)
        Me.ResetButton.TabIndex = 92
        Me.ResetButton.Text = "초기화"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'BalanceTitleLabel
        '
        Me.BalanceTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BalanceTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalanceTitleLabel.Location = New System.Drawing.Point(392, 14)
        Me.BalanceTitleLabel.Name = "Label5"
        Me.BalanceTitleLabel.Size = New System.Drawing.Size(101, 21)
        Me.BalanceTitleLabel.TabIndex = 89
        Me.BalanceTitleLabel.Text = "포 인 트 잔 액"
        Me.BalanceTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyGrid
        '
        Me.AgencyGrid.BackgroundColor = System.Drawing.Color.White
        Me.AgencyGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AgencyGrid.GridColor = System.Drawing.Color.Silver
        Me.AgencyGrid.Location = New System.Drawing.Point(9, 80)
        Me.AgencyGrid.Name = "dbg명단"
        Me.AgencyGrid.RowHeadersVisible = False
        Me.AgencyGrid.RowTemplate.Height = 23
        Me.AgencyGrid.Size = New System.Drawing.Size(296, 542)
        Me.AgencyGrid.TabIndex = 102
        '
        'frm_SMS충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1010, 664)
        Me.Controls.Add(Me.AgencyGrid)
        Me.Controls.Add(Me.OpenAgencyButton)
        Me.Controls.Add(Me.AgencyComboBox)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.InputPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ChargeHistoryGrid)
        Me.Controls.Add(Me.ViewHistoryButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.DateSeparatorLabel)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.CallTypeComboBox)
        Me.Controls.Add(Me.BalanceLabel)
        Me.Controls.Add(Me.AgencyLabel)
        Me.Controls.Add(Me.CallTypeLabel)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.BalanceTitleLabel)
        Me.Name = "frm_SMS충전하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "포인트 충전하기"
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgencyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AgencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents OpenAgencyButton As System.Windows.Forms.Button
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents ChargeButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ChargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ViewHistoryButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DateSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CallTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyLabel As System.Windows.Forms.Label
    Friend WithEvents CallTypeLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents BalanceTitleLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
