Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_가상계좌_입출내역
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ReceiptTimeButton = New System.Windows.Forms.Button
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox
        Me.ShowStatsButton = New System.Windows.Forms.Button
        Me.FromLabel = New System.Windows.Forms.Label
        Me.ReceiptGrid = New System.Windows.Forms.DataGridView
        Me.SequenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ResultColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ElapsedTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OccurredAtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AssignedAtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompletedAtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AssignedToColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CallCompanyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DestinationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MemoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ResultNoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FeeCommissionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoreColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReceivingAgencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgencyCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgencyRegionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BranchNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompletedByColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompletedCheckColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FinalContentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CurrentStatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CourierStatsPanel = New System.Windows.Forms.Panel
        Me.CourierStatsGrid = New System.Windows.Forms.DataGridView
        Me.AssignedToStatsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NormalCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GeneralDeliveryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuickErrandColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrepaidFeeStatsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NormalAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CommissionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ErrandAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CourierSettlementColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoreStatsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CourierAgencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProcessingElapsedColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CourierStatsLabel = New System.Windows.Forms.Label
        Me.StoreStatsPanel = New System.Windows.Forms.Panel
        Me.StoreStatsGrid = New System.Windows.Forms.DataGridView
        Me.CallCompanyStatsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreNormalCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreNormalAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreAgencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreDispatchCountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StoreStatsLabel = New System.Windows.Forms.Label
        Me.DateSourceGrid = New System.Windows.Forms.DataGridView
        Me.StoreSourceGrid = New System.Windows.Forms.DataGridView
        Me.CourierSourceGrid = New System.Windows.Forms.DataGridView
        Me.AllAgenciesLabel = New System.Windows.Forms.Label
        CType(Me.ReceiptGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CourierStatsPanel.SuspendLayout()
        CType(Me.CourierStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StoreStatsPanel.SuspendLayout()
        CType(Me.StoreStatsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourierSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReceiptTimeButton
        '
        Me.ReceiptTimeButton.Location = New System.Drawing.Point(8, 8)
        Me.ReceiptTimeButton.Name = "btn접수시간"
        Me.ReceiptTimeButton.Size = New System.Drawing.Size(71, 25)
        Me.ReceiptTimeButton.TabIndex = 143
        Me.ReceiptTimeButton.Text = "통계기간"
        Me.ReceiptTimeButton.UseVisualStyleBackColor = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(86, 10)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 145
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(194, 10)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 144
        '
        'ShowStatsButton
        '
        Me.ShowStatsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShowStatsButton.Location = New System.Drawing.Point(302, 8)
        Me.ShowStatsButton.Name = "btn통계보기"
        Me.ShowStatsButton.Size = New System.Drawing.Size(105, 25)
        Me.ShowStatsButton.TabIndex = 142
        Me.ShowStatsButton.Text = "통 계 보 기"
        Me.ShowStatsButton.UseVisualStyleBackColor = False
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.BackColor = System.Drawing.Color.White
        Me.FromLabel.Location = New System.Drawing.Point(161, 13)
        Me.FromLabel.Name = "Label1"
        Me.FromLabel.Size = New System.Drawing.Size(29, 12)
        Me.FromLabel.TabIndex = 146
        Me.FromLabel.Text = "부터"
        '
        'ReceiptGrid
        '
        Me.ReceiptGrid.AllowUserToAddRows = False
        Me.ReceiptGrid.AllowUserToResizeRows = False
        Me.ReceiptGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ReceiptGrid.BackgroundColor = System.Drawing.Color.White
        Me.ReceiptGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SequenceColumn, Me.ResultColumn, Me.ElapsedTimeColumn, Me.OccurredAtColumn, Me.AssignedAtColumn, Me.CompletedAtColumn, Me.AssignedToColumn, Me.CallCompanyColumn, Me.FeeColumn, Me.DestinationColumn, Me.MemoColumn, Me.ResultNoteColumn, Me.FeeCommissionColumn, Me.ScoreColumn, Me.AgencyNameColumn, Me.ReceivingAgencyColumn, Me.AgencyCodeColumn, Me.AgencyRegionColumn, Me.BranchNameColumn, Me.PrepaidFeeColumn, Me.CompletedByColumn, Me.CompletedCheckColumn, Me.FinalContentColumn, Me.CurrentStatusColumn, Me.VoucherTypeColumn})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ReceiptGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.ReceiptGrid.Location = New System.Drawing.Point(415, 63)
        Me.ReceiptGrid.Name = "DBG_상점_기사_선택내용보기"
        Me.ReceiptGrid.RowHeadersVisible = False
        Me.ReceiptGrid.RowTemplate.Height = 23
        Me.ReceiptGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ReceiptGrid.Size = New System.Drawing.Size(848, 859)
        Me.ReceiptGrid.TabIndex = 149
        '
        'SequenceColumn
        '
        Me.SequenceColumn.HeaderText = "순서"
        Me.SequenceColumn.Name = "보기_순서"
        Me.SequenceColumn.Width = 50
        '
        'ResultColumn
        '
        Me.ResultColumn.HeaderText = "결과"
        Me.ResultColumn.Name = "보기_결과"
        Me.ResultColumn.Width = 50
        '
        'ElapsedTimeColumn
        '
        Me.ElapsedTimeColumn.HeaderText = "경과시간"
        Me.ElapsedTimeColumn.Name = "보기_경과시간"
        '
        'OccurredAtColumn
        '
        Me.OccurredAtColumn.HeaderText = "발생일시"
        Me.OccurredAtColumn.Name = "보기_발생일시"
        '
        'AssignedAtColumn
        '
        Me.AssignedAtColumn.HeaderText = "배정일시"
        Me.AssignedAtColumn.Name = "보기_배정일시"
        '
        'CompletedAtColumn
        '
        Me.CompletedAtColumn.HeaderText = "완료일시"
        Me.CompletedAtColumn.Name = "보기_완료일시"
        '
        'AssignedToColumn
        '
        Me.AssignedToColumn.HeaderText = "배정담당"
        Me.AssignedToColumn.Name = "보기_배정담당"
        '
        'CallCompanyColumn
        '
        Me.CallCompanyColumn.HeaderText = "콜업체명"
        Me.CallCompanyColumn.Name = "보기_콜업체명"
        '
        'FeeColumn
        '
        Me.FeeColumn.HeaderText = "요금"
        Me.FeeColumn.Name = "보기_요금"
        '
        'DestinationColumn
        '
        Me.DestinationColumn.HeaderText = "목적지"
        Me.DestinationColumn.Name = "보기_목적지"
        '
        'MemoColumn
        '
        Me.MemoColumn.HeaderText = "메모"
        Me.MemoColumn.Name = "보기_메모"
        '
        'ResultNoteColumn
        '
        Me.ResultNoteColumn.HeaderText = "결과처리메모"
        Me.ResultNoteColumn.Name = "보기_결과처리메모"
        '
        'FeeCommissionColumn
        '
        Me.FeeCommissionColumn.HeaderText = "수수료"
        Me.FeeCommissionColumn.Name = "보기_수수료"
        '
        'ScoreColumn
        '
        Me.ScoreColumn.HeaderText = "점수"
        Me.ScoreColumn.Name = "보기_점수"
        '
        'AgencyNameColumn
        '
        Me.AgencyNameColumn.HeaderText = "대리점명"
        Me.AgencyNameColumn.Name = "보기_대리점명"
        '
        'ReceivingAgencyColumn
        '
        Me.ReceivingAgencyColumn.HeaderText = "접수대리점"
        Me.ReceivingAgencyColumn.Name = "보기_접수대리점"
        '
        'AgencyCodeColumn
        '
        Me.AgencyCodeColumn.HeaderText = "대리점코드"
        Me.AgencyCodeColumn.Name = "보기_대리점코드"
        '
        'AgencyRegionColumn
        '
        Me.AgencyRegionColumn.HeaderText = "대리점지역"
        Me.AgencyRegionColumn.Name = "보기_대리점지역"
        '
        'BranchNameColumn
        '
        Me.BranchNameColumn.HeaderText = "지사명"
        Me.BranchNameColumn.Name = "보기_지사명"
        '
        'PrepaidFeeColumn
        '
        Me.PrepaidFeeColumn.HeaderText = "선불수수료"
        Me.PrepaidFeeColumn.Name = "보기_선불수수료"
        '
        'CompletedByColumn
        '
        Me.CompletedByColumn.HeaderText = "완료담당"
        Me.CompletedByColumn.Name = "보기_완료담당"
        '
        'CompletedCheckColumn
        '
        Me.CompletedCheckColumn.HeaderText = "완료CHK"
        Me.CompletedCheckColumn.Name = "보기_완료CHK"
        '
        'FinalContentColumn
        '
        Me.FinalContentColumn.HeaderText = "최종내용"
        Me.FinalContentColumn.Name = "보기_최종내용"
        '
        'CurrentStatusColumn
        '
        Me.CurrentStatusColumn.HeaderText = "현재상태"
        Me.CurrentStatusColumn.Name = "보기_현재상태"
        '
        'VoucherTypeColumn
        '
        Me.VoucherTypeColumn.HeaderText = "전표종류"
        Me.VoucherTypeColumn.Name = "보기_전표종류"
        '
        'CourierStatsPanel
        '
        Me.CourierStatsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CourierStatsPanel.Controls.Add(Me.CourierStatsGrid)
        Me.CourierStatsPanel.Location = New System.Drawing.Point(8, 63)
        Me.CourierStatsPanel.Name = "P_기사통계"
        Me.CourierStatsPanel.Size = New System.Drawing.Size(401, 859)
        Me.CourierStatsPanel.TabIndex = 150
        '
        'CourierStatsGrid
        '
        Me.CourierStatsGrid.AllowUserToAddRows = False
        Me.CourierStatsGrid.AllowUserToDeleteRows = False
        Me.CourierStatsGrid.AllowUserToResizeRows = False
        Me.CourierStatsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CourierStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.CourierStatsGrid.ColumnHeadersHeight = 25
        Me.CourierStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CourierStatsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AssignedToStatsColumn, Me.TotalCountColumn, Me.NormalCountColumn, Me.PrepaidCountColumn, Me.GeneralDeliveryColumn, Me.QuickErrandColumn, Me.PrepaidFeeStatsColumn, Me.NormalAmountColumn, Me.CommissionColumn, Me.ErrandAmountColumn, Me.CourierSettlementColumn, Me.ScoreStatsColumn, Me.CourierAgencyColumn, Me.ProcessingElapsedColumn})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CourierStatsGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.CourierStatsGrid.Location = New System.Drawing.Point(0, 3)
        Me.CourierStatsGrid.Name = "dbg기사통계"
        Me.CourierStatsGrid.ReadOnly = True
        Me.CourierStatsGrid.RowHeadersVisible = False
        Me.CourierStatsGrid.RowTemplate.Height = 23
        Me.CourierStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CourierStatsGrid.Size = New System.Drawing.Size(397, 856)
        Me.CourierStatsGrid.TabIndex = 100
        '
        'AssignedToStatsColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.AssignedToStatsColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.AssignedToStatsColumn.HeaderText = "배정담당"
        Me.AssignedToStatsColumn.Name = "배정담당"
        Me.AssignedToStatsColumn.ReadOnly = True
        Me.AssignedToStatsColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TotalCountColumn
        '
        Me.TotalCountColumn.HeaderText = "총건수"
        Me.TotalCountColumn.Name = "총건수"
        Me.TotalCountColumn.ReadOnly = True
        Me.TotalCountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NormalCountColumn
        '
        Me.NormalCountColumn.HeaderText = "정상건수"
        Me.NormalCountColumn.Name = "정상건수"
        Me.NormalCountColumn.ReadOnly = True
        Me.NormalCountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrepaidCountColumn
        '
        Me.PrepaidCountColumn.HeaderText = "선불건수"
        Me.PrepaidCountColumn.Name = "선불건수"
        Me.PrepaidCountColumn.ReadOnly = True
        Me.PrepaidCountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GeneralDeliveryColumn
        '
        Me.GeneralDeliveryColumn.HeaderText = "일반배달"
        Me.GeneralDeliveryColumn.Name = "일반배달"
        Me.GeneralDeliveryColumn.ReadOnly = True
        Me.GeneralDeliveryColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'QuickErrandColumn
        '
        Me.QuickErrandColumn.HeaderText = "퀵심부름"
        Me.QuickErrandColumn.Name = "퀵심부름"
        Me.QuickErrandColumn.ReadOnly = True
        Me.QuickErrandColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PrepaidFeeStatsColumn
        '
        Me.PrepaidFeeStatsColumn.HeaderText = "선불수수료"
        Me.PrepaidFeeStatsColumn.Name = "선불수수료"
        Me.PrepaidFeeStatsColumn.ReadOnly = True
        Me.PrepaidFeeStatsColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NormalAmountColumn
        '
        Me.NormalAmountColumn.HeaderText = "정상금액"
        Me.NormalAmountColumn.Name = "정상금액"
        Me.NormalAmountColumn.ReadOnly = True
        Me.NormalAmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CommissionColumn
        '
        Me.CommissionColumn.HeaderText = "B_수수료"
        Me.CommissionColumn.Name = "B_수수료"
        Me.CommissionColumn.ReadOnly = True
        '
        'ErrandAmountColumn
        '
        Me.ErrandAmountColumn.HeaderText = "심부름금액"
        Me.ErrandAmountColumn.Name = "심부름금액"
        Me.ErrandAmountColumn.ReadOnly = True
        Me.ErrandAmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CourierSettlementColumn
        '
        Me.CourierSettlementColumn.HeaderText = "기사정산"
        Me.CourierSettlementColumn.Name = "기사정산"
        Me.CourierSettlementColumn.ReadOnly = True
        '
        'ScoreStatsColumn
        '
        Me.ScoreStatsColumn.HeaderText = "점수"
        Me.ScoreStatsColumn.Name = "점수"
        Me.ScoreStatsColumn.ReadOnly = True
        Me.ScoreStatsColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CourierAgencyColumn
        '
        Me.CourierAgencyColumn.HeaderText = "대리점명"
        Me.CourierAgencyColumn.Name = "기사통계대리점명"
        Me.CourierAgencyColumn.ReadOnly = True
        Me.CourierAgencyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ProcessingElapsedColumn
        '
        Me.ProcessingElapsedColumn.HeaderText = "처리경과"
        Me.ProcessingElapsedColumn.Name = "처리경과"
        Me.ProcessingElapsedColumn.ReadOnly = True
        Me.ProcessingElapsedColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CourierStatsLabel
        '
        Me.CourierStatsLabel.BackColor = System.Drawing.Color.LightGray
        Me.CourierStatsLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CourierStatsLabel.Location = New System.Drawing.Point(144, 37)
        Me.CourierStatsLabel.Name = "LAB_기사통계"
        Me.CourierStatsLabel.Size = New System.Drawing.Size(125, 23)
        Me.CourierStatsLabel.TabIndex = 102
        Me.CourierStatsLabel.Text = "▶ 기사통계"
        Me.CourierStatsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreStatsPanel
        '
        Me.StoreStatsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.StoreStatsPanel.Controls.Add(Me.StoreStatsGrid)
        Me.StoreStatsPanel.Location = New System.Drawing.Point(8, 63)
        Me.StoreStatsPanel.Name = "P_상점통계"
        Me.StoreStatsPanel.Size = New System.Drawing.Size(401, 859)
        Me.StoreStatsPanel.TabIndex = 150
        '
        'StoreStatsGrid
        '
        Me.StoreStatsGrid.AllowUserToAddRows = False
        Me.StoreStatsGrid.AllowUserToResizeRows = False
        Me.StoreStatsGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.StoreStatsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreStatsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.StoreStatsGrid.ColumnHeadersHeight = 25
        Me.StoreStatsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.StoreStatsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CallCompanyStatsColumn, Me.StoreTotalColumn, Me.StoreNormalCountColumn, Me.StoreNormalAmountColumn, Me.StoreAgencyColumn, Me.StoreDispatchCountColumn})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreStatsGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.StoreStatsGrid.Location = New System.Drawing.Point(0, 0)
        Me.StoreStatsGrid.Name = "dbg상점통계"
        Me.StoreStatsGrid.RowHeadersVisible = False
        Me.StoreStatsGrid.RowTemplate.Height = 23
        Me.StoreStatsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreStatsGrid.Size = New System.Drawing.Size(397, 859)
        Me.StoreStatsGrid.TabIndex = 103
        '
        'CallCompanyStatsColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CallCompanyStatsColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.CallCompanyStatsColumn.HeaderText = "콜업체명"
        Me.CallCompanyStatsColumn.Name = "콜업체명"
        Me.CallCompanyStatsColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'StoreTotalColumn
        '
        Me.StoreTotalColumn.HeaderText = "총건수"
        Me.StoreTotalColumn.Name = "상점총건수"
        Me.StoreTotalColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StoreTotalColumn.Width = 70
        '
        'StoreNormalCountColumn
        '
        Me.StoreNormalCountColumn.HeaderText = "정상건수"
        Me.StoreNormalCountColumn.Name = "상점정상건수"
        Me.StoreNormalCountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StoreNormalCountColumn.Width = 70
        '
        'StoreNormalAmountColumn
        '
        Me.StoreNormalAmountColumn.HeaderText = "정상금액"
        Me.StoreNormalAmountColumn.Name = "상점정상금액"
        Me.StoreNormalAmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StoreNormalAmountColumn.Width = 80
        '
        'StoreAgencyColumn
        '
        Me.StoreAgencyColumn.HeaderText = "대리점명"
        Me.StoreAgencyColumn.Name = "상점통계대리점명"
        Me.StoreAgencyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StoreAgencyColumn.Visible = False
        '
        'StoreDispatchCountColumn
        '
        Me.StoreDispatchCountColumn.HeaderText = "출건수"
        Me.StoreDispatchCountColumn.Name = "상점_출건수"
        Me.StoreDispatchCountColumn.Width = 60
        '
        'StoreStatsLabel
        '
        Me.StoreStatsLabel.BackColor = System.Drawing.Color.LightGray
        Me.StoreStatsLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreStatsLabel.Location = New System.Drawing.Point(280, 37)
        Me.StoreStatsLabel.Name = "lab_상점통계"
        Me.StoreStatsLabel.Size = New System.Drawing.Size(125, 23)
        Me.StoreStatsLabel.TabIndex = 102
        Me.StoreStatsLabel.Text = "상점통계"
        Me.StoreStatsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateSourceGrid
        '
        Me.DateSourceGrid.AllowUserToAddRows = False
        Me.DateSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DateSourceGrid.Location = New System.Drawing.Point(466, 670)
        Me.DateSourceGrid.Name = "DBG_해당일자_원본"
        Me.DateSourceGrid.RowHeadersVisible = False
        Me.DateSourceGrid.RowTemplate.Height = 23
        Me.DateSourceGrid.Size = New System.Drawing.Size(697, 132)
        Me.DateSourceGrid.TabIndex = 151
        Me.DateSourceGrid.Visible = False
        '
        'StoreSourceGrid
        '
        Me.StoreSourceGrid.AllowUserToAddRows = False
        Me.StoreSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StoreSourceGrid.Location = New System.Drawing.Point(490, 200)
        Me.StoreSourceGrid.Name = "DBG상점통계원본"
        Me.StoreSourceGrid.RowTemplate.Height = 23
        Me.StoreSourceGrid.Size = New System.Drawing.Size(307, 46)
        Me.StoreSourceGrid.TabIndex = 153
        Me.StoreSourceGrid.Visible = False
        '
        'CourierSourceGrid
        '
        Me.CourierSourceGrid.AllowUserToAddRows = False
        Me.CourierSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CourierSourceGrid.Location = New System.Drawing.Point(490, 145)
        Me.CourierSourceGrid.Name = "Dbg기사통계원본"
        Me.CourierSourceGrid.RowTemplate.Height = 23
        Me.CourierSourceGrid.Size = New System.Drawing.Size(308, 49)
        Me.CourierSourceGrid.TabIndex = 152
        Me.CourierSourceGrid.Visible = False
        '
        'AllAgenciesLabel
        '
        Me.AllAgenciesLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllAgenciesLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AllAgenciesLabel.Location = New System.Drawing.Point(8, 37)
        Me.AllAgenciesLabel.Name = "lab_대리점전체"
        Me.AllAgenciesLabel.Size = New System.Drawing.Size(125, 23)
        Me.AllAgenciesLabel.TabIndex = 102
        Me.AllAgenciesLabel.Text = "▶ 대리점 전체"
        Me.AllAgenciesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_가상계좌_입출내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1271, 926)
        Me.Controls.Add(Me.StoreSourceGrid)
        Me.Controls.Add(Me.CourierSourceGrid)
        Me.Controls.Add(Me.DateSourceGrid)
        Me.Controls.Add(Me.AllAgenciesLabel)
        Me.Controls.Add(Me.CourierStatsLabel)
        Me.Controls.Add(Me.StoreStatsPanel)
        Me.Controls.Add(Me.StoreStatsLabel)
        Me.Controls.Add(Me.CourierStatsPanel)
        Me.Controls.Add(Me.ReceiptGrid)
        Me.Controls.Add(Me.ReceiptTimeButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.ShowStatsButton)
        Me.Controls.Add(Me.FromLabel)
        Me.Name = "Frm_가상계좌_입출내역"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_가상계좌_입출내역"
        CType(Me.ReceiptGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CourierStatsPanel.ResumeLayout(False)
        CType(Me.CourierStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StoreStatsPanel.ResumeLayout(False)
        CType(Me.StoreStatsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourierSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReceiptTimeButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ShowStatsButton As System.Windows.Forms.Button
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SequenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ElapsedTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OccurredAtColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssignedAtColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompletedAtColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssignedToColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CallCompanyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DestinationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultNoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeCommissionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivingAgencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyRegionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompletedByColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompletedCheckColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinalContentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentStatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CourierStatsPanel As System.Windows.Forms.Panel
    Friend WithEvents CourierStatsLabel As System.Windows.Forms.Label
    Friend WithEvents CourierStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AssignedToStatsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NormalCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GeneralDeliveryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuickErrandColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidFeeStatsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NormalAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommissionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ErrandAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CourierSettlementColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreStatsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CourierAgencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcessingElapsedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreStatsPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreStatsLabel As System.Windows.Forms.Label
    Friend WithEvents StoreStatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CallCompanyStatsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreNormalCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreNormalAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreAgencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreDispatchCountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CourierSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AllAgenciesLabel As System.Windows.Forms.Label
End Class
End Namespace
