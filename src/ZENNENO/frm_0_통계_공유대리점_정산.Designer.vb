Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_통계_공유대리점_정산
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
        Me.btn접수시간 = New System.Windows.Forms.Button()
        Me.msk시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.btn통계보기 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg대리점별통계 = New System.Windows.Forms.DataGridView()
        Me.정산_대리점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.정산_건수 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.정산_줄돈 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.정산_금액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.전산_받을돈 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.정산_합계 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dbg대리점_원본 = New System.Windows.Forms.DataGridView()
        Me.dbg해당대리점명 = New System.Windows.Forms.DataGridView()
        Me.btn종료 = New System.Windows.Forms.Button()
        CType(Me.dbg대리점별통계, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg대리점_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg해당대리점명, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn접수시간
        '
        Me.btn접수시간.Location = New System.Drawing.Point(12, 12)
        Me.btn접수시간.Name = "btn접수시간"
        Me.btn접수시간.Size = New System.Drawing.Size(71, 25)
        Me.btn접수시간.TabIndex = 143
        Me.btn접수시간.Text = "정산기간"
        Me.btn접수시간.UseVisualStyleBackColor = True
        '
        'msk시작일자
        '
        Me.msk시작일자.Location = New System.Drawing.Point(90, 14)
        Me.msk시작일자.Mask = "0000년 00월 00일"
        Me.msk시작일자.Name = "msk시작일자"
        Me.msk시작일자.Size = New System.Drawing.Size(70, 21)
        Me.msk시작일자.TabIndex = 145
        '
        'msk종료일자
        '
        Me.msk종료일자.Location = New System.Drawing.Point(198, 14)
        Me.msk종료일자.Mask = "0000년 00월 00일"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(73, 21)
        Me.msk종료일자.TabIndex = 144
        '
        'btn통계보기
        '
        Me.btn통계보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn통계보기.Location = New System.Drawing.Point(306, 12)
        Me.btn통계보기.Name = "btn통계보기"
        Me.btn통계보기.Size = New System.Drawing.Size(105, 25)
        Me.btn통계보기.TabIndex = 142
        Me.btn통계보기.Text = "정산내역 보기"
        Me.btn통계보기.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(165, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "~ ~"
        '
        'dbg대리점별통계
        '
        Me.dbg대리점별통계.AllowUserToAddRows = False
        Me.dbg대리점별통계.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg대리점별통계.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg대리점별통계.ColumnHeadersHeight = 28
        Me.dbg대리점별통계.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.정산_대리점명, Me.정산_건수, Me.정산_줄돈, Me.정산_금액, Me.전산_받을돈, Me.정산_합계})
        Me.dbg대리점별통계.Location = New System.Drawing.Point(7, 75)
        Me.dbg대리점별통계.Name = "dbg대리점별통계"
        Me.dbg대리점별통계.RowHeadersVisible = False
        Me.dbg대리점별통계.RowTemplate.Height = 23
        Me.dbg대리점별통계.Size = New System.Drawing.Size(621, 392)
        Me.dbg대리점별통계.TabIndex = 147
        '
        '정산_대리점명
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.정산_대리점명.DefaultCellStyle = DataGridViewCellStyle2
        Me.정산_대리점명.HeaderText = "대리점명"
        Me.정산_대리점명.Name = "정산_대리점명"
        '
        '정산_건수
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.정산_건수.DefaultCellStyle = DataGridViewCellStyle3
        Me.정산_건수.HeaderText = "건수"
        Me.정산_건수.Name = "정산_건수"
        '
        '정산_줄돈
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.정산_줄돈.DefaultCellStyle = DataGridViewCellStyle4
        Me.정산_줄돈.HeaderText = "줄돈"
        Me.정산_줄돈.Name = "정산_줄돈"
        '
        '정산_금액
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.정산_금액.DefaultCellStyle = DataGridViewCellStyle5
        Me.정산_금액.HeaderText = "받을돈"
        Me.정산_금액.Name = "정산_금액"
        '
        '전산_받을돈
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.전산_받을돈.DefaultCellStyle = DataGridViewCellStyle6
        Me.전산_받을돈.HeaderText = "계산서 작성"
        Me.전산_받을돈.Name = "전산_받을돈"
        '
        '정산_합계
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.정산_합계.DefaultCellStyle = DataGridViewCellStyle7
        Me.정산_합계.HeaderText = "합계"
        Me.정산_합계.Name = "정산_합계"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(7, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(620, 32)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "대리점별 정산내역"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg대리점_원본
        '
        Me.dbg대리점_원본.AllowUserToAddRows = False
        Me.dbg대리점_원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg대리점_원본.Location = New System.Drawing.Point(248, 360)
        Me.dbg대리점_원본.Name = "dbg대리점_원본"
        Me.dbg대리점_원본.RowTemplate.Height = 23
        Me.dbg대리점_원본.Size = New System.Drawing.Size(349, 323)
        Me.dbg대리점_원본.TabIndex = 149
        Me.dbg대리점_원본.Visible = False
        '
        'dbg해당대리점명
        '
        Me.dbg해당대리점명.AllowUserToAddRows = False
        Me.dbg해당대리점명.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg해당대리점명.Location = New System.Drawing.Point(34, 360)
        Me.dbg해당대리점명.Name = "dbg해당대리점명"
        Me.dbg해당대리점명.RowTemplate.Height = 23
        Me.dbg해당대리점명.Size = New System.Drawing.Size(160, 171)
        Me.dbg해당대리점명.TabIndex = 151
        Me.dbg해당대리점명.Visible = False
        '
        'btn종료
        '
        Me.btn종료.Location = New System.Drawing.Point(544, 12)
        Me.btn종료.Name = "btn종료"
        Me.btn종료.Size = New System.Drawing.Size(83, 24)
        Me.btn종료.TabIndex = 150
        Me.btn종료.Text = "닫기"
        Me.btn종료.UseVisualStyleBackColor = True
        Me.btn종료.Visible = False
        '
        'frm_0_통계_공유대리점_정산
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(633, 479)
        Me.Controls.Add(Me.dbg해당대리점명)
        Me.Controls.Add(Me.btn종료)
        Me.Controls.Add(Me.dbg대리점_원본)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dbg대리점별통계)
        Me.Controls.Add(Me.btn접수시간)
        Me.Controls.Add(Me.msk시작일자)
        Me.Controls.Add(Me.msk종료일자)
        Me.Controls.Add(Me.btn통계보기)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_0_통계_공유대리점_정산"
        Me.Text = "대리점 정산현황"
        CType(Me.dbg대리점별통계, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg대리점_원본, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg해당대리점명, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn접수시간 As System.Windows.Forms.Button
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn통계보기 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg대리점별통계 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dbg대리점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents 정산_대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 정산_건수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 정산_줄돈 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 정산_금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 전산_받을돈 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 정산_합계 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg해당대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents btn종료 As System.Windows.Forms.Button
End Class
End Namespace
