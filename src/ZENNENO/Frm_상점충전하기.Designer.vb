Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_상점충전하기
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ChargePanel = New System.Windows.Forms.Panel()
        Me.ChargeTypeCombo = New System.Windows.Forms.ComboBox()
        Me.MemoTextBox = New System.Windows.Forms.TextBox()
        Me.ChargeTypeLabel = New System.Windows.Forms.Label()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.ChargeButton = New System.Windows.Forms.Button()
        Me.StoreNameLabel = New System.Windows.Forms.Label()
        Me.MemberGrid = New System.Windows.Forms.DataGridView()
        Me.StoreNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdvanceBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondaryButton = New System.Windows.Forms.Button()
        Me.ChargeHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.AgencyNameLabel = New System.Windows.Forms.Label()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.DateRangeLabel = New System.Windows.Forms.Label()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.StoreBalanceLabel = New System.Windows.Forms.Label()
        Me.AgencyNameTitleLabel = New System.Windows.Forms.Label()
        Me.AgencyTitleLabel = New System.Windows.Forms.Label()
        Me.StoreTitleLabel = New System.Windows.Forms.Label()
        Me.TotalBalanceLabel = New System.Windows.Forms.Label()
        Me.ExcelSendButton = New System.Windows.Forms.Button()
        Me.DriverAdvanceBalanceLabel = New System.Windows.Forms.Label()
        Me.AdvanceTitleLabel = New System.Windows.Forms.Label()
        Me.StoreAdvanceBalanceGrid = New System.Windows.Forms.DataGridView()
        Me.StoreBalanceSourceGrid = New System.Windows.Forms.DataGridView()
        Me.AdvanceHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.StoreNameSourceGrid = New System.Windows.Forms.DataGridView()
        Me.SelectedStoreLabel = New System.Windows.Forms.Label()
        Me.MemberExcelButton = New System.Windows.Forms.Button()
        Me.ChargePanel.SuspendLayout()
        CType(Me.MemberGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreAdvanceBalanceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreBalanceSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvanceHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreNameSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChargePanel
        '
        Me.ChargePanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ChargePanel.Controls.Add(Me.ChargeTypeCombo)
        Me.ChargePanel.Controls.Add(Me.MemoTextBox)
        Me.ChargePanel.Controls.Add(Me.ChargeTypeLabel)
        Me.ChargePanel.Controls.Add(Me.MemoLabel)
        Me.ChargePanel.Controls.Add(Me.AmountInput)
        Me.ChargePanel.Controls.Add(Me.ChargeButton)
        Me.ChargePanel.Controls.Add(Me.StoreNameLabel)
        Me.ChargePanel.Location = New System.Drawing.Point(529, 9)
        Me.ChargePanel.Name = "P_충전하기_모음"
        Me.ChargePanel.Size = New System.Drawing.Size(474, 63)
        Me.ChargePanel.TabIndex = 99
        '
        'ChargeTypeCombo
        '
        Me.ChargeTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChargeTypeCombo.FormattingEnabled = True
        Me.ChargeTypeCombo.Items.AddRange(New Object() {"정상", "가불", "쿠폰"})
        Me.ChargeTypeCombo.Location = New System.Drawing.Point(198, 8)
        Me.ChargeTypeCombo.Name = "CMb_충전종류"
        Me.ChargeTypeCombo.Size = New System.Drawing.Size(75, 20)
        Me.ChargeTypeCombo.TabIndex = 134
        '
        'MemoTextBox
        '
        Me.MemoTextBox.Location = New System.Drawing.Point(87, 35)
        Me.MemoTextBox.Name = "txt입출메모"
        Me.MemoTextBox.Size = New System.Drawing.Size(268, 21)
        Me.MemoTextBox.TabIndex = 55
        '
        'ChargeTypeLabel
        '
        Me.ChargeTypeLabel.BackColor = System.Drawing.Color.White
        Me.ChargeTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChargeTypeLabel.Location = New System.Drawing.Point(13, 7)
        Me.ChargeTypeLabel.Name = "Label1"
        Me.ChargeTypeLabel.Size = New System.Drawing.Size(73, 21)
        Me.ChargeTypeLabel.TabIndex = 0
        Me.ChargeTypeLabel.Text = "충전금액"
        Me.ChargeTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MemoLabel
        '
        Me.MemoLabel.BackColor = System.Drawing.Color.White
        Me.MemoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MemoLabel.Location = New System.Drawing.Point(13, 35)
        Me.MemoLabel.Name = "Label2"
        Me.MemoLabel.Size = New System.Drawing.Size(73, 21)
        Me.MemoLabel.TabIndex = 0
        Me.MemoLabel.Text = "입출메모"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.Location = New System.Drawing.Point(277, 8)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = "txt금액"
        Me.AmountInput.Size = New System.Drawing.Size(77, 21)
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
        Me.ChargeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChargeButton.Location = New System.Drawing.Point(372, 7)
        Me.ChargeButton.Name = "btn_상점충전하기"
        Me.ChargeButton.Size = New System.Drawing.Size(83, 49)
        Me.ChargeButton.TabIndex = 54
        Me.ChargeButton.Text = "충전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하기"
        Me.ChargeButton.UseVisualStyleBackColor = False
        '
        'StoreNameLabel
        '
        Me.StoreNameLabel.BackColor = System.Drawing.Color.White
        Me.StoreNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreNameLabel.Location = New System.Drawing.Point(87, 7)
        Me.StoreNameLabel.Name = "lab_선택상점"
        Me.StoreNameLabel.Size = New System.Drawing.Size(106, 21)
        Me.StoreNameLabel.TabIndex = 88
        Me.StoreNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MemberGrid
        '
        Me.MemberGrid.AllowUserToAddRows = False
        Me.MemberGrid.AllowUserToResizeRows = False
        Me.MemberGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MemberGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MemberGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.MemberGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MemberGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StoreNameColumn, Me.BalanceColumn, Me.AdvanceBalanceColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MemberGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.MemberGrid.Location = New System.Drawing.Point(8, 78)
        Me.MemberGrid.Name = "dbg명단"
        Me.MemberGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MemberGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.MemberGrid.RowHeadersVisible = False
        Me.MemberGrid.RowTemplate.Height = 23
        Me.MemberGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MemberGrid.Size = New System.Drawing.Size(302, 546)
        Me.MemberGrid.TabIndex = 98
        '
        'StoreNameColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.StoreNameColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.StoreNameColumn.HeaderText = "상호"
        Me.StoreNameColumn.Name = "충전_상호"
        Me.StoreNameColumn.ReadOnly = True
        Me.StoreNameColumn.Width = 140
        '
        'BalanceColumn
        '
        Me.BalanceColumn.HeaderText = "충전잔액"
        Me.BalanceColumn.Name = "충전_잔액"
        Me.BalanceColumn.ReadOnly = True
        Me.BalanceColumn.Width = 70
        '
        'AdvanceBalanceColumn
        '
        Me.AdvanceBalanceColumn.HeaderText = "가불잔액"
        Me.AdvanceBalanceColumn.Name = "충전_가불잔액"
        Me.AdvanceBalanceColumn.ReadOnly = True
        Me.AdvanceBalanceColumn.Width = 70
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SecondaryButton.Location = New System.Drawing.Point(335, 411)
        Me.SecondaryButton.Name = "Button3"
        Me.SecondaryButton.Size = New System.Drawing.Size(104, 27)
        Me.SecondaryButton.TabIndex = 97
        Me.SecondaryButton.Text = "Button3"
        Me.SecondaryButton.UseVisualStyleBackColor = True
        Me.SecondaryButton.Visible = False
        '
        'ChargeHistoryGrid
        '
        Me.ChargeHistoryGrid.AllowUserToAddRows = False
        Me.ChargeHistoryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChargeHistoryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.ChargeHistoryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeHistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ChargeHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChargeHistoryGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.ChargeHistoryGrid.Location = New System.Drawing.Point(313, 78)
        Me.ChargeHistoryGrid.Name = "dbg충전내역"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.ChargeHistoryGrid.RowHeadersVisible = False
        Me.ChargeHistoryGrid.RowTemplate.Height = 23
        Me.ChargeHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChargeHistoryGrid.Size = New System.Drawing.Size(690, 432)
        Me.ChargeHistoryGrid.TabIndex = 96
        '
        'AgencyNameLabel
        '
        Me.AgencyNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AgencyNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyNameLabel.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyNameLabel.Location = New System.Drawing.Point(700, 614)
        Me.AgencyNameLabel.Name = "lab대리점명"
        Me.AgencyNameLabel.Size = New System.Drawing.Size(204, 21)
        Me.AgencyNameLabel.TabIndex = 85
        Me.AgencyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AgencyNameLabel.Visible = False
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.Location = New System.Drawing.Point(539, 631)
        Me.ReloadButton.Name = "Button4"
        Me.ReloadButton.Size = New System.Drawing.Size(83, 27)
        Me.ReloadButton.TabIndex = 95
        Me.ReloadButton.Text = "Button4"
        Me.ReloadButton.UseVisualStyleBackColor = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDateBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDateBox.Location = New System.Drawing.Point(314, 631)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk검색시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(95, 25)
        Me.StartDateBox.TabIndex = 91
        '
        'DateRangeLabel
        '
        Me.DateRangeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateRangeLabel.AutoSize = True
        Me.DateRangeLabel.Location = New System.Drawing.Point(410, 639)
        Me.DateRangeLabel.Name = "Label7"
        Me.DateRangeLabel.Size = New System.Drawing.Size(29, 12)
        Me.DateRangeLabel.TabIndex = 94
        Me.DateRangeLabel.Text = "검색"
        '
        'EndDateBox
        '
        Me.EndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDateBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDateBox.Location = New System.Drawing.Point(442, 631)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk검색종료"
        Me.EndDateBox.Size = New System.Drawing.Size(91, 25)
        Me.EndDateBox.TabIndex = 93
        '
        'StoreBalanceLabel
        '
        Me.StoreBalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreBalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreBalanceLabel.Location = New System.Drawing.Point(420, 17)
        Me.StoreBalanceLabel.Name = "lab상점잔액"
        Me.StoreBalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.StoreBalanceLabel.TabIndex = 88
        Me.StoreBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyNameTitleLabel
        '
        Me.AgencyNameTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyNameTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyNameTitleLabel.Location = New System.Drawing.Point(606, 614)
        Me.AgencyNameTitleLabel.Name = "Label4"
        Me.AgencyNameTitleLabel.Size = New System.Drawing.Size(91, 21)
        Me.AgencyNameTitleLabel.TabIndex = 86
        Me.AgencyNameTitleLabel.Text = "대리점명"
        Me.AgencyNameTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AgencyNameTitleLabel.Visible = False
        '
        'AgencyTitleLabel
        '
        Me.AgencyTitleLabel.BackColor = System.Drawing.Color.White
        Me.AgencyTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyTitleLabel.Location = New System.Drawing.Point(12, 17)
        Me.AgencyTitleLabel.Name = "Label5"
        Me.AgencyTitleLabel.Size = New System.Drawing.Size(92, 21)
        Me.AgencyTitleLabel.TabIndex = 87
        Me.AgencyTitleLabel.Text = "이름(상호명)"
        Me.AgencyTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreTitleLabel
        '
        Me.StoreTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreTitleLabel.Location = New System.Drawing.Point(313, 17)
        Me.StoreTitleLabel.Name = "Label8"
        Me.StoreTitleLabel.Size = New System.Drawing.Size(102, 21)
        Me.StoreTitleLabel.TabIndex = 89
        Me.StoreTitleLabel.Text = "가불잔액합계"
        Me.StoreTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBalanceLabel
        '
        Me.TotalBalanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalBalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalBalanceLabel.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TotalBalanceLabel.ForeColor = System.Drawing.Color.Red
        Me.TotalBalanceLabel.Location = New System.Drawing.Point(12, 42)
        Me.TotalBalanceLabel.Name = "lab상점명"
        Me.TotalBalanceLabel.Size = New System.Drawing.Size(299, 23)
        Me.TotalBalanceLabel.TabIndex = 100
        Me.TotalBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExcelSendButton
        '
        Me.ExcelSendButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExcelSendButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExcelSendButton.Location = New System.Drawing.Point(896, 631)
        Me.ExcelSendButton.Name = "lab잔액합계"
        Me.ExcelSendButton.Size = New System.Drawing.Size(104, 27)
        Me.ExcelSendButton.TabIndex = 101
        Me.ExcelSendButton.Text = "잔액합계"
        Me.ExcelSendButton.UseVisualStyleBackColor = False
        '
        'DriverAdvanceBalanceLabel
        '
        Me.DriverAdvanceBalanceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.DriverAdvanceBalanceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverAdvanceBalanceLabel.Location = New System.Drawing.Point(420, 44)
        Me.DriverAdvanceBalanceLabel.Name = "btn_엑셀전송"
        Me.DriverAdvanceBalanceLabel.Size = New System.Drawing.Size(101, 21)
        Me.DriverAdvanceBalanceLabel.TabIndex = 107
        Me.DriverAdvanceBalanceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AdvanceTitleLabel
        '
        Me.AdvanceTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.AdvanceTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AdvanceTitleLabel.Location = New System.Drawing.Point(313, 44)
        Me.AdvanceTitleLabel.Name = "lab기사_가불_포인트잔액"
        Me.AdvanceTitleLabel.Size = New System.Drawing.Size(102, 21)
        Me.AdvanceTitleLabel.TabIndex = 108
        Me.AdvanceTitleLabel.Text = "가불머니잔액"
        Me.AdvanceTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreAdvanceBalanceGrid
        '
        Me.StoreAdvanceBalanceGrid.AllowUserToAddRows = False
        Me.StoreAdvanceBalanceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StoreAdvanceBalanceGrid.Location = New System.Drawing.Point(675, 93)
        Me.StoreAdvanceBalanceGrid.Name = "dbg_상점_최종잔액_원본_리스트"
        Me.StoreAdvanceBalanceGrid.RowHeadersVisible = False
        Me.StoreAdvanceBalanceGrid.RowTemplate.Height = 23
        Me.StoreAdvanceBalanceGrid.Size = New System.Drawing.Size(264, 290)
        Me.StoreAdvanceBalanceGrid.TabIndex = 135
        Me.StoreAdvanceBalanceGrid.Visible = False
        '
        'StoreBalanceSourceGrid
        '
        Me.StoreBalanceSourceGrid.AllowUserToAddRows = False
        Me.StoreBalanceSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StoreBalanceSourceGrid.Location = New System.Drawing.Point(351, 93)
        Me.StoreBalanceSourceGrid.Name = "dbg_상점_가불_최종잔액_원본_리스트"
        Me.StoreBalanceSourceGrid.RowHeadersVisible = False
        Me.StoreBalanceSourceGrid.RowTemplate.Height = 23
        Me.StoreBalanceSourceGrid.Size = New System.Drawing.Size(264, 290)
        Me.StoreBalanceSourceGrid.TabIndex = 134
        Me.StoreBalanceSourceGrid.Visible = False
        '
        'AdvanceHistoryGrid
        '
        Me.AdvanceHistoryGrid.AllowUserToAddRows = False
        Me.AdvanceHistoryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvanceHistoryGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.AdvanceHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AdvanceHistoryGrid.Location = New System.Drawing.Point(313, 516)
        Me.AdvanceHistoryGrid.Name = "dbg포인트내역"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AdvanceHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.AdvanceHistoryGrid.RowHeadersVisible = False
        Me.AdvanceHistoryGrid.RowTemplate.Height = 23
        Me.AdvanceHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AdvanceHistoryGrid.Size = New System.Drawing.Size(690, 109)
        Me.AdvanceHistoryGrid.TabIndex = 136
        '
        'StoreNameSourceGrid
        '
        Me.StoreNameSourceGrid.AllowUserToAddRows = False
        Me.StoreNameSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StoreNameSourceGrid.Location = New System.Drawing.Point(494, 400)
        Me.StoreNameSourceGrid.Name = "Dbg_가불내역"
        Me.StoreNameSourceGrid.RowHeadersVisible = False
        Me.StoreNameSourceGrid.RowTemplate.Height = 23
        Me.StoreNameSourceGrid.Size = New System.Drawing.Size(228, 211)
        Me.StoreNameSourceGrid.TabIndex = 137
        Me.StoreNameSourceGrid.Visible = False
        '
        'SelectedStoreLabel
        '
        Me.SelectedStoreLabel.BackColor = System.Drawing.Color.White
        Me.SelectedStoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectedStoreLabel.Location = New System.Drawing.Point(107, 17)
        Me.SelectedStoreLabel.Name = "DBG_상점명_원본"
        Me.SelectedStoreLabel.Size = New System.Drawing.Size(204, 21)
        Me.SelectedStoreLabel.TabIndex = 88
        Me.SelectedStoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MemberExcelButton
        '
        Me.MemberExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemberExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MemberExcelButton.Location = New System.Drawing.Point(8, 629)
        Me.MemberExcelButton.Name = "Btn_명단엑셀전송"
        Me.MemberExcelButton.Size = New System.Drawing.Size(104, 27)
        Me.MemberExcelButton.TabIndex = 101
        Me.MemberExcelButton.Text = "엑셀전송"
        Me.MemberExcelButton.UseVisualStyleBackColor = False
        '
        'Frm_상점충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1010, 664)
        Me.Controls.Add(Me.StoreNameSourceGrid)
        Me.Controls.Add(Me.AdvanceHistoryGrid)
        Me.Controls.Add(Me.StoreAdvanceBalanceGrid)
        Me.Controls.Add(Me.StoreBalanceSourceGrid)
        Me.Controls.Add(Me.DriverAdvanceBalanceLabel)
        Me.Controls.Add(Me.AdvanceTitleLabel)
        Me.Controls.Add(Me.SelectedStoreLabel)
        Me.Controls.Add(Me.MemberExcelButton)
        Me.Controls.Add(Me.ExcelSendButton)
        Me.Controls.Add(Me.TotalBalanceLabel)
        Me.Controls.Add(Me.ChargePanel)
        Me.Controls.Add(Me.MemberGrid)
        Me.Controls.Add(Me.SecondaryButton)
        Me.Controls.Add(Me.ChargeHistoryGrid)
        Me.Controls.Add(Me.AgencyNameLabel)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.DateRangeLabel)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.StoreBalanceLabel)
        Me.Controls.Add(Me.AgencyNameTitleLabel)
        Me.Controls.Add(Me.AgencyTitleLabel)
        Me.Controls.Add(Me.StoreTitleLabel)
        Me.Name = "Frm_상점충전하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_상점충전하기"
        Me.ChargePanel.ResumeLayout(False)
        Me.ChargePanel.PerformLayout()
        CType(Me.MemberGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreAdvanceBalanceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreBalanceSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvanceHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreNameSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChargePanel As System.Windows.Forms.Panel
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents ChargeButton As System.Windows.Forms.Button
    Friend WithEvents MemberGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SecondaryButton As System.Windows.Forms.Button
    Friend WithEvents ChargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AgencyNameLabel As System.Windows.Forms.Label
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DateRangeLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents StoreBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyNameTitleLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyTitleLabel As System.Windows.Forms.Label
    Friend WithEvents StoreTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeTypeLabel As System.Windows.Forms.Label
    Friend WithEvents StoreNameLabel As System.Windows.Forms.Label
    Friend WithEvents TotalBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents ExcelSendButton As System.Windows.Forms.Button
    Friend WithEvents DriverAdvanceBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents AdvanceTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents StoreAdvanceBalanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreBalanceSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AdvanceHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreNameSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdvanceBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedStoreLabel As System.Windows.Forms.Label
    Friend WithEvents MemberExcelButton As System.Windows.Forms.Button
End Class
End Namespace
