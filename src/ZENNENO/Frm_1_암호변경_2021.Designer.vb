Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_1_암호변경_2021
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
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TXT_변경확인 = New System.Windows.Forms.TextBox()
        Me.TXT_변경암호 = New System.Windows.Forms.TextBox()
        Me.TXT_기존암호 = New System.Windows.Forms.TextBox()
        Me.Btn_암호변경저장 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label45)
        Me.Panel15.Controls.Add(Me.TXT_변경확인)
        Me.Panel15.Controls.Add(Me.TXT_변경암호)
        Me.Panel15.Controls.Add(Me.TXT_기존암호)
        Me.Panel15.Controls.Add(Me.Btn_암호변경저장)
        Me.Panel15.Controls.Add(Me.Button5)
        Me.Panel15.Controls.Add(Me.Label49)
        Me.Panel15.Controls.Add(Me.Label44)
        Me.Panel15.Controls.Add(Me.Label46)
        Me.Panel15.Controls.Add(Me.Label51)
        Me.Panel15.Controls.Add(Me.Label47)
        Me.Panel15.Location = New System.Drawing.Point(9, 12)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(488, 309)
        Me.Panel15.TabIndex = 114
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(68, 258)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(373, 36)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "비 밀 번 호 10자리 이상 영문자, 숫자 , 특수문자 혼합"
        '
        'TXT_변경확인
        '
        Me.TXT_변경확인.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_변경확인.Location = New System.Drawing.Point(121, 171)
        Me.TXT_변경확인.Name = "TXT_변경확인"
        Me.TXT_변경확인.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_변경확인.Size = New System.Drawing.Size(244, 25)
        Me.TXT_변경확인.TabIndex = 4
        '
        'TXT_변경암호
        '
        Me.TXT_변경암호.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_변경암호.Location = New System.Drawing.Point(121, 139)
        Me.TXT_변경암호.Name = "TXT_변경암호"
        Me.TXT_변경암호.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_변경암호.Size = New System.Drawing.Size(244, 25)
        Me.TXT_변경암호.TabIndex = 4
        '
        'TXT_기존암호
        '
        Me.TXT_기존암호.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_기존암호.Location = New System.Drawing.Point(121, 87)
        Me.TXT_기존암호.Name = "TXT_기존암호"
        Me.TXT_기존암호.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_기존암호.Size = New System.Drawing.Size(244, 25)
        Me.TXT_기존암호.TabIndex = 4
        '
        'Btn_암호변경저장
        '
        Me.Btn_암호변경저장.BackColor = System.Drawing.Color.Yellow
        Me.Btn_암호변경저장.ForeColor = System.Drawing.Color.Navy
        Me.Btn_암호변경저장.Location = New System.Drawing.Point(121, 224)
        Me.Btn_암호변경저장.Name = "Btn_암호변경저장"
        Me.Btn_암호변경저장.Size = New System.Drawing.Size(120, 31)
        Me.Btn_암호변경저장.TabIndex = 3
        Me.Btn_암호변경저장.Text = "암호 저장"
        Me.Btn_암호변경저장.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(241, 224)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 31)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "취   소"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(54, 36)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(319, 41)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "보안 유지를 위해서 정기적으로 사용자 암호를 변경하시기 바랍니다."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(155, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(95, 25)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "비밀 번호변경"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(36, 169)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(79, 27)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "변경확인"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(36, 87)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(79, 27)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "기존암호"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(36, 137)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 27)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "변경암호"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm_1_암호변경_2021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 330)
        Me.Controls.Add(Me.Panel15)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_1_암호변경_2021"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "암호변경"
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TXT_변경확인 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_변경암호 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_기존암호 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Btn_암호변경저장 As System.Windows.Forms.Button
End Class
End Namespace
