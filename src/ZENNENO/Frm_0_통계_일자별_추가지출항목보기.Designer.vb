Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_통계_일자별_추가지출항목보기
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ServerSelect = New System.Windows.Forms.ComboBox()
        Me.DefaultAgency = New System.Windows.Forms.ComboBox()
        Me.StoreBranch = New System.Windows.Forms.Button()
        Me.Search = New System.Windows.Forms.Button()
        Me.StartDate = New System.Windows.Forms.MaskedTextBox()
        Me.Period = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.MaskedTextBox()
        Me.Withdrawal = New System.Windows.Forms.DataGridView()
        Me.DeductionTarget = New System.Windows.Forms.ComboBox()
        Me.TotalAmount = New System.Windows.Forms.Label()
        Me.DeductionTargetCaption = New System.Windows.Forms.Label()
        Me.Detail = New System.Windows.Forms.DataGridView()
        Me.SearchResult = New System.Windows.Forms.DataGridView()
        Me.DailyExcel = New System.Windows.Forms.Button()
        Me.DetailExcel = New System.Windows.Forms.Button()
        Me.ServerType = New System.Windows.Forms.Label()
        Me.BranchStats = New System.Windows.Forms.CheckBox()
        Me.AgencyPicker = New System.Windows.Forms.ComboBox()
        Me.BranchStatsNote = New System.Windows.Forms.Label()
        Me.WithdrawalTotal = New System.Windows.Forms.DataGridView()
        CType(Me.Withdrawal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WithdrawalTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ServerSelect
        '
        Me.ServerSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServerSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ServerSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServerSelect.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ServerSelect.FormattingEnabled = True
        Me.ServerSelect.Location = New System.Drawing.Point(1076, 6)
        Me.ServerSelect.Name = "cmb서버선택"
        Me.ServerSelect.Size = New System.Drawing.Size(163, 24)
        Me.ServerSelect.TabIndex = 365
        Me.ServerSelect.Visible = False
        '
        'DefaultAgency
        '
        Me.DefaultAgency.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DefaultAgency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DefaultAgency.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DefaultAgency.FormattingEnabled = True
        Me.DefaultAgency.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DefaultAgency.Location = New System.Drawing.Point(364, 4)
        Me.DefaultAgency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DefaultAgency.Name = "cmb기본대리점명"
        Me.DefaultAgency.Size = New System.Drawing.Size(195, 24)
        Me.DefaultAgency.TabIndex = 363
        Me.DefaultAgency.Visible = False
        '
        'StoreBranch
        '
        Me.StoreBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreBranch.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreBranch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StoreBranch.Location = New System.Drawing.Point(265, 3)
        Me.StoreBranch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StoreBranch.Name = "btn상점소속지사명"
        Me.StoreBranch.Size = New System.Drawing.Size(98, 25)
        Me.StoreBranch.TabIndex = 364
        Me.StoreBranch.Text = "대리점지정"
        Me.StoreBranch.UseVisualStyleBackColor = False
        Me.StoreBranch.Visible = False
        '
        'Search
        '
        Me.Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Search.Location = New System.Drawing.Point(690, 34)
        Me.Search.Name = "Btn_검색"
        Me.Search.Size = New System.Drawing.Size(90, 27)
        Me.Search.TabIndex = 372
        Me.Search.Text = "검색"
        Me.Search.UseVisualStyleBackColor = False
        '
        'StartDate
        '
        Me.StartDate.Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDate.Location = New System.Drawing.Point(464, 35)
        Me.StartDate.Mask = "0000-00-00"
        Me.StartDate.Name = "msk검색시작일자"
        Me.StartDate.Size = New System.Drawing.Size(95, 25)
        Me.StartDate.TabIndex = 369
        '
        'Period
        '
        Me.Period.AutoSize = True
        Me.Period.Location = New System.Drawing.Point(563, 41)
        Me.Period.Name = "Label7"
        Me.Period.Size = New System.Drawing.Size(29, 12)
        Me.Period.TabIndex = 371
        Me.Period.Text = "~"
        '
        'EndDate
        '
        Me.EndDate.Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDate.Location = New System.Drawing.Point(595, 35)
        Me.EndDate.Mask = "0000-00-00"
        Me.EndDate.Name = "msk검색종료일자"
        Me.EndDate.Size = New System.Drawing.Size(91, 25)
        Me.EndDate.TabIndex = 370
        '
        'Withdrawal
        '
        Me.Withdrawal.AllowUserToAddRows = False
        Me.Withdrawal.AllowUserToResizeRows = False
        Me.Withdrawal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Withdrawal.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Withdrawal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Withdrawal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Withdrawal.Location = New System.Drawing.Point(293, 467)
        Me.Withdrawal.Name = "DBG_출금내역"
        Me.Withdrawal.RowHeadersVisible = False
        Me.Withdrawal.RowTemplate.Height = 23
        Me.Withdrawal.Size = New System.Drawing.Size(594, 187)
        Me.Withdrawal.TabIndex = 373
        Me.Withdrawal.Visible = False
        '
        'DeductionTarget
        '
        Me.DeductionTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DeductionTarget.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeductionTarget.FormattingEnabled = True
        Me.DeductionTarget.Items.AddRange(New Object() {"전체보기", "원천징수세", "면세제한초과세", "상품권판매취소로인한환수", "기타"})
        Me.DeductionTarget.Location = New System.Drawing.Point(336, 35)
        Me.DeductionTarget.Name = "Cmb_차감대상"
        Me.DeductionTarget.Size = New System.Drawing.Size(117, 24)
        Me.DeductionTarget.TabIndex = 419
        '
        'TotalAmount
        '
        Me.TotalAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalAmount.Location = New System.Drawing.Point(3, 5)
        Me.TotalAmount.Name = "Lab_차감종류"
        Me.TotalAmount.Size = New System.Drawing.Size(259, 54)
        Me.TotalAmount.TabIndex = 420
        Me.TotalAmount.Text = "합계금액"
        Me.TotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DeductionTargetCaption
        '
        Me.DeductionTargetCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeductionTargetCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeductionTargetCaption.Location = New System.Drawing.Point(265, 35)
        Me.DeductionTargetCaption.Name = "Label2"
        Me.DeductionTargetCaption.Size = New System.Drawing.Size(70, 24)
        Me.DeductionTargetCaption.TabIndex = 420
        Me.DeductionTargetCaption.Text = "차감대상"
        Me.DeductionTargetCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Detail
        '
        Me.Detail.AllowUserToAddRows = False
        Me.Detail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Detail.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Detail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Detail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Detail.Location = New System.Drawing.Point(826, 66)
        Me.Detail.Name = "DBG_해당내용"
        Me.Detail.ReadOnly = True
        Me.Detail.RowHeadersVisible = False
        Me.Detail.RowTemplate.Height = 23
        Me.Detail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Detail.Size = New System.Drawing.Size(413, 646)
        Me.Detail.TabIndex = 423
        '
        'SearchResult
        '
        Me.SearchResult.AllowUserToAddRows = False
        Me.SearchResult.AllowUserToResizeRows = False
        Me.SearchResult.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchResult.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SearchResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SearchResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SearchResult.DefaultCellStyle = DataGridViewCellStyle2
        Me.SearchResult.Location = New System.Drawing.Point(265, 66)
        Me.SearchResult.MultiSelect = False
        Me.SearchResult.Name = "DBG_검색내역"
        Me.SearchResult.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SearchResult.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SearchResult.RowHeadersVisible = False
        Me.SearchResult.RowTemplate.Height = 23
        Me.SearchResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.SearchResult.Size = New System.Drawing.Size(558, 646)
        Me.SearchResult.TabIndex = 424
        '
        'DailyExcel
        '
        Me.DailyExcel.Location = New System.Drawing.Point(786, 36)
        Me.DailyExcel.Name = "Btn_일별엑셀전송"
        Me.DailyExcel.Size = New System.Drawing.Size(102, 24)
        Me.DailyExcel.TabIndex = 425
        Me.DailyExcel.Text = "일별집계표 다운"
        Me.DailyExcel.UseVisualStyleBackColor = True
        '
        'DetailExcel
        '
        Me.DetailExcel.Location = New System.Drawing.Point(890, 36)
        Me.DetailExcel.Name = "btn_상세엑셀전송"
        Me.DetailExcel.Size = New System.Drawing.Size(111, 24)
        Me.DetailExcel.TabIndex = 425
        Me.DetailExcel.Text = "상세내역 파일 다운"
        Me.DetailExcel.UseVisualStyleBackColor = True
        '
        'ServerType
        '
        Me.ServerType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServerType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServerType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServerType.Location = New System.Drawing.Point(1006, 6)
        Me.ServerType.Name = "lab_서버구분"
        Me.ServerType.Size = New System.Drawing.Size(70, 24)
        Me.ServerType.TabIndex = 420
        Me.ServerType.Text = "서버구분"
        Me.ServerType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ServerType.Visible = False
        '
        'BranchStats
        '
        Me.BranchStats.AutoSize = True
        Me.BranchStats.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchStats.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BranchStats.Location = New System.Drawing.Point(563, 8)
        Me.BranchStats.Name = "CHK_지사통계보기"
        Me.BranchStats.Size = New System.Drawing.Size(110, 17)
        Me.BranchStats.TabIndex = 426
        Me.BranchStats.Text = "지사통계보기"
        Me.BranchStats.UseVisualStyleBackColor = True
        Me.BranchStats.Visible = False
        '
        'AgencyPicker
        '
        Me.AgencyPicker.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AgencyPicker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgencyPicker.Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyPicker.FormattingEnabled = True
        Me.AgencyPicker.Items.AddRange(New Object() {"대리점별", "12월00일", "12월05일", "12월10일", "12월15일", "12월20일", "12월25일"})
        Me.AgencyPicker.Location = New System.Drawing.Point(293, 132)
        Me.AgencyPicker.Name = "txt_대리점지정"
        Me.AgencyPicker.Size = New System.Drawing.Size(130, 23)
        Me.AgencyPicker.TabIndex = 422
        Me.AgencyPicker.Visible = False
        '
        'BranchStatsNote
        '
        Me.BranchStatsNote.BackColor = System.Drawing.Color.White
        Me.BranchStatsNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BranchStatsNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BranchStatsNote.Location = New System.Drawing.Point(689, 2)
        Me.BranchStatsNote.Name = "CHK_지사통계보기2"
        Me.BranchStatsNote.Size = New System.Drawing.Size(311, 32)
        Me.BranchStatsNote.TabIndex = 427
        Me.BranchStatsNote.Text = "j지사통계는 서버상 실제 시업자등록번호별로 집계한 것입니다. "
        Me.BranchStatsNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BranchStatsNote.Visible = False
        '
        'WithdrawalTotal
        '
        Me.WithdrawalTotal.AllowUserToAddRows = False
        Me.WithdrawalTotal.AllowUserToResizeRows = False
        Me.WithdrawalTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WithdrawalTotal.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WithdrawalTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.WithdrawalTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WithdrawalTotal.Location = New System.Drawing.Point(5, 66)
        Me.WithdrawalTotal.Name = "DBG_출금내역_합계"
        Me.WithdrawalTotal.RowHeadersVisible = False
        Me.WithdrawalTotal.RowTemplate.Height = 23
        Me.WithdrawalTotal.Size = New System.Drawing.Size(257, 645)
        Me.WithdrawalTotal.TabIndex = 428
        '
        'Frm_0_통계_일자별_추가지출항목보기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1243, 718)
        Me.Controls.Add(Me.WithdrawalTotal)
        Me.Controls.Add(Me.BranchStatsNote)
        Me.Controls.Add(Me.BranchStats)
        Me.Controls.Add(Me.DetailExcel)
        Me.Controls.Add(Me.DailyExcel)
        Me.Controls.Add(Me.Withdrawal)
        Me.Controls.Add(Me.SearchResult)
        Me.Controls.Add(Me.Detail)
        Me.Controls.Add(Me.AgencyPicker)
        Me.Controls.Add(Me.DeductionTargetCaption)
        Me.Controls.Add(Me.ServerType)
        Me.Controls.Add(Me.TotalAmount)
        Me.Controls.Add(Me.DeductionTarget)
        Me.Controls.Add(Me.Search)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.Period)
        Me.Controls.Add(Me.EndDate)
        Me.Controls.Add(Me.ServerSelect)
        Me.Controls.Add(Me.DefaultAgency)
        Me.Controls.Add(Me.StoreBranch)
        Me.Name = "Frm_0_통계_일자별_추가지출항목보기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_0_통계_일자별_추가지출항목보기"
        CType(Me.Withdrawal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WithdrawalTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ServerSelect As System.Windows.Forms.ComboBox
    Friend WithEvents DefaultAgency As System.Windows.Forms.ComboBox
    Friend WithEvents StoreBranch As System.Windows.Forms.Button
    Friend WithEvents Search As System.Windows.Forms.Button
    Friend WithEvents StartDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Period As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Withdrawal As System.Windows.Forms.DataGridView
    Friend WithEvents DeductionTarget As System.Windows.Forms.ComboBox
    Friend WithEvents TotalAmount As System.Windows.Forms.Label
    Friend WithEvents DeductionTargetCaption As System.Windows.Forms.Label
    Friend WithEvents Detail As System.Windows.Forms.DataGridView
    Friend WithEvents SearchResult As System.Windows.Forms.DataGridView
    Friend WithEvents DailyExcel As System.Windows.Forms.Button
    Friend WithEvents DetailExcel As System.Windows.Forms.Button
    Friend WithEvents ServerType As Label
    Friend WithEvents BranchStats As CheckBox
    Friend WithEvents AgencyPicker As ComboBox
    Friend WithEvents BranchStatsNote As Label
    Friend WithEvents WithdrawalTotal As System.Windows.Forms.DataGridView
End Class
End Namespace
