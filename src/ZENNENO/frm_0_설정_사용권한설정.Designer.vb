Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_사용권한설정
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
        Me.but종료 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.but선택 = New System.Windows.Forms.Button()
        Me.but변경저장 = New System.Windows.Forms.Button()
        Me.cmd새로입력 = New System.Windows.Forms.Button()
        Me.dbg사용자관리 = New System.Windows.Forms.DataGridView()
        Me.txTID = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TXT암호 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.num등급 = New System.Windows.Forms.NumericUpDown()
        Me.chk지사 = New System.Windows.Forms.CheckBox()
        Me.chk대리점 = New System.Windows.Forms.CheckBox()
        Me.chk상점 = New System.Windows.Forms.CheckBox()
        Me.chk기사 = New System.Windows.Forms.CheckBox()
        Me.txt검색내용 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.btn검색 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmb시작메뉴 = New System.Windows.Forms.ComboBox()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.chk관리자 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmb사용서버 = New System.Windows.Forms.ComboBox()
        CType(Me.dbg사용자관리, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num등급, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'but종료
        '
        Me.but종료.BackColor = System.Drawing.Color.White
        Me.but종료.Location = New System.Drawing.Point(576, 85)
        Me.but종료.Name = "but종료"
        Me.but종료.Size = New System.Drawing.Size(85, 28)
        Me.but종료.TabIndex = 49
        Me.but종료.Text = "화면종료"
        Me.but종료.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(199, 85)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 28)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "변경내용취소"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'but선택
        '
        Me.but선택.BackColor = System.Drawing.Color.White
        Me.but선택.Location = New System.Drawing.Point(290, 85)
        Me.but선택.Name = "but선택"
        Me.but선택.Size = New System.Drawing.Size(85, 28)
        Me.but선택.TabIndex = 48
        Me.but선택.Text = "선택한내용 변경"
        Me.but선택.UseVisualStyleBackColor = False
        '
        'but변경저장
        '
        Me.but변경저장.BackColor = System.Drawing.Color.White
        Me.but변경저장.Location = New System.Drawing.Point(97, 85)
        Me.but변경저장.Name = "but변경저장"
        Me.but변경저장.Size = New System.Drawing.Size(96, 28)
        Me.but변경저장.TabIndex = 39
        Me.but변경저장.Text = "변경한내용저장"
        Me.but변경저장.UseVisualStyleBackColor = False
        '
        'cmd새로입력
        '
        Me.cmd새로입력.BackColor = System.Drawing.Color.White
        Me.cmd새로입력.Location = New System.Drawing.Point(6, 85)
        Me.cmd새로입력.Name = "cmd새로입력"
        Me.cmd새로입력.Size = New System.Drawing.Size(85, 28)
        Me.cmd새로입력.TabIndex = 42
        Me.cmd새로입력.Text = "새로 입력하기"
        Me.cmd새로입력.UseVisualStyleBackColor = False
        '
        'dbg사용자관리
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg사용자관리.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg사용자관리.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg사용자관리.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg사용자관리.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg사용자관리.DefaultCellStyle = DataGridViewCellStyle3
        Me.dbg사용자관리.Location = New System.Drawing.Point(6, 119)
        Me.dbg사용자관리.Name = "dbg사용자관리"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg사용자관리.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg사용자관리.RowHeadersVisible = False
        Me.dbg사용자관리.RowTemplate.Height = 23
        Me.dbg사용자관리.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg사용자관리.Size = New System.Drawing.Size(654, 321)
        Me.dbg사용자관리.TabIndex = 46
        '
        'txTID
        '
        Me.txTID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txTID.ForeColor = System.Drawing.Color.Navy
        Me.txTID.Location = New System.Drawing.Point(60, 7)
        Me.txTID.Name = "txTID"
        Me.txTID.Size = New System.Drawing.Size(74, 21)
        Me.txTID.TabIndex = 34
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(12, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(48, 25)
        Me.Button5.TabIndex = 45
        Me.Button5.Text = "ID"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(142, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(58, 25)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "암호"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TXT암호
        '
        Me.TXT암호.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT암호.ForeColor = System.Drawing.Color.Navy
        Me.TXT암호.Location = New System.Drawing.Point(199, 8)
        Me.TXT암호.Name = "TXT암호"
        Me.TXT암호.Size = New System.Drawing.Size(116, 21)
        Me.TXT암호.TabIndex = 34
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(327, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(51, 25)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "등급"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'num등급
        '
        Me.num등급.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num등급.Location = New System.Drawing.Point(378, 9)
        Me.num등급.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.num등급.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num등급.Name = "num등급"
        Me.num등급.Size = New System.Drawing.Size(53, 22)
        Me.num등급.TabIndex = 52
        Me.num등급.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'chk지사
        '
        Me.chk지사.AutoSize = True
        Me.chk지사.Location = New System.Drawing.Point(86, 43)
        Me.chk지사.Name = "chk지사"
        Me.chk지사.Size = New System.Drawing.Size(48, 16)
        Me.chk지사.TabIndex = 53
        Me.chk지사.Text = "지사"
        Me.chk지사.UseVisualStyleBackColor = True
        '
        'chk대리점
        '
        Me.chk대리점.AutoSize = True
        Me.chk대리점.Location = New System.Drawing.Point(142, 43)
        Me.chk대리점.Name = "chk대리점"
        Me.chk대리점.Size = New System.Drawing.Size(60, 16)
        Me.chk대리점.TabIndex = 53
        Me.chk대리점.Text = "대리점"
        Me.chk대리점.UseVisualStyleBackColor = True
        '
        'chk상점
        '
        Me.chk상점.AutoSize = True
        Me.chk상점.Location = New System.Drawing.Point(212, 43)
        Me.chk상점.Name = "chk상점"
        Me.chk상점.Size = New System.Drawing.Size(72, 16)
        Me.chk상점.TabIndex = 53
        Me.chk상점.Text = "수급자"
        Me.chk상점.UseVisualStyleBackColor = True
        '
        'chk기사
        '
        Me.chk기사.AutoSize = True
        Me.chk기사.Location = New System.Drawing.Point(327, 43)
        Me.chk기사.Name = "chk기사"
        Me.chk기사.Size = New System.Drawing.Size(72, 16)
        Me.chk기사.TabIndex = 53
        Me.chk기사.Text = "사회복지"
        Me.chk기사.UseVisualStyleBackColor = True
        '
        'txt검색내용
        '
        Me.txt검색내용.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt검색내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt검색내용.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt검색내용.Location = New System.Drawing.Point(146, 449)
        Me.txt검색내용.Name = "txt검색내용"
        Me.txt검색내용.Size = New System.Drawing.Size(196, 29)
        Me.txt검색내용.TabIndex = 55
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button10.Location = New System.Drawing.Point(343, 447)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(112, 33)
        Me.Button10.TabIndex = 56
        Me.Button10.Text = "해제"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'btn검색
        '
        Me.btn검색.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn검색.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn검색.Location = New System.Drawing.Point(10, 447)
        Me.btn검색.Name = "btn검색"
        Me.btn검색.Size = New System.Drawing.Size(137, 33)
        Me.btn검색.TabIndex = 54
        Me.btn검색.Text = "검색하기"
        Me.btn검색.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(444, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 25)
        Me.Button4.TabIndex = 45
        Me.Button4.Text = "시작메뉴"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cmb시작메뉴
        '
        Me.cmb시작메뉴.FormattingEnabled = True
        Me.cmb시작메뉴.Items.AddRange(New Object() {"시륜옥상", "경동옥상"})
        Me.cmb시작메뉴.Location = New System.Drawing.Point(531, 10)
        Me.cmb시작메뉴.Name = "cmb시작메뉴"
        Me.cmb시작메뉴.Size = New System.Drawing.Size(130, 20)
        Me.cmb시작메뉴.TabIndex = 57
        '
        'btn삭제
        '
        Me.btn삭제.Location = New System.Drawing.Point(460, 86)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(78, 27)
        Me.btn삭제.TabIndex = 58
        Me.btn삭제.Text = "선택사용자삭제"
        Me.btn삭제.UseVisualStyleBackColor = True
        '
        'chk관리자
        '
        Me.chk관리자.AutoSize = True
        Me.chk관리자.Location = New System.Drawing.Point(12, 43)
        Me.chk관리자.Name = "chk관리자"
        Me.chk관리자.Size = New System.Drawing.Size(60, 16)
        Me.chk관리자.TabIndex = 53
        Me.chk관리자.Text = "관리자"
        Me.chk관리자.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(476, 450)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(185, 26)
        Me.Button6.TabIndex = 59
        Me.Button6.Text = "선택지사 대리점관리"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(444, 38)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(86, 25)
        Me.Button7.TabIndex = 45
        Me.Button7.Text = "사용서버"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'cmb사용서버
        '
        Me.cmb사용서버.FormattingEnabled = True
        Me.cmb사용서버.Items.AddRange(New Object() {"악성", "봉양", "시저우"})
        Me.cmb사용서버.Location = New System.Drawing.Point(531, 40)
        Me.cmb사용서버.Name = "cmb사용서버"
        Me.cmb사용서버.Size = New System.Drawing.Size(130, 20)
        Me.cmb사용서버.TabIndex = 57
        '
        'frm_0_설정_사용권한설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 490)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.btn삭제)
        Me.Controls.Add(Me.cmb사용서버)
        Me.Controls.Add(Me.cmb시작메뉴)
        Me.Controls.Add(Me.txt검색내용)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.btn검색)
        Me.Controls.Add(Me.chk관리자)
        Me.Controls.Add(Me.chk기사)
        Me.Controls.Add(Me.chk상점)
        Me.Controls.Add(Me.chk대리점)
        Me.Controls.Add(Me.chk지사)
        Me.Controls.Add(Me.num등급)
        Me.Controls.Add(Me.but종료)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.but선택)
        Me.Controls.Add(Me.but변경저장)
        Me.Controls.Add(Me.cmd새로입력)
        Me.Controls.Add(Me.dbg사용자관리)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TXT암호)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txTID)
        Me.Controls.Add(Me.Button5)
        Me.KeyPreview = True
        Me.Name = "frm_0_설정_사용권한설정"
        Me.Text = "사용권한설정"
        CType(Me.dbg사용자관리, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num등급, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents but종료 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents but선택 As System.Windows.Forms.Button
    Friend WithEvents but변경저장 As System.Windows.Forms.Button
    Friend WithEvents cmd새로입력 As System.Windows.Forms.Button
    Friend WithEvents dbg사용자관리 As System.Windows.Forms.DataGridView
    Friend WithEvents txTID As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TXT암호 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents num등급 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk지사 As System.Windows.Forms.CheckBox
    Friend WithEvents chk대리점 As System.Windows.Forms.CheckBox
    Friend WithEvents chk상점 As System.Windows.Forms.CheckBox
    Friend WithEvents chk기사 As System.Windows.Forms.CheckBox
    Friend WithEvents txt검색내용 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents btn검색 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmb시작메뉴 As System.Windows.Forms.ComboBox
    Friend WithEvents btn삭제 As System.Windows.Forms.Button
    Friend WithEvents chk관리자 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents cmb사용서버 As System.Windows.Forms.ComboBox
End Class
End Namespace
