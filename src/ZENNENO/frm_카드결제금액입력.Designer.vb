Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_카드결제금액입력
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
        Me.BackspaceButton = New System.Windows.Forms.Button()
        Me.Digit3Button = New System.Windows.Forms.Button()
        Me.Digit6Button = New System.Windows.Forms.Button()
        Me.Digit9Button = New System.Windows.Forms.Button()
        Me.Digit0Button = New System.Windows.Forms.Button()
        Me.Digit000Button = New System.Windows.Forms.Button()
        Me.Digit2Button = New System.Windows.Forms.Button()
        Me.Digit1Button = New System.Windows.Forms.Button()
        Me.Digit5Button = New System.Windows.Forms.Button()
        Me.Digit4Button = New System.Windows.Forms.Button()
        Me.Digit8Button = New System.Windows.Forms.Button()
        Me.Digit7Button = New System.Windows.Forms.Button()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.HelperButton = New System.Windows.Forms.Button()
        Me.ConfirmPaymentButton = New System.Windows.Forms.Button()
        Me.CancelPaymentButton = New System.Windows.Forms.Button()
        Me.NumberPadPanel = New System.Windows.Forms.Panel()
        Me.DelayPanel = New System.Windows.Forms.Panel()
        Me.Delay5Radio = New System.Windows.Forms.RadioButton()
        Me.ImmediateDelayRadio = New System.Windows.Forms.RadioButton()
        Me.Delay10Radio = New System.Windows.Forms.RadioButton()
        Me.Delay25Radio = New System.Windows.Forms.RadioButton()
        Me.Delay15Radio = New System.Windows.Forms.RadioButton()
        Me.Delay30Radio = New System.Windows.Forms.RadioButton()
        Me.Delay40Radio = New System.Windows.Forms.RadioButton()
        Me.Delay20Radio = New System.Windows.Forms.RadioButton()
        Me.Delay50Radio = New System.Windows.Forms.RadioButton()
        Me.SkipForDayCheckBox = New System.Windows.Forms.CheckBox()
        Me.NumberPadPanel.SuspendLayout()
        Me.DelayPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackspaceButton
        '
        Me.BackspaceButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BackspaceButton.Location = New System.Drawing.Point(173, 212)
        Me.BackspaceButton.Name = "btnBk"
        Me.BackspaceButton.Size = New System.Drawing.Size(84, 69)
        Me.BackspaceButton.TabIndex = 308
        Me.BackspaceButton.Text = "BS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "←"
        Me.BackspaceButton.UseVisualStyleBackColor = True
        '
        'Digit3Button
        '
        Me.Digit3Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit3Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit3Button.Location = New System.Drawing.Point(173, 143)
        Me.Digit3Button.Name = "BTN3"
        Me.Digit3Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit3Button.TabIndex = 307
        Me.Digit3Button.Text = "3"
        Me.Digit3Button.UseVisualStyleBackColor = True
        '
        'Digit6Button
        '
        Me.Digit6Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit6Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit6Button.Location = New System.Drawing.Point(173, 74)
        Me.Digit6Button.Name = "BTN6"
        Me.Digit6Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit6Button.TabIndex = 306
        Me.Digit6Button.Text = "6"
        Me.Digit6Button.UseVisualStyleBackColor = True
        '
        'Digit9Button
        '
        Me.Digit9Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit9Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit9Button.Location = New System.Drawing.Point(173, 5)
        Me.Digit9Button.Name = "BTN9"
        Me.Digit9Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit9Button.TabIndex = 314
        Me.Digit9Button.Text = "9"
        Me.Digit9Button.UseVisualStyleBackColor = True
        '
        'Digit0Button
        '
        Me.Digit0Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit0Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit0Button.Location = New System.Drawing.Point(89, 212)
        Me.Digit0Button.Name = "BTN0"
        Me.Digit0Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit0Button.TabIndex = 312
        Me.Digit0Button.Text = "0"
        Me.Digit0Button.UseVisualStyleBackColor = True
        '
        'Digit000Button
        '
        Me.Digit000Button.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit000Button.Location = New System.Drawing.Point(5, 212)
        Me.Digit000Button.Name = "btn000"
        Me.Digit000Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit000Button.TabIndex = 310
        Me.Digit000Button.Text = "00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000"
        Me.Digit000Button.UseVisualStyleBackColor = True
        '
        'Digit2Button
        '
        Me.Digit2Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit2Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit2Button.Location = New System.Drawing.Point(89, 143)
        Me.Digit2Button.Name = "BTN2"
        Me.Digit2Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit2Button.TabIndex = 311
        Me.Digit2Button.Text = "2"
        Me.Digit2Button.UseVisualStyleBackColor = True
        '
        'Digit1Button
        '
        Me.Digit1Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit1Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit1Button.Location = New System.Drawing.Point(5, 143)
        Me.Digit1Button.Name = "BTN1"
        Me.Digit1Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit1Button.TabIndex = 304
        Me.Digit1Button.Text = "1"
        Me.Digit1Button.UseVisualStyleBackColor = True
        '
        'Digit5Button
        '
        Me.Digit5Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit5Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit5Button.Location = New System.Drawing.Point(89, 74)
        Me.Digit5Button.Name = "BTN5"
        Me.Digit5Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit5Button.TabIndex = 300
        Me.Digit5Button.Text = "5"
        Me.Digit5Button.UseVisualStyleBackColor = True
        '
        'Digit4Button
        '
        Me.Digit4Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit4Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit4Button.Location = New System.Drawing.Point(5, 74)
        Me.Digit4Button.Name = "BTN4"
        Me.Digit4Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit4Button.TabIndex = 299
        Me.Digit4Button.Text = "4"
        Me.Digit4Button.UseVisualStyleBackColor = True
        '
        'Digit8Button
        '
        Me.Digit8Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit8Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit8Button.Location = New System.Drawing.Point(89, 5)
        Me.Digit8Button.Name = "BTN8"
        Me.Digit8Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit8Button.TabIndex = 301
        Me.Digit8Button.Text = "8"
        Me.Digit8Button.UseVisualStyleBackColor = True
        '
        'Digit7Button
        '
        Me.Digit7Button.Font = New System.Drawing.Font("돋움", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit7Button.ForeColor = System.Drawing.Color.Navy
        Me.Digit7Button.Location = New System.Drawing.Point(5, 5)
        Me.Digit7Button.Name = "BTN7"
        Me.Digit7Button.Size = New System.Drawing.Size(84, 69)
        Me.Digit7Button.TabIndex = 303
        Me.Digit7Button.Text = "7"
        Me.Digit7Button.UseVisualStyleBackColor = True
        '
        'AmountInput
        '
        Me.AmountInput.AcceptsReturn = True
        Me.AmountInput.AcceptsTab = True
        Me.AmountInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AmountInput.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AmountInput.Location = New System.Drawing.Point(91, 4)
        Me.AmountInput.MaxLength = 12
        Me.AmountInput.Name = "txt결제금액"
        Me.AmountInput.Size = New System.Drawing.Size(168, 32)
        Me.AmountInput.TabIndex = 0
        Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountInput.TextNoComma = ""
        Me.AmountInput.Use1000Comma = True
        Me.AmountInput.UseEnterKey = False
        Me.AmountInput.UseFloatBelowZeroSize = 2
        Me.AmountInput.UseFloatInput = False
        Me.AmountInput.UseMinusInput = True
        '
        'HelperButton
        '
        Me.HelperButton.Location = New System.Drawing.Point(7, 2)
        Me.HelperButton.Name = "Button2"
        Me.HelperButton.Size = New System.Drawing.Size(84, 35)
        Me.HelperButton.TabIndex = 2
        Me.HelperButton.Text = "닫    기"
        Me.HelperButton.UseVisualStyleBackColor = True
        '
        'ConfirmPaymentButton
        '
        Me.ConfirmPaymentButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmPaymentButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ConfirmPaymentButton.Location = New System.Drawing.Point(3, 379)
        Me.ConfirmPaymentButton.Name = "btn숫자호출하기"
        Me.ConfirmPaymentButton.Size = New System.Drawing.Size(117, 41)
        Me.ConfirmPaymentButton.TabIndex = 295
        Me.ConfirmPaymentButton.Text = "숫자호출 켬"
        Me.ConfirmPaymentButton.UseVisualStyleBackColor = False
        '
        'CancelPaymentButton
        '
        Me.CancelPaymentButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelPaymentButton.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelPaymentButton.Location = New System.Drawing.Point(138, 379)
        Me.CancelPaymentButton.Name = "btn숫자호출취소"
        Me.CancelPaymentButton.Size = New System.Drawing.Size(117, 41)
        Me.CancelPaymentButton.TabIndex = 296
        Me.CancelPaymentButton.Text = "숫자호출 취소"
        Me.CancelPaymentButton.UseVisualStyleBackColor = False
        '
        'NumberPadPanel
        '
        Me.NumberPadPanel.Controls.Add(Me.CancelPaymentButton)
        Me.NumberPadPanel.Controls.Add(Me.ConfirmPaymentButton)
        Me.NumberPadPanel.Controls.Add(Me.DelayPanel)
        Me.NumberPadPanel.Controls.Add(Me.SkipForDayCheckBox)
        Me.NumberPadPanel.Controls.Add(Me.Digit5Button)
        Me.NumberPadPanel.Controls.Add(Me.BackspaceButton)
        Me.NumberPadPanel.Controls.Add(Me.Digit3Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit6Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit7Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit9Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit8Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit0Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit4Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit000Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit1Button)
        Me.NumberPadPanel.Controls.Add(Me.Digit2Button)
        Me.NumberPadPanel.Location = New System.Drawing.Point(2, 41)
        Me.NumberPadPanel.Name = "p숫자버턴"
        Me.NumberPadPanel.Size = New System.Drawing.Size(257, 424)
        Me.NumberPadPanel.TabIndex = 315
        Me.NumberPadPanel.Visible = False
        '
        'DelayPanel
        '
        Me.DelayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.DelayPanel.Controls.Add(Me.Delay5Radio)
        Me.DelayPanel.Controls.Add(Me.ImmediateDelayRadio)
        Me.DelayPanel.Controls.Add(Me.Delay10Radio)
        Me.DelayPanel.Controls.Add(Me.Delay25Radio)
        Me.DelayPanel.Controls.Add(Me.Delay15Radio)
        Me.DelayPanel.Controls.Add(Me.Delay30Radio)
        Me.DelayPanel.Controls.Add(Me.Delay40Radio)
        Me.DelayPanel.Controls.Add(Me.Delay20Radio)
        Me.DelayPanel.Controls.Add(Me.Delay50Radio)
        Me.DelayPanel.Location = New System.Drawing.Point(5, 290)
        Me.DelayPanel.Name = "Panel1"
        Me.DelayPanel.Size = New System.Drawing.Size(252, 77)
        Me.DelayPanel.TabIndex = 316
        '
        'Delay5Radio
        '
        Me.Delay5Radio.AutoSize = True
        Me.Delay5Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay5Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay5Radio.ForeColor = System.Drawing.Color.Maroon
        Me.Delay5Radio.Location = New System.Drawing.Point(3, 52)
        Me.Delay5Radio.Name = "R지연5"
        Me.Delay5Radio.Size = New System.Drawing.Size(50, 19)
        Me.Delay5Radio.TabIndex = 72
        Me.Delay5Radio.Text = "5분"
        Me.Delay5Radio.UseVisualStyleBackColor = False
        '
        'ImmediateDelayRadio
        '
        Me.ImmediateDelayRadio.AutoSize = True
        Me.ImmediateDelayRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ImmediateDelayRadio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ImmediateDelayRadio.ForeColor = System.Drawing.Color.Navy
        Me.ImmediateDelayRadio.Location = New System.Drawing.Point(3, 6)
        Me.ImmediateDelayRadio.Name = "R지연즉시"
        Me.ImmediateDelayRadio.Size = New System.Drawing.Size(57, 19)
        Me.ImmediateDelayRadio.TabIndex = 69
        Me.ImmediateDelayRadio.Text = "즉시"
        Me.ImmediateDelayRadio.UseVisualStyleBackColor = False
        '
        'Delay10Radio
        '
        Me.Delay10Radio.AutoSize = True
        Me.Delay10Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay10Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay10Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay10Radio.Location = New System.Drawing.Point(66, 6)
        Me.Delay10Radio.Name = "R지연10"
        Me.Delay10Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay10Radio.TabIndex = 68
        Me.Delay10Radio.Text = "10분"
        Me.Delay10Radio.UseVisualStyleBackColor = False
        '
        'Delay25Radio
        '
        Me.Delay25Radio.AutoSize = True
        Me.Delay25Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay25Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay25Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay25Radio.Location = New System.Drawing.Point(3, 29)
        Me.Delay25Radio.Name = "R지연25"
        Me.Delay25Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay25Radio.TabIndex = 71
        Me.Delay25Radio.Text = "25분"
        Me.Delay25Radio.UseVisualStyleBackColor = False
        '
        'Delay15Radio
        '
        Me.Delay15Radio.AutoSize = True
        Me.Delay15Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay15Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay15Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay15Radio.Location = New System.Drawing.Point(130, 6)
        Me.Delay15Radio.Name = "R지연15"
        Me.Delay15Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay15Radio.TabIndex = 70
        Me.Delay15Radio.Text = "15분"
        Me.Delay15Radio.UseVisualStyleBackColor = False
        '
        'Delay30Radio
        '
        Me.Delay30Radio.AutoSize = True
        Me.Delay30Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay30Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay30Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay30Radio.Location = New System.Drawing.Point(66, 29)
        Me.Delay30Radio.Name = "R지연30"
        Me.Delay30Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay30Radio.TabIndex = 65
        Me.Delay30Radio.Text = "30분"
        Me.Delay30Radio.UseVisualStyleBackColor = False
        '
        'Delay40Radio
        '
        Me.Delay40Radio.AutoSize = True
        Me.Delay40Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay40Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay40Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay40Radio.Location = New System.Drawing.Point(130, 29)
        Me.Delay40Radio.Name = "R지연40"
        Me.Delay40Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay40Radio.TabIndex = 64
        Me.Delay40Radio.Text = "40분"
        Me.Delay40Radio.UseVisualStyleBackColor = False
        '
        'Delay20Radio
        '
        Me.Delay20Radio.AutoSize = True
        Me.Delay20Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay20Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay20Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay20Radio.Location = New System.Drawing.Point(193, 6)
        Me.Delay20Radio.Name = "R지연20"
        Me.Delay20Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay20Radio.TabIndex = 67
        Me.Delay20Radio.Text = "20분"
        Me.Delay20Radio.UseVisualStyleBackColor = False
        '
        'Delay50Radio
        '
        Me.Delay50Radio.AutoSize = True
        Me.Delay50Radio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Delay50Radio.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Delay50Radio.ForeColor = System.Drawing.Color.Navy
        Me.Delay50Radio.Location = New System.Drawing.Point(193, 29)
        Me.Delay50Radio.Name = "R지연50"
        Me.Delay50Radio.Size = New System.Drawing.Size(59, 19)
        Me.Delay50Radio.TabIndex = 66
        Me.Delay50Radio.Text = "50분"
        Me.Delay50Radio.UseVisualStyleBackColor = False
        '
        'SkipForDayCheckBox
        '
        Me.SkipForDayCheckBox.AutoSize = True
        Me.SkipForDayCheckBox.Location = New System.Drawing.Point(8, 409)
        Me.SkipForDayCheckBox.Name = "chk_하루동안사용안하기"
        Me.SkipForDayCheckBox.Size = New System.Drawing.Size(214, 16)
        Me.SkipForDayCheckBox.TabIndex = 315
        Me.SkipForDayCheckBox.Text = "숫자 앞 두자리 100,000 초과시 자동호출"
        Me.SkipForDayCheckBox.UseVisualStyleBackColor = True
        Me.SkipForDayCheckBox.Visible = False
        '
        'frm_카드결제금액입력
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(267, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.NumberPadPanel)
        Me.Controls.Add(Me.AmountInput)
        Me.Controls.Add(Me.HelperButton)
        Me.Location = New System.Drawing.Point(390, 1)
        Me.Name = "frm_카드결제금액입력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "금액입력"
        Me.NumberPadPanel.ResumeLayout(False)
        Me.NumberPadPanel.PerformLayout()
        Me.DelayPanel.ResumeLayout(False)
        Me.DelayPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackspaceButton As System.Windows.Forms.Button
    Friend WithEvents Digit3Button As System.Windows.Forms.Button
    Friend WithEvents Digit6Button As System.Windows.Forms.Button
    Friend WithEvents Digit9Button As System.Windows.Forms.Button
    Friend WithEvents Digit0Button As System.Windows.Forms.Button
    Friend WithEvents Digit000Button As System.Windows.Forms.Button
    Friend WithEvents Digit2Button As System.Windows.Forms.Button
    Friend WithEvents Digit1Button As System.Windows.Forms.Button
    Friend WithEvents Digit5Button As System.Windows.Forms.Button
    Friend WithEvents Digit4Button As System.Windows.Forms.Button
    Friend WithEvents Digit8Button As System.Windows.Forms.Button
    Friend WithEvents Digit7Button As System.Windows.Forms.Button
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents HelperButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmPaymentButton As System.Windows.Forms.Button
    Friend WithEvents CancelPaymentButton As System.Windows.Forms.Button
    Friend WithEvents NumberPadPanel As System.Windows.Forms.Panel
    Friend WithEvents SkipForDayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DelayPanel As System.Windows.Forms.Panel
    Friend WithEvents ImmediateDelayRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay10Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay25Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay15Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay30Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay40Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay20Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay50Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Delay5Radio As System.Windows.Forms.RadioButton
End Class
End Namespace
