Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_고객관리_엑셀파일변환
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
        Me.Open_exec_FileD = New System.Windows.Forms.OpenFileDialog()
        Me.dbg_변환자료 = New System.Windows.Forms.DataGridView()
        Me.btn전화번호1선택 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Cmb_전화번호라인1 = New System.Windows.Forms.ComboBox()
        Me.Cmb_전화번호라인2 = New System.Windows.Forms.ComboBox()
        Me.Cmb_주소라인1 = New System.Windows.Forms.ComboBox()
        Me.btn_저장하기 = New System.Windows.Forms.Button()
        Me.btn_파일선택 = New System.Windows.Forms.Button()
        Me.chk_첫줄제외 = New System.Windows.Forms.CheckBox()
        Me.CMB_동이름 = New System.Windows.Forms.ComboBox()
        CType(Me.dbg_변환자료, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Open_exec_FileD
        '
        Me.Open_exec_FileD.FileName = "OpenFileDialog1"
        '
        'dbg_변환자료
        '
        Me.dbg_변환자료.AllowUserToAddRows = False
        Me.dbg_변환자료.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_변환자료.BackgroundColor = System.Drawing.Color.White
        Me.dbg_변환자료.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_변환자료.Location = New System.Drawing.Point(7, 129)
        Me.dbg_변환자료.Name = "dbg_변환자료"
        Me.dbg_변환자료.RowHeadersVisible = False
        Me.dbg_변환자료.RowTemplate.Height = 23
        Me.dbg_변환자료.Size = New System.Drawing.Size(756, 537)
        Me.dbg_변환자료.TabIndex = 0
        '
        'btn전화번호1선택
        '
        Me.btn전화번호1선택.Location = New System.Drawing.Point(117, 7)
        Me.btn전화번호1선택.Name = "btn전화번호1선택"
        Me.btn전화번호1선택.Size = New System.Drawing.Size(258, 27)
        Me.btn전화번호1선택.TabIndex = 1
        Me.btn전화번호1선택.Text = "자료 읽기 (엑셀, 메모장)"
        Me.btn전화번호1선택.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(117, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(258, 27)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "폴더 선택 및 변환"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(117, 73)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(258, 27)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "쓰레기 데이터 삭제"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Cmb_전화번호라인1
        '
        Me.Cmb_전화번호라인1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cmb_전화번호라인1.FormattingEnabled = True
        Me.Cmb_전화번호라인1.Location = New System.Drawing.Point(378, 8)
        Me.Cmb_전화번호라인1.Name = "Cmb_전화번호라인1"
        Me.Cmb_전화번호라인1.Size = New System.Drawing.Size(268, 23)
        Me.Cmb_전화번호라인1.TabIndex = 2
        '
        'Cmb_전화번호라인2
        '
        Me.Cmb_전화번호라인2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cmb_전화번호라인2.FormattingEnabled = True
        Me.Cmb_전화번호라인2.Location = New System.Drawing.Point(378, 41)
        Me.Cmb_전화번호라인2.Name = "Cmb_전화번호라인2"
        Me.Cmb_전화번호라인2.Size = New System.Drawing.Size(268, 23)
        Me.Cmb_전화번호라인2.TabIndex = 2
        '
        'Cmb_주소라인1
        '
        Me.Cmb_주소라인1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cmb_주소라인1.FormattingEnabled = True
        Me.Cmb_주소라인1.Location = New System.Drawing.Point(378, 74)
        Me.Cmb_주소라인1.Name = "Cmb_주소라인1"
        Me.Cmb_주소라인1.Size = New System.Drawing.Size(268, 23)
        Me.Cmb_주소라인1.TabIndex = 2
        '
        'btn_저장하기
        '
        Me.btn_저장하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_저장하기.Location = New System.Drawing.Point(659, 7)
        Me.btn_저장하기.Name = "btn_저장하기"
        Me.btn_저장하기.Size = New System.Drawing.Size(104, 115)
        Me.btn_저장하기.TabIndex = 3
        Me.btn_저장하기.Text = "변환후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "데이터 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검수" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "및" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전체" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_저장하기.UseVisualStyleBackColor = False
        '
        'btn_파일선택
        '
        Me.btn_파일선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_파일선택.Location = New System.Drawing.Point(7, 7)
        Me.btn_파일선택.Name = "btn_파일선택"
        Me.btn_파일선택.Size = New System.Drawing.Size(104, 115)
        Me.btn_파일선택.TabIndex = 3
        Me.btn_파일선택.Text = "파일들" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "변환" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_파일선택.UseVisualStyleBackColor = False
        '
        'chk_첫줄제외
        '
        Me.chk_첫줄제외.AutoSize = True
        Me.chk_첫줄제외.Checked = True
        Me.chk_첫줄제외.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_첫줄제외.Location = New System.Drawing.Point(129, 106)
        Me.chk_첫줄제외.Name = "chk_첫줄제외"
        Me.chk_첫줄제외.Size = New System.Drawing.Size(128, 16)
        Me.chk_첫줄제외.TabIndex = 4
        Me.chk_첫줄제외.Text = "첫줄 헤더 부분 제외"
        Me.chk_첫줄제외.UseVisualStyleBackColor = True
        '
        'CMB_동이름
        '
        Me.CMB_동이름.FormattingEnabled = True
        Me.CMB_동이름.Location = New System.Drawing.Point(378, 104)
        Me.CMB_동이름.Name = "CMB_동이름"
        Me.CMB_동이름.Size = New System.Drawing.Size(268, 20)
        Me.CMB_동이름.TabIndex = 5
        Me.CMB_동이름.Visible = False
        '
        'Frm_고객관리_엑셀파일변환
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 670)
        Me.Controls.Add(Me.CMB_동이름)
        Me.Controls.Add(Me.chk_첫줄제외)
        Me.Controls.Add(Me.btn_파일선택)
        Me.Controls.Add(Me.btn_저장하기)
        Me.Controls.Add(Me.Cmb_주소라인1)
        Me.Controls.Add(Me.Cmb_전화번호라인2)
        Me.Controls.Add(Me.Cmb_전화번호라인1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn전화번호1선택)
        Me.Controls.Add(Me.dbg_변환자료)
        Me.Name = "Frm_고객관리_엑셀파일변환"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "고객 엑셀파일 변환"
        CType(Me.dbg_변환자료, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Open_exec_FileD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dbg_변환자료 As System.Windows.Forms.DataGridView
    Friend WithEvents btn전화번호1선택 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Cmb_전화번호라인1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_전화번호라인2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_주소라인1 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_저장하기 As System.Windows.Forms.Button
    Friend WithEvents btn_파일선택 As System.Windows.Forms.Button
    Friend WithEvents chk_첫줄제외 As System.Windows.Forms.CheckBox
    Friend WithEvents CMB_동이름 As System.Windows.Forms.ComboBox
End Class
End Namespace
