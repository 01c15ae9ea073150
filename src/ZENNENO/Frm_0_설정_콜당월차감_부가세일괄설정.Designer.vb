Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_콜당월차감_부가세일괄설정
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
        Me.btn_전체선택 = New System.Windows.Forms.Button()
        Me.btn_종료 = New System.Windows.Forms.Button()
        Me.DBG_상점원본 = New System.Windows.Forms.DataGridView()
        Me.dbg_상점 = New System.Windows.Forms.DataGridView()
        Me.콜비수정 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.부가세_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.부가세적립여부 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.부가세적립방법 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.원천징수적용 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_변경 = New System.Windows.Forms.Button()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.CMB_상점_부가세적립 = New System.Windows.Forms.ComboBox()
        Me.CHK_원천징수적용 = New System.Windows.Forms.CheckBox()
        Me.CHK_부가세적립여부 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_선택기사 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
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
        Me.btn_종료.Location = New System.Drawing.Point(502, 4)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(54, 49)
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_상점.ColumnHeadersHeight = 40
        Me.dbg_상점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.콜비수정, Me.부가세_상점명, Me.부가세적립여부, Me.부가세적립방법, Me.원천징수적용})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_상점.Location = New System.Drawing.Point(0, 3)
        Me.dbg_상점.Name = "dbg_상점"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_상점.RowHeadersVisible = False
        Me.dbg_상점.RowTemplate.Height = 23
        Me.dbg_상점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점.Size = New System.Drawing.Size(566, 629)
        Me.dbg_상점.TabIndex = 440
        '
        '콜비수정
        '
        Me.콜비수정.HeaderText = ""
        Me.콜비수정.Name = "콜비수정"
        '
        '부가세_상점명
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.부가세_상점명.DefaultCellStyle = DataGridViewCellStyle4
        Me.부가세_상점명.HeaderText = "상점명"
        Me.부가세_상점명.Name = "부가세_상점명"
        Me.부가세_상점명.Width = 140
        '
        '부가세적립여부
        '
        DataGridViewCellStyle5.NullValue = Nothing
        Me.부가세적립여부.DefaultCellStyle = DataGridViewCellStyle5
        Me.부가세적립여부.HeaderText = "부가세적립여부"
        Me.부가세적립여부.Name = "부가세적립여부"
        '
        '부가세적립방법
        '
        DataGridViewCellStyle6.NullValue = Nothing
        Me.부가세적립방법.DefaultCellStyle = DataGridViewCellStyle6
        Me.부가세적립방법.HeaderText = "금액(포함,별도)"
        Me.부가세적립방법.Name = "부가세적립방법"
        '
        '원천징수적용
        '
        DataGridViewCellStyle7.NullValue = Nothing
        Me.원천징수적용.DefaultCellStyle = DataGridViewCellStyle7
        Me.원천징수적용.HeaderText = "원천징수적용"
        Me.원천징수적용.Name = "원천징수적용"
        '
        'btn_변경
        '
        Me.btn_변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_변경.Location = New System.Drawing.Point(427, 3)
        Me.btn_변경.Name = "btn_변경"
        Me.btn_변경.Size = New System.Drawing.Size(75, 49)
        Me.btn_변경.TabIndex = 6
        Me.btn_변경.Text = "변경"
        Me.btn_변경.UseVisualStyleBackColor = False
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel16.Controls.Add(Me.CMB_상점_부가세적립)
        Me.Panel16.Controls.Add(Me.CHK_원천징수적용)
        Me.Panel16.Controls.Add(Me.CHK_부가세적립여부)
        Me.Panel16.Controls.Add(Me.btn_종료)
        Me.Panel16.Controls.Add(Me.btn_변경)
        Me.Panel16.Controls.Add(Me.Label4)
        Me.Panel16.Controls.Add(Me.Lab_선택기사)
        Me.Panel16.Controls.Add(Me.Label1)
        Me.Panel16.Controls.Add(Me.Label2)
        Me.Panel16.Controls.Add(Me.Label88)
        Me.Panel16.Location = New System.Drawing.Point(5, 638)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(562, 61)
        Me.Panel16.TabIndex = 450
        '
        'CMB_상점_부가세적립
        '
        Me.CMB_상점_부가세적립.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_상점_부가세적립.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMB_상점_부가세적립.FormattingEnabled = True
        Me.CMB_상점_부가세적립.Items.AddRange(New Object() {"상점설정", "3.3%", "10%", "3.3%+10%"})
        Me.CMB_상점_부가세적립.Location = New System.Drawing.Point(218, 32)
        Me.CMB_상점_부가세적립.Name = "CMB_상점_부가세적립"
        Me.CMB_상점_부가세적립.Size = New System.Drawing.Size(98, 23)
        Me.CMB_상점_부가세적립.TabIndex = 444
        '
        'CHK_원천징수적용
        '
        Me.CHK_원천징수적용.AutoSize = True
        Me.CHK_원천징수적용.Location = New System.Drawing.Point(328, 36)
        Me.CHK_원천징수적용.Name = "CHK_원천징수적용"
        Me.CHK_원천징수적용.Size = New System.Drawing.Size(96, 16)
        Me.CHK_원천징수적용.TabIndex = 443
        Me.CHK_원천징수적용.Text = "원천징수적용"
        Me.CHK_원천징수적용.UseVisualStyleBackColor = True
        '
        'CHK_부가세적립여부
        '
        Me.CHK_부가세적립여부.AutoSize = True
        Me.CHK_부가세적립여부.Location = New System.Drawing.Point(127, 36)
        Me.CHK_부가세적립여부.Name = "CHK_부가세적립여부"
        Me.CHK_부가세적립여부.Size = New System.Drawing.Size(84, 16)
        Me.CHK_부가세적립여부.TabIndex = 443
        Me.CHK_부가세적립여부.Text = "적립여부"
        Me.CHK_부가세적립여부.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(319, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 23)
        Me.Label4.TabIndex = 429
        Me.Label4.Text = "원천징수적용"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label1.Text = "선택내용변경"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(219, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 23)
        Me.Label2.TabIndex = 429
        Me.Label2.Text = "상점설정"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(124, 5)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(93, 23)
        Me.Label88.TabIndex = 429
        Me.Label88.Text = "적용금액"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_일차감부가세
        '
        Me.DBG_일차감부가세.AllowUserToAddRows = False
        Me.DBG_일차감부가세.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_일차감부가세.Location = New System.Drawing.Point(186, 547)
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
        Me.DBG_월자동차감부가세.Location = New System.Drawing.Point(347, 547)
        Me.DBG_월자동차감부가세.Name = "DBG_월자동차감부가세"
        Me.DBG_월자동차감부가세.RowTemplate.Height = 23
        Me.DBG_월자동차감부가세.Size = New System.Drawing.Size(155, 58)
        Me.DBG_월자동차감부가세.TabIndex = 441
        Me.DBG_월자동차감부가세.Visible = False
        '
        'Frm_0_설정_콜당월차감_부가세일괄설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 702)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.btn_전체선택)
        Me.Controls.Add(Me.DBG_월자동차감부가세)
        Me.Controls.Add(Me.DBG_일차감부가세)
        Me.Controls.Add(Me.DBG_상점원본)
        Me.Controls.Add(Me.dbg_상점)
        Me.Name = "Frm_0_설정_콜당월차감_부가세일괄설정"
        Me.Text = "(콜당월차감 관리) 부가세 일괄설정"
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
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_선택기사 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DBG_일차감부가세 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_월자동차감부가세 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_부가세적립여부 As System.Windows.Forms.CheckBox
    Friend WithEvents CMB_상점_부가세적립 As System.Windows.Forms.ComboBox
    Friend WithEvents CHK_원천징수적용 As System.Windows.Forms.CheckBox
    Friend WithEvents 콜비수정 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 부가세_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 부가세적립여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 부가세적립방법 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 원천징수적용 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
