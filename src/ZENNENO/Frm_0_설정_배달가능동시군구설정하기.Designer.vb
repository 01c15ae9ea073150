Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_배달가능동시군구설정하기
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
        Me.P_설정내용 = New System.Windows.Forms.Panel()
        Me.Btn_신규등록 = New System.Windows.Forms.Button()
        Me.btn_변경저장 = New System.Windows.Forms.Button()
        Me.btn_종료 = New System.Windows.Forms.Button()
        Me.Btn_삭제 = New System.Windows.Forms.Button()
        Me.dbg_동설정 = New System.Windows.Forms.DataGridView()
        Me.TXT_시군구설정 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_공지 = New System.Windows.Forms.Label()
        Me.txt_동명 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.P_설정내용.SuspendLayout()
        CType(Me.dbg_동설정, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_설정내용
        '
        Me.P_설정내용.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.P_설정내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.P_설정내용.Controls.Add(Me.Label3)
        Me.P_설정내용.Controls.Add(Me.Label1)
        Me.P_설정내용.Controls.Add(Me.txt_동명)
        Me.P_설정내용.Controls.Add(Me.Btn_신규등록)
        Me.P_설정내용.Controls.Add(Me.btn_변경저장)
        Me.P_설정내용.Controls.Add(Me.btn_종료)
        Me.P_설정내용.Controls.Add(Me.Btn_삭제)
        Me.P_설정내용.Controls.Add(Me.dbg_동설정)
        Me.P_설정내용.Controls.Add(Me.TXT_시군구설정)
        Me.P_설정내용.Location = New System.Drawing.Point(2, 41)
        Me.P_설정내용.Name = "P_설정내용"
        Me.P_설정내용.Size = New System.Drawing.Size(572, 404)
        Me.P_설정내용.TabIndex = 10
        '
        'Btn_신규등록
        '
        Me.Btn_신규등록.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_신규등록.Location = New System.Drawing.Point(127, 62)
        Me.Btn_신규등록.Name = "Btn_신규등록"
        Me.Btn_신규등록.Size = New System.Drawing.Size(132, 30)
        Me.Btn_신규등록.TabIndex = 49
        Me.Btn_신규등록.Text = "신규등록"
        Me.Btn_신규등록.UseVisualStyleBackColor = False
        '
        'btn_변경저장
        '
        Me.btn_변경저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_변경저장.Location = New System.Drawing.Point(265, 62)
        Me.btn_변경저장.Name = "btn_변경저장"
        Me.btn_변경저장.Size = New System.Drawing.Size(132, 30)
        Me.btn_변경저장.TabIndex = 48
        Me.btn_변경저장.Text = "변경 및 신규등록"
        Me.btn_변경저장.UseVisualStyleBackColor = False
        '
        'btn_종료
        '
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(429, 62)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(132, 30)
        Me.btn_종료.TabIndex = 48
        Me.btn_종료.Text = "변경 초기화"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'Btn_삭제
        '
        Me.Btn_삭제.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_삭제.Location = New System.Drawing.Point(7, 62)
        Me.Btn_삭제.Name = "Btn_삭제"
        Me.Btn_삭제.Size = New System.Drawing.Size(80, 30)
        Me.Btn_삭제.TabIndex = 48
        Me.Btn_삭제.Text = "삭제"
        Me.Btn_삭제.UseVisualStyleBackColor = False
        '
        'dbg_동설정
        '
        Me.dbg_동설정.AllowUserToAddRows = False
        Me.dbg_동설정.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dbg_동설정.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_동설정.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dbg_동설정.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_동설정.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_동설정.DefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_동설정.Location = New System.Drawing.Point(6, 102)
        Me.dbg_동설정.MultiSelect = False
        Me.dbg_동설정.Name = "dbg_동설정"
        Me.dbg_동설정.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_동설정.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_동설정.RowHeadersVisible = False
        Me.dbg_동설정.RowTemplate.Height = 23
        Me.dbg_동설정.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_동설정.Size = New System.Drawing.Size(557, 294)
        Me.dbg_동설정.TabIndex = 47
        '
        'TXT_시군구설정
        '
        Me.TXT_시군구설정.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_시군구설정.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_시군구설정.Location = New System.Drawing.Point(261, 28)
        Me.TXT_시군구설정.Name = "TXT_시군구설정"
        Me.TXT_시군구설정.Size = New System.Drawing.Size(300, 26)
        Me.TXT_시군구설정.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(119, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 19)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "배달가능 동시, 시군구 설정하기"
        '
        'Lab_공지
        '
        Me.Lab_공지.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_공지.Location = New System.Drawing.Point(7, 3)
        Me.Lab_공지.Name = "Lab_공지"
        Me.Lab_공지.Size = New System.Drawing.Size(566, 32)
        Me.Lab_공지.TabIndex = 13
        Me.Lab_공지.Text = "배달업무 지원에 따른 기준 내용 설정"
        Me.Lab_공지.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_동명
        '
        Me.txt_동명.BackColor = System.Drawing.Color.White
        Me.txt_동명.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_동명.Location = New System.Drawing.Point(5, 28)
        Me.txt_동명.Name = "txt_동명"
        Me.txt_동명.Size = New System.Drawing.Size(255, 26)
        Me.txt_동명.TabIndex = 50
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 24)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "동이름"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(261, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 24)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "법정 시군구명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_0_설정_배달가능동시군구설정하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 449)
        Me.Controls.Add(Me.Lab_공지)
        Me.Controls.Add(Me.P_설정내용)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Frm_0_설정_배달가능동시군구설정하기"
        Me.Text = "언젠가 로직 중 기본정보를 활용하게 될 경우 필요하다"
        Me.P_설정내용.ResumeLayout(False)
        Me.P_설정내용.PerformLayout()
        CType(Me.dbg_동설정, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_설정내용 As System.Windows.Forms.Panel
    Friend WithEvents btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents Btn_삭제 As System.Windows.Forms.Button
    Friend WithEvents dbg_동설정 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_시군구설정 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_공지 As System.Windows.Forms.Label
    Friend WithEvents Btn_신규등록 As System.Windows.Forms.Button
    Friend WithEvents txt_동명 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
