Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_카드결제요청금액변경_201512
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
        Me.lab도착시간변경취소 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_카드결제요청금액변경설정 = New System.Windows.Forms.Button()
        Me.p숫자버턴 = New System.Windows.Forms.Panel()
        Me.BTN5 = New System.Windows.Forms.Button()
        Me.btnBk = New System.Windows.Forms.Button()
        Me.BTN3 = New System.Windows.Forms.Button()
        Me.BTN6 = New System.Windows.Forms.Button()
        Me.BTN7 = New System.Windows.Forms.Button()
        Me.BTN9 = New System.Windows.Forms.Button()
        Me.BTN8 = New System.Windows.Forms.Button()
        Me.BTN0 = New System.Windows.Forms.Button()
        Me.BTN4 = New System.Windows.Forms.Button()
        Me.btn000 = New System.Windows.Forms.Button()
        Me.BTN1 = New System.Windows.Forms.Button()
        Me.BTN2 = New System.Windows.Forms.Button()
        Me.txt결제금액 = New NumberInputControl.NumberInput()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.p숫자버턴.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab도착시간변경취소
        '
        Me.lab도착시간변경취소.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.lab도착시간변경취소.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412096), 12.0!, System.Drawing.FontStyle.Bold)
        Me.lab도착시간변경취소.Location = New System.Drawing.Point(136, 296)
        Me.lab도착시간변경취소.Name = StringTable.StringTable.GetResourceString(1412104)
        Me.lab도착시간변경취소.Size = New System.Drawing.Size(121, 69)
        Me.lab도착시간변경취소.TabIndex = 383
        Me.lab도착시간변경취소.Text = StringTable.StringTable.GetResourceString(1412130)
        Me.lab도착시간변경취소.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412140), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(140, 41)
        Me.Label8.Name = StringTable.StringTable.GetResourceString(1412148)
        Me.Label8.Size = New System.Drawing.Size(60, 35)
        Me.Label8.TabIndex = 342
        Me.Label8.Text = StringTable.StringTable.GetResourceString(1412164)
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412170), 14.25!)
        Me.Label1.Location = New System.Drawing.Point(96, 9)
        Me.Label1.Name = StringTable.StringTable.GetResourceString(1412214)
        Me.Label1.Size = New System.Drawing.Size(167, 32)
        Me.Label1.TabIndex = 215
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_카드결제요청금액변경설정
        '
        Me.btn_카드결제요청금액변경설정.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.btn_카드결제요청금액변경설정.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412230), 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_카드결제요청금액변경설정.Location = New System.Drawing.Point(5, 296)
        Me.btn_카드결제요청금액변경설정.Name = StringTable.StringTable.GetResourceString(1412238)
        Me.btn_카드결제요청금액변경설정.Size = New System.Drawing.Size(126, 69)
        Me.btn_카드결제요청금액변경설정.TabIndex = 375
        Me.btn_카드결제요청금액변경설정.Text = StringTable.StringTable.GetResourceString(1412274)
        Me.btn_카드결제요청금액변경설정.UseVisualStyleBackColor = False
        '
        'p숫자버턴
        '
        Me.p숫자버턴.Controls.Add(Me.BTN5)
        Me.p숫자버턴.Controls.Add(Me.btnBk)
        Me.p숫자버턴.Controls.Add(Me.BTN3)
        Me.p숫자버턴.Controls.Add(Me.BTN6)
        Me.p숫자버턴.Controls.Add(Me.BTN7)
        Me.p숫자버턴.Controls.Add(Me.BTN9)
        Me.p숫자버턴.Controls.Add(Me.BTN8)
        Me.p숫자버턴.Controls.Add(Me.BTN0)
        Me.p숫자버턴.Controls.Add(Me.lab도착시간변경취소)
        Me.p숫자버턴.Controls.Add(Me.BTN4)
        Me.p숫자버턴.Controls.Add(Me.btn_카드결제요청금액변경설정)
        Me.p숫자버턴.Controls.Add(Me.btn000)
        Me.p숫자버턴.Controls.Add(Me.BTN1)
        Me.p숫자버턴.Controls.Add(Me.BTN2)
        Me.p숫자버턴.Location = New System.Drawing.Point(7, 115)
        Me.p숫자버턴.Name = StringTable.StringTable.GetResourceString(1412280)
        Me.p숫자버턴.Size = New System.Drawing.Size(264, 371)
        Me.p숫자버턴.TabIndex = 388
        Me.p숫자버턴.Visible = False
        '
        'BTN5
        '
        Me.BTN5.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412294), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN5.ForeColor = System.Drawing.Color.Navy
        Me.BTN5.Location = New System.Drawing.Point(89, 74)
        Me.BTN5.Name = StringTable.StringTable.GetResourceString(1412302)
        Me.BTN5.Size = New System.Drawing.Size(84, 69)
        Me.BTN5.TabIndex = 300
        Me.BTN5.Text = StringTable.StringTable.GetResourceString(1412314)
        Me.BTN5.UseVisualStyleBackColor = True
        '
        'btnBk
        '
        Me.btnBk.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412320), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBk.Location = New System.Drawing.Point(173, 212)
        Me.btnBk.Name = StringTable.StringTable.GetResourceString(1412328)
        Me.btnBk.Size = New System.Drawing.Size(84, 69)
        Me.btnBk.TabIndex = 308
        Me.btnBk.Text = StringTable.StringTable.GetResourceString(1412342)
        Me.btnBk.UseVisualStyleBackColor = True
        '
        'BTN3
        '
        Me.BTN3.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412350), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN3.ForeColor = System.Drawing.Color.Navy
        Me.BTN3.Location = New System.Drawing.Point(173, 143)
        Me.BTN3.Name = StringTable.StringTable.GetResourceString(1412358)
        Me.BTN3.Size = New System.Drawing.Size(84, 69)
        Me.BTN3.TabIndex = 307
        Me.BTN3.Text = StringTable.StringTable.GetResourceString(1412370)
        Me.BTN3.UseVisualStyleBackColor = True
        '
        'BTN6
        '
        Me.BTN6.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412376), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN6.ForeColor = System.Drawing.Color.Navy
        Me.BTN6.Location = New System.Drawing.Point(173, 74)
        Me.BTN6.Name = StringTable.StringTable.GetResourceString(1412384)
        Me.BTN6.Size = New System.Drawing.Size(84, 69)
        Me.BTN6.TabIndex = 306
        Me.BTN6.Text = StringTable.StringTable.GetResourceString(1412396)
        Me.BTN6.UseVisualStyleBackColor = True
        '
        'BTN7
        '
        Me.BTN7.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412402), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN7.ForeColor = System.Drawing.Color.Navy
        Me.BTN7.Location = New System.Drawing.Point(5, 5)
        Me.BTN7.Name = StringTable.StringTable.GetResourceString(1412410)
        Me.BTN7.Size = New System.Drawing.Size(84, 69)
        Me.BTN7.TabIndex = 303
        Me.BTN7.Text = StringTable.StringTable.GetResourceString(1412422)
        Me.BTN7.UseVisualStyleBackColor = True
        '
        'BTN9
        '
        Me.BTN9.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412428), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN9.ForeColor = System.Drawing.Color.Navy
        Me.BTN9.Location = New System.Drawing.Point(173, 5)
        Me.BTN9.Name = StringTable.StringTable.GetResourceString(1412436)
        Me.BTN9.Size = New System.Drawing.Size(84, 69)
        Me.BTN9.TabIndex = 314
        Me.BTN9.Text = StringTable.StringTable.GetResourceString(1412448)
        Me.BTN9.UseVisualStyleBackColor = True
        '
        'BTN8
        '
        Me.BTN8.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412454), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN8.ForeColor = System.Drawing.Color.Navy
        Me.BTN8.Location = New System.Drawing.Point(89, 5)
        Me.BTN8.Name = StringTable.StringTable.GetResourceString(1412462)
        Me.BTN8.Size = New System.Drawing.Size(84, 69)
        Me.BTN8.TabIndex = 301
        Me.BTN8.Text = StringTable.StringTable.GetResourceString(1412474)
        Me.BTN8.UseVisualStyleBackColor = True
        '
        'BTN0
        '
        Me.BTN0.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412480), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN0.ForeColor = System.Drawing.Color.Navy
        Me.BTN0.Location = New System.Drawing.Point(89, 212)
        Me.BTN0.Name = StringTable.StringTable.GetResourceString(1412488)
        Me.BTN0.Size = New System.Drawing.Size(84, 69)
        Me.BTN0.TabIndex = 312
        Me.BTN0.Text = StringTable.StringTable.GetResourceString(1412500)
        Me.BTN0.UseVisualStyleBackColor = True
        '
        'BTN4
        '
        Me.BTN4.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412506), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN4.ForeColor = System.Drawing.Color.Navy
        Me.BTN4.Location = New System.Drawing.Point(5, 74)
        Me.BTN4.Name = StringTable.StringTable.GetResourceString(1412514)
        Me.BTN4.Size = New System.Drawing.Size(84, 69)
        Me.BTN4.TabIndex = 299
        Me.BTN4.Text = StringTable.StringTable.GetResourceString(1412526)
        Me.BTN4.UseVisualStyleBackColor = True
        '
        'btn000
        '
        Me.btn000.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412532), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn000.Location = New System.Drawing.Point(5, 212)
        Me.btn000.Name = StringTable.StringTable.GetResourceString(1412540)
        Me.btn000.Size = New System.Drawing.Size(84, 69)
        Me.btn000.TabIndex = 310
        Me.btn000.Text = StringTable.StringTable.GetResourceString(1412556)
        Me.btn000.UseVisualStyleBackColor = True
        '
        'BTN1
        '
        Me.BTN1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412566), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN1.ForeColor = System.Drawing.Color.Navy
        Me.BTN1.Location = New System.Drawing.Point(5, 143)
        Me.BTN1.Name = StringTable.StringTable.GetResourceString(1412574)
        Me.BTN1.Size = New System.Drawing.Size(84, 69)
        Me.BTN1.TabIndex = 304
        Me.BTN1.Text = StringTable.StringTable.GetResourceString(1412586)
        Me.BTN1.UseVisualStyleBackColor = True
        '
        'BTN2
        '
        Me.BTN2.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412592), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN2.ForeColor = System.Drawing.Color.Navy
        Me.BTN2.Location = New System.Drawing.Point(89, 143)
        Me.BTN2.Name = StringTable.StringTable.GetResourceString(1412600)
        Me.BTN2.Size = New System.Drawing.Size(84, 69)
        Me.BTN2.TabIndex = 311
        Me.BTN2.Text = StringTable.StringTable.GetResourceString(1412612)
        Me.BTN2.UseVisualStyleBackColor = True
        '
        'txt결제금액
        '
        Me.txt결제금액.AcceptsReturn = True
        Me.txt결제금액.AcceptsTab = True
        Me.txt결제금액.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txt결제금액.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(1412618), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt결제금액.Location = New System.Drawing.Point(96, 76)
        Me.txt결제금액.MaxLength = 12
        Me.txt결제금액.Name = StringTable.StringTable.GetResourceString(1412662)
        Me.txt결제금액.Size = New System.Drawing.Size(168, 29)
        Me.txt결제금액.TabIndex = 384
        Me.txt결제금액.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt결제금액.TextNoComma = ""
        Me.txt결제금액.Use1000Comma = True
        Me.txt결제금액.UseEnterKey = False
        Me.txt결제금액.UseFloatBelowZeroSize = 2
        Me.txt결제금액.UseFloatInput = False
        Me.txt결제금액.UseMinusInput = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(13, 9)
        Me.Label2.Name = StringTable.StringTable.GetResourceString(1412680)
        Me.Label2.Size = New System.Drawing.Size(82, 32)
        Me.Label2.TabIndex = 389
        Me.Label2.Text = StringTable.StringTable.GetResourceString(1412696)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(13, 76)
        Me.Label3.Name = StringTable.StringTable.GetResourceString(1412712)
        Me.Label3.Size = New System.Drawing.Size(82, 32)
        Me.Label3.TabIndex = 389
        Me.Label3.Text = StringTable.StringTable.GetResourceString(1412728)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_카드결제요청금액변경_201512
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(280, 499)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.p숫자버턴)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt결제금액)
        Me.Controls.Add(Me.Label1)
        Me.Name = StringTable.StringTable.GetResourceString(1412744)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.StringTable.GetResourceString(1412790)
        Me.p숫자버턴.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lab도착시간변경취소 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_카드결제요청금액변경설정 As System.Windows.Forms.Button
    Friend WithEvents p숫자버턴 As System.Windows.Forms.Panel
    Friend WithEvents BTN5 As System.Windows.Forms.Button
    Friend WithEvents btnBk As System.Windows.Forms.Button
    Friend WithEvents BTN3 As System.Windows.Forms.Button
    Friend WithEvents BTN6 As System.Windows.Forms.Button
    Friend WithEvents BTN7 As System.Windows.Forms.Button
    Friend WithEvents BTN9 As System.Windows.Forms.Button
    Friend WithEvents BTN8 As System.Windows.Forms.Button
    Friend WithEvents BTN0 As System.Windows.Forms.Button
    Friend WithEvents BTN4 As System.Windows.Forms.Button
    Friend WithEvents btn000 As System.Windows.Forms.Button
    Friend WithEvents BTN1 As System.Windows.Forms.Button
    Friend WithEvents BTN2 As System.Windows.Forms.Button
    Friend WithEvents txt결제금액 As NumberInputControl.NumberInput
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
