Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_8_주의사항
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
        Me.lab_개인정보동의 = New System.Windows.Forms.Label()
        Me.Btn_주의사항 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lab_개인정보동의
        '
        Me.lab_개인정보동의.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lab_개인정보동의.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_개인정보동의.Font = New System.Drawing.Font("HY신명조", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab_개인정보동의.ForeColor = System.Drawing.Color.Blue
        Me.lab_개인정보동의.Location = New System.Drawing.Point(30, 25)
        Me.lab_개인정보동의.Name = "new_iniLine"
        Me.lab_개인정보동의.Size = New System.Drawing.Size(757, 482)
        Me.lab_개인정보동의.TabIndex = 0
        '
        'Btn_주의사항
        '
        Me.Btn_주의사항.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_주의사항.Location = New System.Drawing.Point(262, 541)
        Me.Btn_주의사항.Name = "lineSend"
        Me.Btn_주의사항.Size = New System.Drawing.Size(296, 44)
        Me.Btn_주의사항.TabIndex = 1
        Me.Btn_주의사항.Text = "주의사항 동의"
        Me.Btn_주의사항.UseVisualStyleBackColor = False
        '
        'frm_8_주의사항
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 597)
        Me.Controls.Add(Me.Btn_주의사항)
        Me.Controls.Add(Me.lab_개인정보동의)
        Me.Name = "frm_8_주의사항"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "주의사항"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lab_개인정보동의 As Label
    Friend WithEvents Btn_주의사항 As Button
End Class
End Namespace
