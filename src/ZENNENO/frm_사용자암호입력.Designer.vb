Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_사용자암호입력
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
        Me.Lab_암호입력하세요 = New System.Windows.Forms.Label()
        Me.txt암호 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lab처리상점갯수 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Lab_암호입력하세요
        '
        Me.Lab_암호입력하세요.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_암호입력하세요.Location = New System.Drawing.Point(12, 48)
        Me.Lab_암호입력하세요.Name = "Lab_암호입력하세요"
        Me.Lab_암호입력하세요.Size = New System.Drawing.Size(166, 24)
        Me.Lab_암호입력하세요.TabIndex = 9
        Me.Lab_암호입력하세요.Text = "암호를 입력하세요^^"
        Me.Lab_암호입력하세요.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt암호
        '
        Me.txt암호.Location = New System.Drawing.Point(184, 51)
        Me.txt암호.Name = "txt암호"
        Me.txt암호.PasswordChar = Global.Microsoft.VisualBasic.ChrW(63)
        Me.txt암호.Size = New System.Drawing.Size(140, 21)
        Me.txt암호.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(330, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 28)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "입력"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lab처리상점갯수
        '
        Me.lab처리상점갯수.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab처리상점갯수.ForeColor = System.Drawing.Color.Red
        Me.lab처리상점갯수.Location = New System.Drawing.Point(15, 10)
        Me.lab처리상점갯수.Name = "lab처리상점갯수"
        Me.lab처리상점갯수.Size = New System.Drawing.Size(332, 26)
        Me.lab처리상점갯수.TabIndex = 3
        Me.lab처리상점갯수.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_사용자암호입력
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(401, 107)
        Me.Controls.Add(Me.lab처리상점갯수)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt암호)
        Me.Controls.Add(Me.Lab_암호입력하세요)
        Me.KeyPreview = True
        Me.Name = "frm_사용자암호입력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "암호입력"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_암호입력하세요 As System.Windows.Forms.Label
    Friend WithEvents txt암호 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lab처리상점갯수 As System.Windows.Forms.Label
End Class
End Namespace
