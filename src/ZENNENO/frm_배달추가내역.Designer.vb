Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_배달추가내역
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
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.DeliveryAreaLabel = New System.Windows.Forms.Label()
        Me.CardCallButton = New System.Windows.Forms.Button()
        Me.StoreCallButton = New System.Windows.Forms.Button()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.ExtraContentBox = New System.Windows.Forms.TextBox()
        Me.ExtraLabel = New System.Windows.Forms.Label()
        Me.PaymentLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.PrepayCheck = New System.Windows.Forms.CheckBox()
        Me.CouponCheck = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'AmountLabel
        '
        Me.AmountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AmountLabel.Location = New System.Drawing.Point(85, 65)
        Me.AmountLabel.Name = "txt금액"
        Me.AmountLabel.Size = New System.Drawing.Size(178, 21)
        Me.AmountLabel.TabIndex = 74
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DeliveryAreaLabel
        '
        Me.DeliveryAreaLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeliveryAreaLabel.Location = New System.Drawing.Point(85, 38)
        Me.DeliveryAreaLabel.Name = "txt배달지역"
        Me.DeliveryAreaLabel.Size = New System.Drawing.Size(178, 21)
        Me.DeliveryAreaLabel.TabIndex = 73
        Me.DeliveryAreaLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CardCallButton
        '
        Me.CardCallButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardCallButton.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CardCallButton.ForeColor = System.Drawing.Color.Navy
        Me.CardCallButton.Location = New System.Drawing.Point(277, 6)
        Me.CardCallButton.Name = "btn카드호출"
        Me.CardCallButton.Size = New System.Drawing.Size(60, 53)
        Me.CardCallButton.TabIndex = 72
        Me.CardCallButton.Text = "카드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "결제"
        Me.CardCallButton.UseVisualStyleBackColor = False
        '
        'StoreCallButton
        '
        Me.StoreCallButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.StoreCallButton.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreCallButton.Location = New System.Drawing.Point(277, 65)
        Me.StoreCallButton.Name = "btn상점호출"
        Me.StoreCallButton.Size = New System.Drawing.Size(60, 82)
        Me.StoreCallButton.TabIndex = 71
        Me.StoreCallButton.Text = "추가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "배달" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "요청"
        Me.StoreCallButton.UseVisualStyleBackColor = False
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(4, 5)
        Me.HeaderLabel.Name = "Label3"
        Me.HeaderLabel.Size = New System.Drawing.Size(260, 22)
        Me.HeaderLabel.TabIndex = 70
        Me.HeaderLabel.Text = "배달 추가내역"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExtraContentBox
        '
        Me.ExtraContentBox.BackColor = System.Drawing.Color.Ivory
        Me.ExtraContentBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ExtraContentBox.Location = New System.Drawing.Point(85, 126)
        Me.ExtraContentBox.Name = "txt추가내용"
        Me.ExtraContentBox.Size = New System.Drawing.Size(179, 21)
        Me.ExtraContentBox.TabIndex = 69
        '
        'ExtraLabel
        '
        Me.ExtraLabel.BackColor = System.Drawing.Color.White
        Me.ExtraLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExtraLabel.Location = New System.Drawing.Point(12, 126)
        Me.ExtraLabel.Name = "Label4"
        Me.ExtraLabel.Size = New System.Drawing.Size(72, 21)
        Me.ExtraLabel.TabIndex = 66
        Me.ExtraLabel.Text = "추가내용"
        Me.ExtraLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaymentLabel
        '
        Me.PaymentLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PaymentLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PaymentLabel.Location = New System.Drawing.Point(12, 65)
        Me.PaymentLabel.Name = "Label2"
        Me.PaymentLabel.Size = New System.Drawing.Size(72, 21)
        Me.PaymentLabel.TabIndex = 67
        Me.PaymentLabel.Text = "금액"
        Me.PaymentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddressLabel
        '
        Me.AddressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.AddressLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddressLabel.Location = New System.Drawing.Point(12, 38)
        Me.AddressLabel.Name = "Label1"
        Me.AddressLabel.Size = New System.Drawing.Size(72, 21)
        Me.AddressLabel.TabIndex = 68
        Me.AddressLabel.Text = "배달지역"
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrepayCheck
        '
        Me.PrepayCheck.AutoSize = True
        Me.PrepayCheck.Location = New System.Drawing.Point(85, 95)
        Me.PrepayCheck.Name = "chk선결제"
        Me.PrepayCheck.Size = New System.Drawing.Size(60, 16)
        Me.PrepayCheck.TabIndex = 75
        Me.PrepayCheck.Text = "선결제"
        Me.PrepayCheck.UseVisualStyleBackColor = True
        '
        'CouponCheck
        '
        Me.CouponCheck.AutoSize = True
        Me.CouponCheck.Location = New System.Drawing.Point(165, 95)
        Me.CouponCheck.Name = "chk쿠폰결제"
        Me.CouponCheck.Size = New System.Drawing.Size(72, 16)
        Me.CouponCheck.TabIndex = 76
        Me.CouponCheck.Text = "쿠폰결제"
        Me.CouponCheck.UseVisualStyleBackColor = True
        '
        'frm_배달추가내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(346, 162)
        Me.Controls.Add(Me.CouponCheck)
        Me.Controls.Add(Me.PrepayCheck)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.DeliveryAreaLabel)
        Me.Controls.Add(Me.CardCallButton)
        Me.Controls.Add(Me.StoreCallButton)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.ExtraContentBox)
        Me.Controls.Add(Me.ExtraLabel)
        Me.Controls.Add(Me.PaymentLabel)
        Me.Controls.Add(Me.AddressLabel)
        Me.Name = "frm_배달추가내역"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "추가배달 입력"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DeliveryAreaLabel As System.Windows.Forms.Label
    Friend WithEvents CardCallButton As System.Windows.Forms.Button
    Friend WithEvents StoreCallButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ExtraContentBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents PrepayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CouponCheck As System.Windows.Forms.CheckBox
End Class
End Namespace
