Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_거리요금설정내용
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
        Me.num초과요금 = New NumberInputControl.NumberInput()
        Me.num기본요금1 = New NumberInputControl.NumberInput()
        Me.num초과거리 = New NumberInputControl.NumberInput()
        Me.num기본거리1 = New NumberInputControl.NumberInput()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.num추가요금2 = New NumberInputControl.NumberInput()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.num초과거리표시 = New NumberInputControl.NumberInput()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.num할증금액 = New NumberInputControl.NumberInput()
        Me.SuspendLayout()
        '
        'num초과요금
        '
        Me.num초과요금.AcceptsReturn = True
        Me.num초과요금.AcceptsTab = True
        Me.num초과요금.Enabled = False
        Me.num초과요금.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num초과요금.Location = New System.Drawing.Point(380, 49)
        Me.num초과요금.MaxLength = 12
        Me.num초과요금.Name = "num초과요금"
        Me.num초과요금.Size = New System.Drawing.Size(73, 21)
        Me.num초과요금.TabIndex = 123
        Me.num초과요금.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num초과요금.TextNoComma = ""
        Me.num초과요금.Use1000Comma = True
        Me.num초과요금.UseEnterKey = False
        Me.num초과요금.UseFloatBelowZeroSize = 2
        Me.num초과요금.UseFloatInput = False
        Me.num초과요금.UseMinusInput = True
        '
        'num기본요금1
        '
        Me.num기본요금1.AcceptsReturn = True
        Me.num기본요금1.AcceptsTab = True
        Me.num기본요금1.Enabled = False
        Me.num기본요금1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num기본요금1.Location = New System.Drawing.Point(380, 19)
        Me.num기본요금1.MaxLength = 12
        Me.num기본요금1.Name = "num기본요금1"
        Me.num기본요금1.Size = New System.Drawing.Size(73, 21)
        Me.num기본요금1.TabIndex = 124
        Me.num기본요금1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num기본요금1.TextNoComma = ""
        Me.num기본요금1.Use1000Comma = True
        Me.num기본요금1.UseEnterKey = False
        Me.num기본요금1.UseFloatBelowZeroSize = 2
        Me.num기본요금1.UseFloatInput = False
        Me.num기본요금1.UseMinusInput = True
        '
        'num초과거리
        '
        Me.num초과거리.AcceptsReturn = True
        Me.num초과거리.AcceptsTab = True
        Me.num초과거리.Enabled = False
        Me.num초과거리.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num초과거리.Location = New System.Drawing.Point(147, 47)
        Me.num초과거리.MaxLength = 12
        Me.num초과거리.Name = "num초과거리"
        Me.num초과거리.Size = New System.Drawing.Size(84, 21)
        Me.num초과거리.TabIndex = 126
        Me.num초과거리.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num초과거리.TextNoComma = ""
        Me.num초과거리.Use1000Comma = True
        Me.num초과거리.UseEnterKey = False
        Me.num초과거리.UseFloatBelowZeroSize = 2
        Me.num초과거리.UseFloatInput = False
        Me.num초과거리.UseMinusInput = True
        '
        'num기본거리1
        '
        Me.num기본거리1.AcceptsReturn = True
        Me.num기본거리1.AcceptsTab = True
        Me.num기본거리1.Enabled = False
        Me.num기본거리1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num기본거리1.Location = New System.Drawing.Point(147, 18)
        Me.num기본거리1.MaxLength = 12
        Me.num기본거리1.Name = "num기본거리1"
        Me.num기본거리1.Size = New System.Drawing.Size(84, 21)
        Me.num기본거리1.TabIndex = 125
        Me.num기본거리1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num기본거리1.TextNoComma = ""
        Me.num기본거리1.Use1000Comma = True
        Me.num기본거리1.UseEnterKey = False
        Me.num기본거리1.UseFloatBelowZeroSize = 2
        Me.num기본거리1.UseFloatInput = False
        Me.num기본거리1.UseMinusInput = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(459, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 20)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "요금(원)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(459, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 20)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(237, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 20)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "요금(원)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(237, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "거리(m)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 20)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "할증거리(m) 초과"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 20)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "기본요금 인정거리(m)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn확인
        '
        Me.btn확인.Location = New System.Drawing.Point(380, 145)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(73, 26)
        Me.btn확인.TabIndex = 127
        Me.btn확인.Text = "취소"
        Me.btn확인.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 20)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "할증거리(m) 초과"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num추가요금2
        '
        Me.num추가요금2.AcceptsReturn = True
        Me.num추가요금2.AcceptsTab = True
        Me.num추가요금2.Enabled = False
        Me.num추가요금2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num추가요금2.Location = New System.Drawing.Point(380, 78)
        Me.num추가요금2.MaxLength = 12
        Me.num추가요금2.Name = "num추가요금2"
        Me.num추가요금2.Size = New System.Drawing.Size(73, 21)
        Me.num추가요금2.TabIndex = 126
        Me.num추가요금2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num추가요금2.TextNoComma = ""
        Me.num추가요금2.Use1000Comma = True
        Me.num추가요금2.UseEnterKey = False
        Me.num추가요금2.UseFloatBelowZeroSize = 2
        Me.num추가요금2.UseFloatInput = False
        Me.num추가요금2.UseMinusInput = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(337, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 20)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "요금(원)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num초과거리표시
        '
        Me.num초과거리표시.AcceptsReturn = True
        Me.num초과거리표시.AcceptsTab = True
        Me.num초과거리표시.Enabled = False
        Me.num초과거리표시.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num초과거리표시.Location = New System.Drawing.Point(275, 49)
        Me.num초과거리표시.MaxLength = 12
        Me.num초과거리표시.Name = "num초과거리표시"
        Me.num초과거리표시.Size = New System.Drawing.Size(56, 21)
        Me.num초과거리표시.TabIndex = 126
        Me.num초과거리표시.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num초과거리표시.TextNoComma = ""
        Me.num초과거리표시.Use1000Comma = True
        Me.num초과거리표시.UseEnterKey = False
        Me.num초과거리표시.UseFloatBelowZeroSize = 2
        Me.num초과거리표시.UseFloatInput = False
        Me.num초과거리표시.UseMinusInput = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(13, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 20)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "할증금액"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num할증금액
        '
        Me.num할증금액.AcceptsReturn = True
        Me.num할증금액.AcceptsTab = True
        Me.num할증금액.Enabled = False
        Me.num할증금액.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.num할증금액.Location = New System.Drawing.Point(380, 109)
        Me.num할증금액.MaxLength = 12
        Me.num할증금액.Name = "num할증금액"
        Me.num할증금액.Size = New System.Drawing.Size(73, 21)
        Me.num할증금액.TabIndex = 126
        Me.num할증금액.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num할증금액.TextNoComma = ""
        Me.num할증금액.Use1000Comma = True
        Me.num할증금액.UseEnterKey = False
        Me.num할증금액.UseFloatBelowZeroSize = 2
        Me.num할증금액.UseFloatInput = False
        Me.num할증금액.UseMinusInput = True
        '
        'frm_거리요금설정내용
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(511, 189)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.num초과요금)
        Me.Controls.Add(Me.num기본요금1)
        Me.Controls.Add(Me.num할증금액)
        Me.Controls.Add(Me.num추가요금2)
        Me.Controls.Add(Me.num초과거리표시)
        Me.Controls.Add(Me.num초과거리)
        Me.Controls.Add(Me.num기본거리1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frm_거리요금설정내용"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "거리별 정보"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents num초과요금 As NumberInputControl.NumberInput
    Friend WithEvents num기본요금1 As NumberInputControl.NumberInput
    Friend WithEvents num초과거리 As NumberInputControl.NumberInput
    Friend WithEvents num기본거리1 As NumberInputControl.NumberInput
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num추가요금2 As NumberInputControl.NumberInput
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents num초과거리표시 As NumberInputControl.NumberInput
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents num할증금액 As NumberInputControl.NumberInput
End Class
End Namespace
