Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_3_부가세일괄설정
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_전체선택 = New System.Windows.Forms.Button()
        Me.btn_종료 = New System.Windows.Forms.Button()
        Me.DBG_상점원본 = New System.Windows.Forms.DataGridView()
        Me.dbg_상점 = New System.Windows.Forms.DataGridView()
        Me.콜비수정 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.부가세_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.부가세적립여부 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.부가세적립방법 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.원천징수적용 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.콜당차감부가세적용 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.월자동차감부가세 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.일자동차감부가세 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_변경 = New System.Windows.Forms.Button()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CHK_일차감적용 = New System.Windows.Forms.CheckBox()
        Me.CHK_월차감적용 = New System.Windows.Forms.CheckBox()
        Me.CHK_콜당차감적용 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_선택기사 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBG_일차감부가세 = New System.Windows.Forms.DataGridView()
        Me.DBG_월자동차감부가세 = New System.Windows.Forms.DataGridView()
        CType(Me.DBG_상점원본, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_상점, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.DBG_일차감부가세, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_월자동차감부가세, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_전체선택
        '
        Me.btn_전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_전체선택.Location = New System.Drawing.Point(0, 3)
        Me.btn_전체선택.Name = "btn_전체선택"
        Me.btn_전체선택.Size = New System.Drawing.Size(100, 40)
        Me.btn_전체선택.TabIndex = 444
        Me.btn_전체선택.Text = "전체선택"
        Me.btn_전체선택.UseVisualStyleBackColor = False
        '
        'btn_종료
        '
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(791, 4)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(64, 49)
        Me.btn_종료.TabIndex = 442
        Me.btn_종료.Text = "종료"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'DBG_상점원본
        '
        Me.DBG_상점원본.AllowUserToAddRows = False
        Me.DBG_상점원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_상점원본.Location = New System.Drawing.Point(25, 547)
        Me.DBG_상점원본.Name = "DBG_상점원본"
        Me.DBG_상점원본.RowTemplate.Height = 23
        Me.DBG_상점원본.Size = New System.Drawing.Size(155, 58)
        Me.DBG_상점원본.TabIndex = 441
        Me.DBG_상점원본.Visible = False
        '
        'dbg_상점
        '
        Me.dbg_상점.AllowUserToAddRows = False
        Me.dbg_상점.AllowUserToResizeColumns = False
        Me.dbg_상점.AllowUserToResizeRows = False
        Me.dbg_상점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg_상점.ColumnHeadersHeight = 40
        Me.dbg_상점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.콜비수정, Me.부가세_상점명, Me.부가세적립여부, Me.부가세적립방법, Me.원천징수적용, Me.콜당차감부가세적용, Me.월자동차감부가세, Me.일자동차감부가세})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점.DefaultCellStyle = DataGridViewCellStyle10
        Me.dbg_상점.Location = New System.Drawing.Point(0, 3)
        Me.dbg_상점.Name = "dbg_상점"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_상점.RowHeadersVisible = False
        Me.dbg_상점.RowTemplate.Height = 23
        Me.dbg_상점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점.Size = New System.Drawing.Size(904, 629)
        Me.dbg_상점.TabIndex = 440
        '
        '콜비수정
        '
        Me.콜비수정.HeaderText = "변경"
        Me.콜비수정.Name = "콜비수정"
        '
        '부가세_상점명
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.부가세_상점명.DefaultCellStyle = DataGridViewCellStyle2
        Me.부가세_상점명.HeaderText = "상점명"
        Me.부가세_상점명.Name = "부가세_상점명"
        Me.부가세_상점명.Width = 140
        '
        '부가세적립여부
        '
        DataGridViewCellStyle3.NullValue = Nothing
        Me.부가세적립여부.DefaultCellStyle = DataGridViewCellStyle3
        Me.부가세적립여부.HeaderText = "부가세적립여부"
        Me.부가세적립여부.Name = "부가세적립여부"
        Me.부가세적립여부.ReadOnly = True
        '
        '부가세적립방법
        '
        DataGridViewCellStyle4.NullValue = Nothing
        Me.부가세적립방법.DefaultCellStyle = DataGridViewCellStyle4
        Me.부가세적립방법.HeaderText = "부가세적립방법"
        Me.부가세적립방법.Name = "부가세적립방법"
        Me.부가세적립방법.ReadOnly = True
        '
        '원천징수적용
        '
        DataGridViewCellStyle5.NullValue = Nothing
        Me.원천징수적용.DefaultCellStyle = DataGridViewCellStyle5
        Me.원천징수적용.HeaderText = "원천징수적용"
        Me.원천징수적용.Name = "원천징수적용"
        Me.원천징수적용.ReadOnly = True
        '
        '콜당차감부가세적용
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.NullValue = Nothing
        Me.콜당차감부가세적용.DefaultCellStyle = DataGridViewCellStyle6
        Me.콜당차감부가세적용.HeaderText = "콜당차감부가세적용"
        Me.콜당차감부가세적용.Name = "콜당차감부가세적용"
        '
        '월자동차감부가세
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.NullValue = Nothing
        Me.월자동차감부가세.DefaultCellStyle = DataGridViewCellStyle8
        Me.월자동차감부가세.HeaderText = "월자동차감부가세"
        Me.월자동차감부가세.Name = "월자동차감부가세"
        '
        '일자동차감부가세
        '
        Me.일자동차감부가세.HeaderText = "일자동차감부가세"
        Me.일자동차감부가세.Name = "일자동차감부가세"
        '
        'btn_변경
        '
        Me.btn_변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_변경.Location = New System.Drawing.Point(706, 3)
        Me.btn_변경.Name = "btn_변경"
        Me.btn_변경.Size = New System.Drawing.Size(85, 49)
        Me.btn_변경.TabIndex = 6
        Me.btn_변경.Text = "변경"
        Me.btn_변경.UseVisualStyleBackColor = False
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel16.Controls.Add(Me.Label2)
        Me.Panel16.Controls.Add(Me.CHK_일차감적용)
        Me.Panel16.Controls.Add(Me.CHK_월차감적용)
        Me.Panel16.Controls.Add(Me.CHK_콜당차감적용)
        Me.Panel16.Controls.Add(Me.btn_종료)
        Me.Panel16.Controls.Add(Me.btn_변경)
        Me.Panel16.Controls.Add(Me.Label4)
        Me.Panel16.Controls.Add(Me.Label5)
        Me.Panel16.Controls.Add(Me.Label3)
        Me.Panel16.Controls.Add(Me.Lab_선택기사)
        Me.Panel16.Controls.Add(Me.Label1)
        Me.Panel16.Location = New System.Drawing.Point(5, 638)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(899, 61)
        Me.Panel16.TabIndex = 450
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(510, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 36)
        Me.Label2.TabIndex = 444
        Me.Label2.Text = "부가세적용후에 변경하세요"
        '
        'CHK_일차감적용
        '
        Me.CHK_일차감적용.AutoSize = True
        Me.CHK_일차감적용.Location = New System.Drawing.Point(383, 36)
        Me.CHK_일차감적용.Name = "CHK_일차감적용"
        Me.CHK_일차감적용.Size = New System.Drawing.Size(108, 16)
        Me.CHK_일차감적용.TabIndex = 443
        Me.CHK_일차감적용.Text = "일자동차감적용"
        Me.CHK_일차감적용.UseVisualStyleBackColor = True
        '
        'CHK_월차감적용
        '
        Me.CHK_월차감적용.AutoSize = True
        Me.CHK_월차감적용.Location = New System.Drawing.Point(259, 36)
        Me.CHK_월차감적용.Name = "CHK_월차감적용"
        Me.CHK_월차감적용.Size = New System.Drawing.Size(108, 16)
        Me.CHK_월차감적용.TabIndex = 443
        Me.CHK_월차감적용.Text = "월자동차감적용"
        Me.CHK_월차감적용.UseVisualStyleBackColor = True
        '
        'CHK_콜당차감적용
        '
        Me.CHK_콜당차감적용.AutoSize = True
        Me.CHK_콜당차감적용.Location = New System.Drawing.Point(131, 36)
        Me.CHK_콜당차감적용.Name = "CHK_콜당차감적용"
        Me.CHK_콜당차감적용.Size = New System.Drawing.Size(96, 16)
        Me.CHK_콜당차감적용.TabIndex = 443
        Me.CHK_콜당차감적용.Text = "콜당차감적용"
        Me.CHK_콜당차감적용.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(375, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 23)
        Me.Label4.TabIndex = 429
        Me.Label4.Text = "code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(251, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 23)
        Me.Label5.TabIndex = 429
        Me.Label5.Text = "원천징수적용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(127, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 23)
        Me.Label3.TabIndex = 429
        Me.Label3.Text = "콜당차감부가세"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_선택기사
        '
        Me.Lab_선택기사.BackColor = System.Drawing.Color.White
        Me.Lab_선택기사.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_선택기사.Location = New System.Drawing.Point(3, 32)
        Me.Lab_선택기사.Name = "Lab_선택기사"
        Me.Lab_선택기사.Size = New System.Drawing.Size(118, 23)
        Me.Lab_선택기사.TabIndex = 429
        Me.Lab_선택기사.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 23)
        Me.Label1.TabIndex = 429
        Me.Label1.Text = "부가세적립여부"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_일차감부가세
        '
        Me.DBG_일차감부가세.AllowUserToAddRows = False
        Me.DBG_일차감부가세.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_일차감부가세.Location = New System.Drawing.Point(239, 547)
        Me.DBG_일차감부가세.Name = "DBG_일차감부가세"
        Me.DBG_일차감부가세.RowTemplate.Height = 23
        Me.DBG_일차감부가세.Size = New System.Drawing.Size(155, 58)
        Me.DBG_일차감부가세.TabIndex = 441
        Me.DBG_일차감부가세.Visible = False
        '
        'DBG_월자동차감부가세
        '
        Me.DBG_월자동차감부가세.AllowUserToAddRows = False
        Me.DBG_월자동차감부가세.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_월자동차감부가세.Location = New System.Drawing.Point(463, 547)
        Me.DBG_월자동차감부가세.Name = "DBG_월자동차감부가세"
        Me.DBG_월자동차감부가세.RowTemplate.Height = 23
        Me.DBG_월자동차감부가세.Size = New System.Drawing.Size(155, 58)
        Me.DBG_월자동차감부가세.TabIndex = 441
        Me.DBG_월자동차감부가세.Visible = False
        '
        'Frm_0_설정_3_부가세일괄설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 702)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.btn_전체선택)
        Me.Controls.Add(Me.DBG_월자동차감부가세)
        Me.Controls.Add(Me.DBG_일차감부가세)
        Me.Controls.Add(Me.DBG_상점원본)
        Me.Controls.Add(Me.dbg_상점)
        Me.Name = "Frm_0_설정_3_부가세일괄설정"
        Me.Text = "선택고객 부가세 적립여부 변경하기"
        CType(Me.DBG_상점원본, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_상점, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.DBG_일차감부가세, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_월자동차감부가세, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_전체선택 As System.Windows.Forms.Button
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점원본 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_변경 As System.Windows.Forms.Button
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_선택기사 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DBG_일차감부가세 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_월자동차감부가세 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CHK_월차감적용 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_콜당차감적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHK_일차감적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 콜비수정 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 부가세_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 부가세적립여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 부가세적립방법 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 원천징수적용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 콜당차감부가세적용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 월자동차감부가세 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 일자동차감부가세 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
