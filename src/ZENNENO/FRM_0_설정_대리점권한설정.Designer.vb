Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_설정_대리점권한설정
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_대리점관리암호 = New System.Windows.Forms.TextBox()
        Me.Btn_암호입력 = New System.Windows.Forms.Button()
        Me.P_설정내용 = New System.Windows.Forms.Panel()
        Me.CHK_접수대기접속 = New System.Windows.Forms.CheckBox()
        Me.CHK_공유설정 = New System.Windows.Forms.CheckBox()
        Me.TXT_ID = New System.Windows.Forms.TextBox()
        Me.CHK_통계관리 = New System.Windows.Forms.CheckBox()
        Me.btn_변경저장 = New System.Windows.Forms.Button()
        Me.btn_종료 = New System.Windows.Forms.Button()
        Me.Btn_삭제 = New System.Windows.Forms.Button()
        Me.Btn_신규등록 = New System.Windows.Forms.Button()
        Me.dbg사용자관리 = New System.Windows.Forms.DataGridView()
        Me.CHK_암호연속사용 = New System.Windows.Forms.CheckBox()
        Me.CHK_충전관리 = New System.Windows.Forms.CheckBox()
        Me.CHK_기사관리 = New System.Windows.Forms.CheckBox()
        Me.CHK_상점관리 = New System.Windows.Forms.CheckBox()
        Me.TXT_PASS = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_관리자암호_확인 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.P_설정내용.SuspendLayout()
        CType(Me.dbg사용자관리, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_관리자암호_확인.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(18, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "관리자 암호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_대리점관리암호
        '
        Me.Txt_대리점관리암호.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Txt_대리점관리암호.Location = New System.Drawing.Point(205, 1)
        Me.Txt_대리점관리암호.Name = "Txt_대리점관리암호"
        Me.Txt_대리점관리암호.PasswordChar = Global.Microsoft.VisualBasic.ChrW(63)
        Me.Txt_대리점관리암호.Size = New System.Drawing.Size(218, 26)
        Me.Txt_대리점관리암호.TabIndex = 1
        '
        'Btn_암호입력
        '
        Me.Btn_암호입력.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_암호입력.Location = New System.Drawing.Point(424, 0)
        Me.Btn_암호입력.Name = "Btn_암호입력"
        Me.Btn_암호입력.Size = New System.Drawing.Size(115, 28)
        Me.Btn_암호입력.TabIndex = 2
        Me.Btn_암호입력.Text = "암호입력확인"
        Me.Btn_암호입력.UseVisualStyleBackColor = False
        '
        'P_설정내용
        '
        Me.P_설정내용.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_설정내용.BackColor = System.Drawing.Color.White
        Me.P_설정내용.Controls.Add(Me.CHK_접수대기접속)
        Me.P_설정내용.Controls.Add(Me.CHK_공유설정)
        Me.P_설정내용.Controls.Add(Me.TXT_ID)
        Me.P_설정내용.Controls.Add(Me.CHK_통계관리)
        Me.P_설정내용.Controls.Add(Me.btn_변경저장)
        Me.P_설정내용.Controls.Add(Me.btn_종료)
        Me.P_설정내용.Controls.Add(Me.Btn_삭제)
        Me.P_설정내용.Controls.Add(Me.Btn_신규등록)
        Me.P_설정내용.Controls.Add(Me.dbg사용자관리)
        Me.P_설정내용.Controls.Add(Me.CHK_암호연속사용)
        Me.P_설정내용.Controls.Add(Me.CHK_충전관리)
        Me.P_설정내용.Controls.Add(Me.CHK_기사관리)
        Me.P_설정내용.Controls.Add(Me.CHK_상점관리)
        Me.P_설정내용.Controls.Add(Me.TXT_PASS)
        Me.P_설정내용.Controls.Add(Me.Label4)
        Me.P_설정내용.Controls.Add(Me.Label3)
        Me.P_설정내용.Location = New System.Drawing.Point(8, 70)
        Me.P_설정내용.Name = "P_설정내용"
        Me.P_설정내용.Size = New System.Drawing.Size(743, 356)
        Me.P_설정내용.TabIndex = 3
        Me.P_설정내용.Visible = False
        '
        'CHK_접수대기접속
        '
        Me.CHK_접수대기접속.AutoSize = True
        Me.CHK_접수대기접속.Location = New System.Drawing.Point(386, 43)
        Me.CHK_접수대기접속.Name = "CHK_접수대기접속"
        Me.CHK_접수대기접속.Size = New System.Drawing.Size(100, 16)
        Me.CHK_접수대기접속.TabIndex = 52
        Me.CHK_접수대기접속.Text = "접수대기접속"
        Me.CHK_접수대기접속.UseVisualStyleBackColor = True
        '
        'CHK_공유설정
        '
        Me.CHK_공유설정.AutoSize = True
        Me.CHK_공유설정.Location = New System.Drawing.Point(386, 76)
        Me.CHK_공유설정.Name = "CHK_공유설정"
        Me.CHK_공유설정.Size = New System.Drawing.Size(128, 16)
        Me.CHK_공유설정.TabIndex = 51
        Me.CHK_공유설정.Text = "공유설정"
        Me.CHK_공유설정.UseVisualStyleBackColor = True
        '
        'TXT_ID
        '
        Me.TXT_ID.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_ID.Location = New System.Drawing.Point(123, 9)
        Me.TXT_ID.Name = "TXT_ID"
        Me.TXT_ID.Size = New System.Drawing.Size(174, 25)
        Me.TXT_ID.TabIndex = 50
        '
        'CHK_통계관리
        '
        Me.CHK_통계관리.AutoSize = True
        Me.CHK_통계관리.Location = New System.Drawing.Point(9, 43)
        Me.CHK_통계관리.Name = "CHK_통계관리"
        Me.CHK_통계관리.Size = New System.Drawing.Size(100, 16)
        Me.CHK_통계관리.TabIndex = 49
        Me.CHK_통계관리.Text = "통계관리조회(사용자별 매출정보조회)(통계조회를 위해 사용자관리권한이 있어야 함)"
        Me.CHK_통계관리.UseVisualStyleBackColor = True
        '
        'btn_변경저장
        '
        Me.btn_변경저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_변경저장.Location = New System.Drawing.Point(407, 158)
        Me.btn_변경저장.Name = "btn_변경저장"
        Me.btn_변경저장.Size = New System.Drawing.Size(132, 30)
        Me.btn_변경저장.TabIndex = 48
        Me.btn_변경저장.Text = "변경사항저장"
        Me.btn_변경저장.UseVisualStyleBackColor = False
        '
        'btn_종료
        '
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(603, 158)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(132, 30)
        Me.btn_종료.TabIndex = 48
        Me.btn_종료.Text = "종료"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'Btn_삭제
        '
        Me.Btn_삭제.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_삭제.Location = New System.Drawing.Point(205, 158)
        Me.Btn_삭제.Name = "Btn_삭제"
        Me.Btn_삭제.Size = New System.Drawing.Size(132, 30)
        Me.Btn_삭제.TabIndex = 48
        Me.Btn_삭제.Text = "삭제"
        Me.Btn_삭제.UseVisualStyleBackColor = False
        '
        'Btn_신규등록
        '
        Me.Btn_신규등록.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_신규등록.Location = New System.Drawing.Point(7, 158)
        Me.Btn_신규등록.Name = "Btn_신규등록"
        Me.Btn_신규등록.Size = New System.Drawing.Size(132, 30)
        Me.Btn_신규등록.TabIndex = 48
        Me.Btn_신규등록.Text = "권한변경 되돌리기"
        Me.Btn_신규등록.UseVisualStyleBackColor = False
        '
        'dbg사용자관리
        '
        Me.dbg사용자관리.AllowUserToAddRows = False
        Me.dbg사용자관리.AllowUserToResizeRows = False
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
        Me.dbg사용자관리.Location = New System.Drawing.Point(9, 198)
        Me.dbg사용자관리.MultiSelect = False
        Me.dbg사용자관리.Name = "dbg사용자관리"
        Me.dbg사용자관리.ReadOnly = True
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
        Me.dbg사용자관리.Size = New System.Drawing.Size(726, 152)
        Me.dbg사용자관리.TabIndex = 47
        '
        'CHK_암호연속사용
        '
        Me.CHK_암호연속사용.AutoSize = True
        Me.CHK_암호연속사용.Location = New System.Drawing.Point(9, 137)
        Me.CHK_암호연속사용.Name = "CHK_암호연속사용"
        Me.CHK_암호연속사용.Size = New System.Drawing.Size(518, 16)
        Me.CHK_암호연속사용.TabIndex = 12
        Me.CHK_암호연속사용.Text = "암호연속사용"
        Me.CHK_암호연속사용.UseVisualStyleBackColor = True
        '
        'CHK_충전관리
        '
        Me.CHK_충전관리.AutoSize = True
        Me.CHK_충전관리.Location = New System.Drawing.Point(194, 43)
        Me.CHK_충전관리.Name = "CHK_충전관리"
        Me.CHK_충전관리.Size = New System.Drawing.Size(100, 16)
        Me.CHK_충전관리.TabIndex = 10
        Me.CHK_충전관리.Text = "충전소(주차)관리"
        Me.CHK_충전관리.UseVisualStyleBackColor = True
        '
        'CHK_기사관리
        '
        Me.CHK_기사관리.AutoSize = True
        Me.CHK_기사관리.Location = New System.Drawing.Point(194, 76)
        Me.CHK_기사관리.Name = "CHK_기사관리"
        Me.CHK_기사관리.Size = New System.Drawing.Size(100, 16)
        Me.CHK_기사관리.TabIndex = 9
        Me.CHK_기사관리.Text = "사용자관리"
        Me.CHK_기사관리.UseVisualStyleBackColor = True
        '
        'CHK_상점관리
        '
        Me.CHK_상점관리.AutoSize = True
        Me.CHK_상점관리.Location = New System.Drawing.Point(9, 76)
        Me.CHK_상점관리.Name = "CHK_상점관리"
        Me.CHK_상점관리.Size = New System.Drawing.Size(100, 16)
        Me.CHK_상점관리.TabIndex = 8
        Me.CHK_상점관리.Text = "관리자 암호변경"
        Me.CHK_상점관리.UseVisualStyleBackColor = True
        '
        'TXT_PASS
        '
        Me.TXT_PASS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_PASS.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_PASS.Location = New System.Drawing.Point(418, 10)
        Me.TXT_PASS.Name = "TXT_PASS"
        Me.TXT_PASS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_PASS.Size = New System.Drawing.Size(142, 25)
        Me.TXT_PASS.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(321, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "사용자 암호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(6, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "대리점사용자 정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(18, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(521, 27)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "보안상의 이유로 아이디가 존재할 경우, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "동일 사용자의 암호변경은 자동으로 암호" & _
    "를 변경합니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(131, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "사용자별 권한 설정리스트"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(518, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 51)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Rem"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'P_관리자암호_확인
        '
        Me.P_관리자암호_확인.Controls.Add(Me.Label1)
        Me.P_관리자암호_확인.Controls.Add(Me.Button1)
        Me.P_관리자암호_확인.Controls.Add(Me.Txt_대리점관리암호)
        Me.P_관리자암호_확인.Controls.Add(Me.Btn_암호입력)
        Me.P_관리자암호_확인.Controls.Add(Me.Label8)
        Me.P_관리자암호_확인.Location = New System.Drawing.Point(8, 8)
        Me.P_관리자암호_확인.Name = "P_관리자암호_확인"
        Me.P_관리자암호_확인.Size = New System.Drawing.Size(572, 56)
        Me.P_관리자암호_확인.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(131, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(337, 38)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "사용자 암호변경"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_0_설정_대리점권한설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(757, 435)
        Me.Controls.Add(Me.P_관리자암호_확인)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.P_설정내용)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FRM_0_설정_대리점권한설정"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "대리점 권한설정"
        Me.P_설정내용.ResumeLayout(False)
        Me.P_설정내용.PerformLayout()
        CType(Me.dbg사용자관리, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_관리자암호_확인.ResumeLayout(False)
        Me.P_관리자암호_확인.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_대리점관리암호 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_암호입력 As System.Windows.Forms.Button
    Friend WithEvents P_설정내용 As System.Windows.Forms.Panel
    Friend WithEvents TXT_PASS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CHK_암호연속사용 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_충전관리 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_기사관리 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_상점관리 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents Btn_삭제 As System.Windows.Forms.Button
    Friend WithEvents Btn_신규등록 As System.Windows.Forms.Button
    Friend WithEvents dbg사용자관리 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_통계관리 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TXT_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents P_관리자암호_확인 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CHK_공유설정 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_접수대기접속 As System.Windows.Forms.CheckBox
End Class
End Namespace
