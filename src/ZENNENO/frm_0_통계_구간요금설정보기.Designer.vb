Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_통계_구간요금설정보기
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
        Me.dbg구간별거리요금설정 = New System.Windows.Forms.DataGridView()
        Me.시작거리 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.최대거리 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.요금 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LAB추가할증 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lab대리점할증 = New System.Windows.Forms.Label()
        CType(Me.dbg구간별거리요금설정, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg구간별거리요금설정
        '
        Me.dbg구간별거리요금설정.AllowUserToResizeColumns = False
        Me.dbg구간별거리요금설정.AllowUserToResizeRows = False
        Me.dbg구간별거리요금설정.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg구간별거리요금설정.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg구간별거리요금설정.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg구간별거리요금설정.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dbg구간별거리요금설정.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.시작거리, Me.최대거리, Me.요금})
        Me.dbg구간별거리요금설정.Location = New System.Drawing.Point(1, 0)
        Me.dbg구간별거리요금설정.Name = "dbg구간별거리요금설정"
        Me.dbg구간별거리요금설정.RowHeadersVisible = False
        Me.dbg구간별거리요금설정.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dbg구간별거리요금설정.RowTemplate.Height = 23
        Me.dbg구간별거리요금설정.Size = New System.Drawing.Size(427, 239)
        Me.dbg구간별거리요금설정.TabIndex = 1
        '
        '시작거리
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = Nothing
        Me.시작거리.DefaultCellStyle = DataGridViewCellStyle2
        Me.시작거리.HeaderText = "0. 시작거리(Km)"
        Me.시작거리.Name = "시작거리"
        Me.시작거리.Width = 130
        '
        '최대거리
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = Nothing
        Me.최대거리.DefaultCellStyle = DataGridViewCellStyle3
        Me.최대거리.HeaderText = "1. 마지막거리(Km)"
        Me.최대거리.Name = "최대거리"
        Me.최대거리.Width = 130
        '
        '요금
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = Nothing
        Me.요금.DefaultCellStyle = DataGridViewCellStyle4
        Me.요금.HeaderText = "2. 요금"
        Me.요금.Name = "요금"
        Me.요금.Width = 140
        '
        'btn확인
        '
        Me.btn확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn확인.Location = New System.Drawing.Point(310, 242)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(116, 28)
        Me.btn확인.TabIndex = 2
        Me.btn확인.Text = "3. 확 인"
        Me.btn확인.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "추가할증:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LAB추가할증
        '
        Me.LAB추가할증.BackColor = System.Drawing.Color.White
        Me.LAB추가할증.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB추가할증.Location = New System.Drawing.Point(66, 244)
        Me.LAB추가할증.Name = "LAB추가할증"
        Me.LAB추가할증.Size = New System.Drawing.Size(60, 25)
        Me.LAB추가할증.TabIndex = 3
        Me.LAB추가할증.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(135, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "대리점할증:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab대리점할증
        '
        Me.lab대리점할증.BackColor = System.Drawing.Color.White
        Me.lab대리점할증.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab대리점할증.Location = New System.Drawing.Point(205, 244)
        Me.lab대리점할증.Name = "lab대리점할증"
        Me.lab대리점할증.Size = New System.Drawing.Size(60, 25)
        Me.lab대리점할증.TabIndex = 3
        Me.lab대리점할증.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_0_통계_구간요금설정보기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 272)
        Me.Controls.Add(Me.lab대리점할증)
        Me.Controls.Add(Me.LAB추가할증)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.dbg구간별거리요금설정)
        Me.Name = "frm_0_통계_구간요금설정보기"
        Me.Text = "구간요금 설정보기"
        CType(Me.dbg구간별거리요금설정, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg구간별거리요금설정 As System.Windows.Forms.DataGridView
    Friend WithEvents 시작거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 최대거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LAB추가할증 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lab대리점할증 As System.Windows.Forms.Label
End Class
End Namespace
