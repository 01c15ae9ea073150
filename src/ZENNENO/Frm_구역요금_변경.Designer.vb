Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_구역요금_변경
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
        Me.txt설정금액 = New NumberInputControl.NumberInput()
        Me.btn설정 = New System.Windows.Forms.Button()
        Me.btn설정취소 = New System.Windows.Forms.Button()
        Me.lab구역 = New System.Windows.Forms.Label()
        Me.Lab현재설정 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt설정금액
        '
        Me.txt설정금액.AcceptsReturn = True
        Me.txt설정금액.AcceptsTab = True
        Me.txt설정금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt설정금액.Font = New System.Drawing.Font("새굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt설정금액.Location = New System.Drawing.Point(134, 45)
        Me.txt설정금액.MaxLength = 12
        Me.txt설정금액.Name = "txt설정금액"
        Me.txt설정금액.Size = New System.Drawing.Size(126, 32)
        Me.txt설정금액.TabIndex = 0
        Me.txt설정금액.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt설정금액.TextNoComma = ""
        Me.txt설정금액.Use1000Comma = True
        Me.txt설정금액.UseEnterKey = False
        Me.txt설정금액.UseFloatBelowZeroSize = 2
        Me.txt설정금액.UseFloatInput = False
        Me.txt설정금액.UseMinusInput = True
        '
        'btn설정
        '
        Me.btn설정.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn설정.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn설정.Location = New System.Drawing.Point(134, 82)
        Me.btn설정.Name = "btn설정"
        Me.btn설정.Size = New System.Drawing.Size(126, 41)
        Me.btn설정.TabIndex = 5
        Me.btn설정.Text = "설정"
        Me.btn설정.UseVisualStyleBackColor = False
        '
        'btn설정취소
        '
        Me.btn설정취소.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn설정취소.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn설정취소.Location = New System.Drawing.Point(8, 82)
        Me.btn설정취소.Name = "btn설정취소"
        Me.btn설정취소.Size = New System.Drawing.Size(120, 41)
        Me.btn설정취소.TabIndex = 3
        Me.btn설정취소.Text = "설정 취소"
        Me.btn설정취소.UseVisualStyleBackColor = False
        '
        'lab구역
        '
        Me.lab구역.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab구역.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab구역.Location = New System.Drawing.Point(9, 44)
        Me.lab구역.Name = "lab구역"
        Me.lab구역.Size = New System.Drawing.Size(119, 33)
        Me.lab구역.TabIndex = 6
        Me.lab구역.Text = "구역 가격"
        Me.lab구역.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab현재설정
        '
        Me.Lab현재설정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab현재설정.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lab현재설정.Location = New System.Drawing.Point(9, 11)
        Me.Lab현재설정.Name = "Lab현재설정"
        Me.Lab현재설정.Size = New System.Drawing.Size(251, 27)
        Me.Lab현재설정.TabIndex = 7
        Me.Lab현재설정.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_구역요금_변경
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 132)
        Me.Controls.Add(Me.Lab현재설정)
        Me.Controls.Add(Me.lab구역)
        Me.Controls.Add(Me.txt설정금액)
        Me.Controls.Add(Me.btn설정)
        Me.Controls.Add(Me.btn설정취소)
        Me.Name = "Frm_구역요금_변경"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "구역요금변경"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt설정금액 As NumberInputControl.NumberInput
    Friend WithEvents btn설정 As System.Windows.Forms.Button
    Friend WithEvents btn설정취소 As System.Windows.Forms.Button
    Friend WithEvents lab구역 As System.Windows.Forms.Label
    Friend WithEvents Lab현재설정 As System.Windows.Forms.Label
End Class
End Namespace
