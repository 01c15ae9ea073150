Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_관리자일별통계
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ServerGrid3 = New System.Windows.Forms.DataGridView()
        Me.RowCaption34 = New System.Windows.Forms.Label()
        Me.ReceivedCount3 = New System.Windows.Forms.Label()
        Me.RowCaption33 = New System.Windows.Forms.Label()
        Me.ReceivedCountLabel = New System.Windows.Forms.Label()
        Me.TotalCount3 = New System.Windows.Forms.Label()
        Me.TotalCountLabel = New System.Windows.Forms.Label()
        Me.AssignedCount3 = New System.Windows.Forms.Label()
        Me.CardCount3 = New System.Windows.Forms.Label()
        Me.CancelCount3 = New System.Windows.Forms.Label()
        Me.AssignedCountLabel = New System.Windows.Forms.Label()
        Me.CardCountLabel = New System.Windows.Forms.Label()
        Me.CompletedCount3 = New System.Windows.Forms.Label()
        Me.CancelCountLabel = New System.Windows.Forms.Label()
        Me.RowCaption32 = New System.Windows.Forms.Label()
        Me.ReceivedCount2 = New System.Windows.Forms.Label()
        Me.CompletedCountLabel = New System.Windows.Forms.Label()
        Me.TotalCount2 = New System.Windows.Forms.Label()
        Me.AssignedCount2 = New System.Windows.Forms.Label()
        Me.CardCount2 = New System.Windows.Forms.Label()
        Me.CancelCount2 = New System.Windows.Forms.Label()
        Me.CompletedCount2 = New System.Windows.Forms.Label()
        Me.RowCaption3 = New System.Windows.Forms.Label()
        Me.RowCaption2 = New System.Windows.Forms.Label()
        Me.RowCaption31 = New System.Windows.Forms.Label()
        Me.ReceivedCount1 = New System.Windows.Forms.Label()
        Me.TotalCount1 = New System.Windows.Forms.Label()
        Me.RowCaption6 = New System.Windows.Forms.Label()
        Me.RowCaption10 = New System.Windows.Forms.Label()
        Me.AssignedCount1 = New System.Windows.Forms.Label()
        Me.CardCount1 = New System.Windows.Forms.Label()
        Me.RowCaption18 = New System.Windows.Forms.Label()
        Me.ServerGrid1 = New System.Windows.Forms.DataGridView()
        Me.ServerGrid2 = New System.Windows.Forms.DataGridView()
        Me.DealerGrid = New System.Windows.Forms.DataGridView()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.RowCaption1 = New System.Windows.Forms.Label()
        Me.CancelCount1 = New System.Windows.Forms.Label()
        Me.CompletedCount1 = New System.Windows.Forms.Label()
        Me.RowCaption15 = New System.Windows.Forms.Label()
        Me.RowCaption16 = New System.Windows.Forms.Label()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivedColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivingColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssignColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CancelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NormalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DailyTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.ServerGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ServerGrid3
        '
        Me.ServerGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServerGrid3.Location = New System.Drawing.Point(474, 643)
        Me.ServerGrid3.Name = "dbg대리점통계서버3"
        Me.ServerGrid3.RowTemplate.Height = 23
        Me.ServerGrid3.Size = New System.Drawing.Size(162, 24)
        Me.ServerGrid3.TabIndex = 165
        Me.ServerGrid3.Visible = False
        '
        'RowCaption34
        '
        Me.RowCaption34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption34.BackColor = System.Drawing.Color.White
        Me.RowCaption34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption34.Location = New System.Drawing.Point(4, 667)
        Me.RowCaption34.Name = "Label34"
        Me.RowCaption34.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption34.TabIndex = 163
        Me.RowCaption34.Text = "To"
        Me.RowCaption34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReceivedCount3
        '
        Me.ReceivedCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceivedCount3.BackColor = System.Drawing.Color.White
        Me.ReceivedCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReceivedCount3.Location = New System.Drawing.Point(72, 667)
        Me.ReceivedCount3.Name = "lab접수3"
        Me.ReceivedCount3.Size = New System.Drawing.Size(62, 19)
        Me.ReceivedCount3.TabIndex = 164
        Me.ReceivedCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption33
        '
        Me.RowCaption33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption33.BackColor = System.Drawing.Color.White
        Me.RowCaption33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption33.Location = New System.Drawing.Point(4, 689)
        Me.RowCaption33.Name = "Label33"
        Me.RowCaption33.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption33.TabIndex = 129
        Me.RowCaption33.Text = "Today 합계"
        Me.RowCaption33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReceivedCountLabel
        '
        Me.ReceivedCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceivedCountLabel.BackColor = System.Drawing.Color.White
        Me.ReceivedCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReceivedCountLabel.Location = New System.Drawing.Point(72, 689)
        Me.ReceivedCountLabel.Name = "Lab접수건수"
        Me.ReceivedCountLabel.Size = New System.Drawing.Size(62, 19)
        Me.ReceivedCountLabel.TabIndex = 130
        Me.ReceivedCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalCount3
        '
        Me.TotalCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalCount3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCount3.Location = New System.Drawing.Point(390, 667)
        Me.TotalCount3.Name = "lab총건수3"
        Me.TotalCount3.Size = New System.Drawing.Size(65, 19)
        Me.TotalCount3.TabIndex = 160
        Me.TotalCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalCountLabel
        '
        Me.TotalCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalCountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCountLabel.Location = New System.Drawing.Point(390, 689)
        Me.TotalCountLabel.Name = "lab총건수"
        Me.TotalCountLabel.Size = New System.Drawing.Size(65, 19)
        Me.TotalCountLabel.TabIndex = 122
        Me.TotalCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssignedCount3
        '
        Me.AssignedCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AssignedCount3.BackColor = System.Drawing.Color.White
        Me.AssignedCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssignedCount3.Location = New System.Drawing.Point(135, 667)
        Me.AssignedCount3.Name = "lab배정3"
        Me.AssignedCount3.Size = New System.Drawing.Size(62, 19)
        Me.AssignedCount3.TabIndex = 158
        Me.AssignedCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardCount3
        '
        Me.CardCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardCount3.BackColor = System.Drawing.Color.White
        Me.CardCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardCount3.Location = New System.Drawing.Point(324, 667)
        Me.CardCount3.Name = "lab카드3"
        Me.CardCount3.Size = New System.Drawing.Size(62, 19)
        Me.CardCount3.TabIndex = 161
        Me.CardCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelCount3
        '
        Me.CancelCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelCount3.BackColor = System.Drawing.Color.White
        Me.CancelCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelCount3.Location = New System.Drawing.Point(261, 667)
        Me.CancelCount3.Name = "lab취소3"
        Me.CancelCount3.Size = New System.Drawing.Size(62, 19)
        Me.CancelCount3.TabIndex = 162
        Me.CancelCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssignedCountLabel
        '
        Me.AssignedCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AssignedCountLabel.BackColor = System.Drawing.Color.White
        Me.AssignedCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssignedCountLabel.Location = New System.Drawing.Point(135, 689)
        Me.AssignedCountLabel.Name = "lab배정건수"
        Me.AssignedCountLabel.Size = New System.Drawing.Size(62, 19)
        Me.AssignedCountLabel.TabIndex = 119
        Me.AssignedCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardCountLabel
        '
        Me.CardCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardCountLabel.BackColor = System.Drawing.Color.White
        Me.CardCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardCountLabel.Location = New System.Drawing.Point(324, 689)
        Me.CardCountLabel.Name = "lab카드건수"
        Me.CardCountLabel.Size = New System.Drawing.Size(62, 19)
        Me.CardCountLabel.TabIndex = 124
        Me.CardCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompletedCount3
        '
        Me.CompletedCount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CompletedCount3.BackColor = System.Drawing.Color.White
        Me.CompletedCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompletedCount3.Location = New System.Drawing.Point(198, 667)
        Me.CompletedCount3.Name = "lab완료3"
        Me.CompletedCount3.Size = New System.Drawing.Size(62, 19)
        Me.CompletedCount3.TabIndex = 159
        Me.CompletedCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelCountLabel
        '
        Me.CancelCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelCountLabel.BackColor = System.Drawing.Color.White
        Me.CancelCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelCountLabel.Location = New System.Drawing.Point(261, 689)
        Me.CancelCountLabel.Name = "lab취소건수"
        Me.CancelCountLabel.Size = New System.Drawing.Size(62, 19)
        Me.CancelCountLabel.TabIndex = 125
        Me.CancelCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption32
        '
        Me.RowCaption32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption32.BackColor = System.Drawing.Color.White
        Me.RowCaption32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption32.Location = New System.Drawing.Point(4, 648)
        Me.RowCaption32.Name = "Label32"
        Me.RowCaption32.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption32.TabIndex = 156
        Me.RowCaption32.Text = "최근통계"
        Me.RowCaption32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReceivedCount2
        '
        Me.ReceivedCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceivedCount2.BackColor = System.Drawing.Color.White
        Me.ReceivedCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReceivedCount2.Location = New System.Drawing.Point(72, 648)
        Me.ReceivedCount2.Name = "lab접수2"
        Me.ReceivedCount2.Size = New System.Drawing.Size(62, 19)
        Me.ReceivedCount2.TabIndex = 157
        Me.ReceivedCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompletedCountLabel
        '
        Me.CompletedCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CompletedCountLabel.BackColor = System.Drawing.Color.White
        Me.CompletedCountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompletedCountLabel.Location = New System.Drawing.Point(198, 689)
        Me.CompletedCountLabel.Name = "lab완료건수"
        Me.CompletedCountLabel.Size = New System.Drawing.Size(62, 19)
        Me.CompletedCountLabel.TabIndex = 120
        Me.CompletedCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalCount2
        '
        Me.TotalCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalCount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCount2.Location = New System.Drawing.Point(390, 648)
        Me.TotalCount2.Name = "lab총건수2"
        Me.TotalCount2.Size = New System.Drawing.Size(65, 19)
        Me.TotalCount2.TabIndex = 153
        Me.TotalCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssignedCount2
        '
        Me.AssignedCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AssignedCount2.BackColor = System.Drawing.Color.White
        Me.AssignedCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssignedCount2.Location = New System.Drawing.Point(135, 648)
        Me.AssignedCount2.Name = "lab배정2"
        Me.AssignedCount2.Size = New System.Drawing.Size(62, 19)
        Me.AssignedCount2.TabIndex = 151
        Me.AssignedCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardCount2
        '
        Me.CardCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardCount2.BackColor = System.Drawing.Color.White
        Me.CardCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardCount2.Location = New System.Drawing.Point(324, 648)
        Me.CardCount2.Name = "lab카드2"
        Me.CardCount2.Size = New System.Drawing.Size(62, 19)
        Me.CardCount2.TabIndex = 154
        Me.CardCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelCount2
        '
        Me.CancelCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelCount2.BackColor = System.Drawing.Color.White
        Me.CancelCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelCount2.Location = New System.Drawing.Point(261, 648)
        Me.CancelCount2.Name = "lab취소2"
        Me.CancelCount2.Size = New System.Drawing.Size(62, 19)
        Me.CancelCount2.TabIndex = 155
        Me.CancelCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompletedCount2
        '
        Me.CompletedCount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CompletedCount2.BackColor = System.Drawing.Color.White
        Me.CompletedCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompletedCount2.Location = New System.Drawing.Point(198, 648)
        Me.CompletedCount2.Name = "lab완료2"
        Me.CompletedCount2.Size = New System.Drawing.Size(62, 19)
        Me.CompletedCount2.TabIndex = 152
        Me.CompletedCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption3
        '
        Me.RowCaption3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.RowCaption3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption3.Location = New System.Drawing.Point(4, 610)
        Me.RowCaption3.Name = "Label3"
        Me.RowCaption3.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption3.TabIndex = 146
        Me.RowCaption3.Text = "현재통계"
        Me.RowCaption3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption2
        '
        Me.RowCaption2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.RowCaption2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption2.Location = New System.Drawing.Point(72, 610)
        Me.RowCaption2.Name = "Label2"
        Me.RowCaption2.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption2.TabIndex = 145
        Me.RowCaption2.Text = "현재"
        Me.RowCaption2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption31
        '
        Me.RowCaption31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption31.BackColor = System.Drawing.Color.White
        Me.RowCaption31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption31.Location = New System.Drawing.Point(4, 629)
        Me.RowCaption31.Name = "Label31"
        Me.RowCaption31.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption31.TabIndex = 143
        Me.RowCaption31.Text = "1일전"
        Me.RowCaption31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReceivedCount1
        '
        Me.ReceivedCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReceivedCount1.BackColor = System.Drawing.Color.White
        Me.ReceivedCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReceivedCount1.Location = New System.Drawing.Point(72, 629)
        Me.ReceivedCount1.Name = "lab접수1"
        Me.ReceivedCount1.Size = New System.Drawing.Size(62, 19)
        Me.ReceivedCount1.TabIndex = 144
        Me.ReceivedCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalCount1
        '
        Me.TotalCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalCount1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCount1.Location = New System.Drawing.Point(390, 629)
        Me.TotalCount1.Name = "lab총건수1"
        Me.TotalCount1.Size = New System.Drawing.Size(65, 19)
        Me.TotalCount1.TabIndex = 140
        Me.TotalCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption6
        '
        Me.RowCaption6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RowCaption6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption6.Location = New System.Drawing.Point(135, 610)
        Me.RowCaption6.Name = "Label6"
        Me.RowCaption6.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption6.TabIndex = 147
        Me.RowCaption6.Text = "배정"
        Me.RowCaption6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption10
        '
        Me.RowCaption10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RowCaption10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption10.Location = New System.Drawing.Point(198, 610)
        Me.RowCaption10.Name = "Label10"
        Me.RowCaption10.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption10.TabIndex = 150
        Me.RowCaption10.Text = "완료"
        Me.RowCaption10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssignedCount1
        '
        Me.AssignedCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AssignedCount1.BackColor = System.Drawing.Color.White
        Me.AssignedCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssignedCount1.Location = New System.Drawing.Point(135, 629)
        Me.AssignedCount1.Name = "lab배정1"
        Me.AssignedCount1.Size = New System.Drawing.Size(62, 19)
        Me.AssignedCount1.TabIndex = 137
        Me.AssignedCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardCount1
        '
        Me.CardCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardCount1.BackColor = System.Drawing.Color.White
        Me.CardCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardCount1.Location = New System.Drawing.Point(324, 629)
        Me.CardCount1.Name = "lab카드1"
        Me.CardCount1.Size = New System.Drawing.Size(62, 19)
        Me.CardCount1.TabIndex = 141
        Me.CardCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption18
        '
        Me.RowCaption18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RowCaption18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption18.Location = New System.Drawing.Point(390, 610)
        Me.RowCaption18.Name = "Label18"
        Me.RowCaption18.Size = New System.Drawing.Size(65, 19)
        Me.RowCaption18.TabIndex = 138
        Me.RowCaption18.Text = "총건수"
        Me.RowCaption18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ServerGrid1
        '
        Me.ServerGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServerGrid1.Location = New System.Drawing.Point(119, 646)
        Me.ServerGrid1.Name = "dbg대리점통계서버1"
        Me.ServerGrid1.RowTemplate.Height = 23
        Me.ServerGrid1.Size = New System.Drawing.Size(147, 21)
        Me.ServerGrid1.TabIndex = 134
        Me.ServerGrid1.Visible = False
        '
        'ServerGrid2
        '
        Me.ServerGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServerGrid2.Location = New System.Drawing.Point(306, 643)
        Me.ServerGrid2.Name = "dbg대리점통계서버2"
        Me.ServerGrid2.RowTemplate.Height = 23
        Me.ServerGrid2.Size = New System.Drawing.Size(162, 24)
        Me.ServerGrid2.TabIndex = 133
        Me.ServerGrid2.Visible = False
        '
        'DealerGrid
        '
        Me.DealerGrid.AllowUserToAddRows = False
        Me.DealerGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        Me.DealerGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DealerGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DealerGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DealerGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DealerGrid.ColumnHeadersHeight = 30
        Me.DealerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DealerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateColumn, Me.ServerColumn, Me.ReceivedColumn, Me.ReceivingColumn, Me.AssignColumn, Me.DeliveredColumn, Me.CancelColumn, Me.CardColumn, Me.NormalColumn, Me.DailyTotalColumn})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.Format = "#,##0"
        DataGridViewCellStyle8.NullValue = Nothing
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DealerGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.DealerGrid.Location = New System.Drawing.Point(4, 49)
        Me.DealerGrid.Name = "dbg대리점통계"
        Me.DealerGrid.ReadOnly = True
        Me.DealerGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DealerGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DealerGrid.RowHeadersVisible = False
        Me.DealerGrid.RowTemplate.Height = 23
        Me.DealerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DealerGrid.Size = New System.Drawing.Size(979, 558)
        Me.DealerGrid.TabIndex = 132
        '
        'DateColumn
        '
        Me.DateColumn.HeaderText = "일자"
        Me.DateColumn.Name = "일자"
        Me.DateColumn.ReadOnly = True
        '
        'ServerColumn
        '
        Me.ServerColumn.HeaderText = "서버"
        Me.ServerColumn.Name = "서버"
        Me.ServerColumn.ReadOnly = True
        Me.ServerColumn.Width = 130
        '
        'ReceivedColumn
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.Format = "#,##0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ReceivedColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.ReceivedColumn.HeaderText = "접수건수"
        Me.ReceivedColumn.Name = "접수건수"
        Me.ReceivedColumn.ReadOnly = True
        Me.ReceivedColumn.Width = 120
        '
        'ReceivingColumn
        '
        DataGridViewCellStyle4.Format = "#,##0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.ReceivingColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.ReceivingColumn.HeaderText = "접수중"
        Me.ReceivingColumn.Name = "접수중"
        Me.ReceivingColumn.ReadOnly = True
        Me.ReceivingColumn.Width = 120
        '
        'AssignColumn
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AssignColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.AssignColumn.HeaderText = "기사배정"
        Me.AssignColumn.Name = "기사배정"
        Me.AssignColumn.ReadOnly = True
        Me.AssignColumn.Width = 120
        '
        'DeliveredColumn
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeliveredColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DeliveredColumn.HeaderText = "배달완료"
        Me.DeliveredColumn.Name = "배달완료"
        Me.DeliveredColumn.ReadOnly = True
        Me.DeliveredColumn.Width = 120
        '
        'CancelColumn
        '
        Me.CancelColumn.HeaderText = "취소"
        Me.CancelColumn.Name = "취소"
        Me.CancelColumn.ReadOnly = True
        Me.CancelColumn.Width = 120
        '
        'CardColumn
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CardColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.CardColumn.HeaderText = "카드결제"
        Me.CardColumn.Name = "카드결제"
        Me.CardColumn.ReadOnly = True
        Me.CardColumn.Width = 120
        '
        'NormalColumn
        '
        Me.NormalColumn.HeaderText = "정상건수"
        Me.NormalColumn.Name = "정상건수"
        Me.NormalColumn.ReadOnly = True
        '
        'DailyTotalColumn
        '
        DataGridViewCellStyle10.Format = "#,##0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DailyTotalColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.DailyTotalColumn.HeaderText = "일계"
        Me.DailyTotalColumn.Name = "일계"
        Me.DailyTotalColumn.ReadOnly = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(9, 12)
        Me.StartDateBox.Mask = "0000년 00월 00일"
        Me.StartDateBox.Name = "msk시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 123
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(106, 12)
        Me.EndDateBox.Mask = "0000년 00월 00일"
        Me.EndDateBox.Name = "msk종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 121
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(913, 9)
        Me.CloseButton.Name = "btn종료"
        Me.CloseButton.Size = New System.Drawing.Size(70, 24)
        Me.CloseButton.TabIndex = 131
        Me.CloseButton.Text = "종료(&X)"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'RowCaption1
        '
        Me.RowCaption1.AutoSize = True
        Me.RowCaption1.Location = New System.Drawing.Point(79, 15)
        Me.RowCaption1.Name = "Label1"
        Me.RowCaption1.Size = New System.Drawing.Size(29, 12)
        Me.RowCaption1.TabIndex = 126
        Me.RowCaption1.Text = " ~ "
        '
        'CancelCount1
        '
        Me.CancelCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelCount1.BackColor = System.Drawing.Color.White
        Me.CancelCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelCount1.Location = New System.Drawing.Point(261, 629)
        Me.CancelCount1.Name = "lab취소1"
        Me.CancelCount1.Size = New System.Drawing.Size(62, 19)
        Me.CancelCount1.TabIndex = 142
        Me.CancelCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompletedCount1
        '
        Me.CompletedCount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CompletedCount1.BackColor = System.Drawing.Color.White
        Me.CompletedCount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompletedCount1.Location = New System.Drawing.Point(198, 629)
        Me.CompletedCount1.Name = "lab완료1"
        Me.CompletedCount1.Size = New System.Drawing.Size(62, 19)
        Me.CompletedCount1.TabIndex = 139
        Me.CompletedCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption15
        '
        Me.RowCaption15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RowCaption15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption15.Location = New System.Drawing.Point(324, 610)
        Me.RowCaption15.Name = "Label15"
        Me.RowCaption15.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption15.TabIndex = 149
        Me.RowCaption15.Text = "카드"
        Me.RowCaption15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RowCaption16
        '
        Me.RowCaption16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RowCaption16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RowCaption16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RowCaption16.Location = New System.Drawing.Point(261, 610)
        Me.RowCaption16.Name = "Label16"
        Me.RowCaption16.Size = New System.Drawing.Size(62, 19)
        Me.RowCaption16.TabIndex = 148
        Me.RowCaption16.Text = "취소"
        Me.RowCaption16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_관리자일별통계
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(993, 712)
        Me.Controls.Add(Me.ServerGrid3)
        Me.Controls.Add(Me.RowCaption34)
        Me.Controls.Add(Me.ReceivedCount3)
        Me.Controls.Add(Me.RowCaption33)
        Me.Controls.Add(Me.ReceivedCountLabel)
        Me.Controls.Add(Me.TotalCount3)
        Me.Controls.Add(Me.TotalCountLabel)
        Me.Controls.Add(Me.AssignedCount3)
        Me.Controls.Add(Me.CardCount3)
        Me.Controls.Add(Me.CancelCount3)
        Me.Controls.Add(Me.AssignedCountLabel)
        Me.Controls.Add(Me.CardCountLabel)
        Me.Controls.Add(Me.CompletedCount3)
        Me.Controls.Add(Me.CancelCountLabel)
        Me.Controls.Add(Me.RowCaption32)
        Me.Controls.Add(Me.ReceivedCount2)
        Me.Controls.Add(Me.CompletedCountLabel)
        Me.Controls.Add(Me.TotalCount2)
        Me.Controls.Add(Me.AssignedCount2)
        Me.Controls.Add(Me.CardCount2)
        Me.Controls.Add(Me.CancelCount2)
        Me.Controls.Add(Me.CompletedCount2)
        Me.Controls.Add(Me.RowCaption3)
        Me.Controls.Add(Me.RowCaption2)
        Me.Controls.Add(Me.RowCaption31)
        Me.Controls.Add(Me.ReceivedCount1)
        Me.Controls.Add(Me.TotalCount1)
        Me.Controls.Add(Me.RowCaption6)
        Me.Controls.Add(Me.RowCaption10)
        Me.Controls.Add(Me.AssignedCount1)
        Me.Controls.Add(Me.CardCount1)
        Me.Controls.Add(Me.RowCaption18)
        Me.Controls.Add(Me.ServerGrid1)
        Me.Controls.Add(Me.ServerGrid2)
        Me.Controls.Add(Me.DealerGrid)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RowCaption1)
        Me.Controls.Add(Me.CancelCount1)
        Me.Controls.Add(Me.CompletedCount1)
        Me.Controls.Add(Me.RowCaption15)
        Me.Controls.Add(Me.RowCaption16)
        Me.Name = "FRM_관리자일별통계"
        Me.Text = "관리자 일별통계"
        CType(Me.ServerGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ServerGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents RowCaption34 As System.Windows.Forms.Label
    Friend WithEvents ReceivedCount3 As System.Windows.Forms.Label
    Friend WithEvents RowCaption33 As System.Windows.Forms.Label
    Friend WithEvents ReceivedCountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalCount3 As System.Windows.Forms.Label
    Friend WithEvents TotalCountLabel As System.Windows.Forms.Label
    Friend WithEvents AssignedCount3 As System.Windows.Forms.Label
    Friend WithEvents CardCount3 As System.Windows.Forms.Label
    Friend WithEvents CancelCount3 As System.Windows.Forms.Label
    Friend WithEvents AssignedCountLabel As System.Windows.Forms.Label
    Friend WithEvents CardCountLabel As System.Windows.Forms.Label
    Friend WithEvents CompletedCount3 As System.Windows.Forms.Label
    Friend WithEvents CancelCountLabel As System.Windows.Forms.Label
    Friend WithEvents RowCaption32 As System.Windows.Forms.Label
    Friend WithEvents ReceivedCount2 As System.Windows.Forms.Label
    Friend WithEvents CompletedCountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalCount2 As System.Windows.Forms.Label
    Friend WithEvents AssignedCount2 As System.Windows.Forms.Label
    Friend WithEvents CardCount2 As System.Windows.Forms.Label
    Friend WithEvents CancelCount2 As System.Windows.Forms.Label
    Friend WithEvents CompletedCount2 As System.Windows.Forms.Label
    Friend WithEvents RowCaption3 As System.Windows.Forms.Label
    Friend WithEvents RowCaption2 As System.Windows.Forms.Label
    Friend WithEvents RowCaption31 As System.Windows.Forms.Label
    Friend WithEvents ReceivedCount1 As System.Windows.Forms.Label
    Friend WithEvents TotalCount1 As System.Windows.Forms.Label
    Friend WithEvents RowCaption6 As System.Windows.Forms.Label
    Friend WithEvents RowCaption10 As System.Windows.Forms.Label
    Friend WithEvents AssignedCount1 As System.Windows.Forms.Label
    Friend WithEvents CardCount1 As System.Windows.Forms.Label
    Friend WithEvents RowCaption18 As System.Windows.Forms.Label
    Friend WithEvents ServerGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents ServerGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents RowCaption1 As System.Windows.Forms.Label
    Friend WithEvents CancelCount1 As System.Windows.Forms.Label
    Friend WithEvents CompletedCount1 As System.Windows.Forms.Label
    Friend WithEvents RowCaption15 As System.Windows.Forms.Label
    Friend WithEvents RowCaption16 As System.Windows.Forms.Label
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssignColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeliveredColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CancelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NormalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DailyTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
