Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_배정담당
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lab담당 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lab전화 = New System.Windows.Forms.Label()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "배정담당"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lab담당
        '
        Me.lab담당.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab담당.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab담당.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab담당.Location = New System.Drawing.Point(116, 17)
        Me.lab담당.Name = "lab담당"
        Me.lab담당.Size = New System.Drawing.Size(151, 26)
        Me.lab담당.TabIndex = 1
        Me.lab담당.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 27)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "담당전화번호"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lab전화
        '
        Me.lab전화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab전화.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab전화.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab전화.Location = New System.Drawing.Point(116, 60)
        Me.lab전화.Name = "lab전화"
        Me.lab전화.Size = New System.Drawing.Size(151, 26)
        Me.lab전화.TabIndex = 1
        Me.lab전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn확인
        '
        Me.btn확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn확인.Location = New System.Drawing.Point(168, 100)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(99, 27)
        Me.btn확인.TabIndex = 0
        Me.btn확인.Text = "확인"
        Me.btn확인.UseVisualStyleBackColor = False
        '
        'frm_배정담당
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 139)
        Me.Controls.Add(Me.lab전화)
        Me.Controls.Add(Me.lab담당)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frm_배정담당"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "배정"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lab담당 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lab전화 As System.Windows.Forms.Label
    Friend WithEvents btn확인 As System.Windows.Forms.Button
End Class
End Namespace
