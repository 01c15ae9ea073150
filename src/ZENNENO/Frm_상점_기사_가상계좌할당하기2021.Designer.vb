Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_상점_기사_가상계좌할당하기2021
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
        Me.AssignPanel = New System.Windows.Forms.Panel()
        Me.BankLabel = New System.Windows.Forms.Label()
        Me.BankComboBox = New System.Windows.Forms.ComboBox()
        Me.DetailsPanel = New System.Windows.Forms.Panel()
        Me.ChargeButton = New System.Windows.Forms.Button()
        Me.CancelAccountButton = New System.Windows.Forms.Button()
        Me.AccountNumberLabel = New System.Windows.Forms.Label()
        Me.ApplyPanel = New System.Windows.Forms.Panel()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.ApplyTitleLabel = New System.Windows.Forms.Label()
        Me.BankNameLabel = New System.Windows.Forms.Label()
        Me.IntegratedAccountLabel = New System.Windows.Forms.Label()
        Me.FeeExemptionInput = New NumberInputControl.NumberInput()
        Me.FeeExemptLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.AssignPanel.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        Me.ApplyPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'AssignPanel
        '
        Me.AssignPanel.Controls.Add(Me.BankLabel)
        Me.AssignPanel.Controls.Add(Me.BankComboBox)
        Me.AssignPanel.Controls.Add(Me.DetailsPanel)
        Me.AssignPanel.Controls.Add(Me.FeeExemptionInput)
        Me.AssignPanel.Controls.Add(Me.FeeExemptLabel)
        Me.AssignPanel.Controls.Add(Me.WarningLabel)
        Me.AssignPanel.Location = New System.Drawing.Point(4, 5)
        Me.AssignPanel.Name = "P_상점_기사_가상계좌할당"
        Me.AssignPanel.Size = New System.Drawing.Size(641, 625)
        Me.AssignPanel.TabIndex = 0
        '
        'BankLabel
        '
        Me.BankLabel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BankLabel.Location = New System.Drawing.Point(20, 283)
        Me.BankLabel.Name = "Label3"
        Me.BankLabel.Size = New System.Drawing.Size(245, 25)
        Me.BankLabel.TabIndex = 434
        Me.BankLabel.Text = "은행선택"
        '
        'BankComboBox
        '
        Me.BankComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankComboBox.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BankComboBox.FormattingEnabled = True
        Me.BankComboBox.Items.AddRange(New Object() {"은행 선택"})
        Me.BankComboBox.Location = New System.Drawing.Point(271, 307)
        Me.BankComboBox.Name = "Cmb_통합가상계좌은행선택"
        Me.BankComboBox.Size = New System.Drawing.Size(259, 24)
        Me.BankComboBox.TabIndex = 418
        Me.BankComboBox.Visible = False
        '
        'DetailsPanel
        '
        Me.DetailsPanel.Controls.Add(Me.ChargeButton)
        Me.DetailsPanel.Controls.Add(Me.CancelAccountButton)
        Me.DetailsPanel.Controls.Add(Me.AccountNumberLabel)
        Me.DetailsPanel.Controls.Add(Me.ApplyPanel)
        Me.DetailsPanel.Controls.Add(Me.ApplyTitleLabel)
        Me.DetailsPanel.Controls.Add(Me.BankNameLabel)
        Me.DetailsPanel.Controls.Add(Me.IntegratedAccountLabel)
        Me.DetailsPanel.Location = New System.Drawing.Point(17, 23)
        Me.DetailsPanel.Name = "P_통합가상계좌_내역보기"
        Me.DetailsPanel.Size = New System.Drawing.Size(498, 183)
        Me.DetailsPanel.TabIndex = 431
        '
        'ChargeButton
        '
        Me.ChargeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChargeButton.Location = New System.Drawing.Point(8, 73)
        Me.ChargeButton.Name = "Btn_가상계좌충전"
        Me.ChargeButton.Size = New System.Drawing.Size(386, 30)
        Me.ChargeButton.TabIndex = 421
        Me.ChargeButton.Text = "가상계좌충전"
        Me.ChargeButton.UseVisualStyleBackColor = False
        '
        'CancelAccountButton
        '
        Me.CancelAccountButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelAccountButton.ForeColor = System.Drawing.Color.White
        Me.CancelAccountButton.Location = New System.Drawing.Point(398, 9)
        Me.CancelAccountButton.Name = "Btn_가상계좌번호_취소삭제"
        Me.CancelAccountButton.Size = New System.Drawing.Size(75, 59)
        Me.CancelAccountButton.TabIndex = 420
        Me.CancelAccountButton.Text = "가상계좌 취소삭제"
        Me.CancelAccountButton.UseVisualStyleBackColor = False
        Me.CancelAccountButton.Visible = False
        '
        'AccountNumberLabel
        '
        Me.AccountNumberLabel.BackColor = System.Drawing.Color.White
        Me.AccountNumberLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccountNumberLabel.Location = New System.Drawing.Point(8, 9)
        Me.AccountNumberLabel.Name = "Lab_가상계좌번호"
        Me.AccountNumberLabel.Size = New System.Drawing.Size(122, 28)
        Me.AccountNumberLabel.TabIndex = 0
        Me.AccountNumberLabel.Text = "가상계좌번호"
        Me.AccountNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ApplyPanel
        '
        Me.ApplyPanel.BackColor = System.Drawing.Color.LightCyan
        Me.ApplyPanel.Controls.Add(Me.HeaderLabel)
        Me.ApplyPanel.Controls.Add(Me.NoticeLabel)
        Me.ApplyPanel.Controls.Add(Me.ApplyButton)
        Me.ApplyPanel.Location = New System.Drawing.Point(5, 109)
        Me.ApplyPanel.Name = "P_통합가상계좌신청"
        Me.ApplyPanel.Size = New System.Drawing.Size(392, 62)
        Me.ApplyPanel.TabIndex = 419
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(7, 7)
        Me.HeaderLabel.Name = "Label5"
        Me.HeaderLabel.Size = New System.Drawing.Size(242, 24)
        Me.HeaderLabel.TabIndex = 420
        Me.HeaderLabel.Text = "통합가상계좌 신청"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoticeLabel
        '
        Me.NoticeLabel.AutoSize = True
        Me.NoticeLabel.ForeColor = System.Drawing.Color.Navy
        Me.NoticeLabel.Location = New System.Drawing.Point(9, 41)
        Me.NoticeLabel.Name = "Label4"
        Me.NoticeLabel.Size = New System.Drawing.Size(377, 12)
        Me.NoticeLabel.TabIndex = 419
        Me.NoticeLabel.Text = "1. 정산 문의 전화를 대비해 대표 전화 번호를 홈페이지 정보에 수정해주세요."
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.Red
        Me.ApplyButton.ForeColor = System.Drawing.Color.White
        Me.ApplyButton.Location = New System.Drawing.Point(268, 4)
        Me.ApplyButton.Name = "btn_통합가상계좌_번호_신청"
        Me.ApplyButton.Size = New System.Drawing.Size(122, 28)
        Me.ApplyButton.TabIndex = 417
        Me.ApplyButton.Text = "가상계좌 번호 할당받기"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'ApplyTitleLabel
        '
        Me.ApplyTitleLabel.BackColor = System.Drawing.Color.White
        Me.ApplyTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ApplyTitleLabel.Location = New System.Drawing.Point(8, 42)
        Me.ApplyTitleLabel.Name = "Label42"
        Me.ApplyTitleLabel.Size = New System.Drawing.Size(122, 28)
        Me.ApplyTitleLabel.TabIndex = 0
        Me.ApplyTitleLabel.Text = "은행명"
        Me.ApplyTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankNameLabel
        '
        Me.BankNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.BankNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BankNameLabel.Location = New System.Drawing.Point(131, 42)
        Me.BankNameLabel.Name = "lab_통합가상계좌은행명"
        Me.BankNameLabel.Size = New System.Drawing.Size(263, 28)
        Me.BankNameLabel.TabIndex = 8
        Me.BankNameLabel.Text = "은행명"
        Me.BankNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IntegratedAccountLabel
        '
        Me.IntegratedAccountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.IntegratedAccountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IntegratedAccountLabel.Location = New System.Drawing.Point(131, 9)
        Me.IntegratedAccountLabel.Name = "lab_통합가상계좌번호"
        Me.IntegratedAccountLabel.Size = New System.Drawing.Size(263, 28)
        Me.IntegratedAccountLabel.TabIndex = 8
        Me.IntegratedAccountLabel.Text = "할당된 가상계좌번호"
        Me.IntegratedAccountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FeeExemptionInput
        '
        Me.FeeExemptionInput.AcceptsReturn = True
        Me.FeeExemptionInput.AcceptsTab = True
        Me.FeeExemptionInput.BackColor = System.Drawing.SystemColors.Window
        Me.FeeExemptionInput.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FeeExemptionInput.Location = New System.Drawing.Point(140, 308)
        Me.FeeExemptionInput.MaxLength = 12
        Me.FeeExemptionInput.Name = "num_상점_입금수수료면제금액"
        Me.FeeExemptionInput.Size = New System.Drawing.Size(99, 26)
        Me.FeeExemptionInput.TabIndex = 432
        Me.FeeExemptionInput.Text = "0"
        Me.FeeExemptionInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FeeExemptionInput.TextNoComma = "0"
        Me.FeeExemptionInput.Use1000Comma = True
        Me.FeeExemptionInput.UseEnterKey = False
        Me.FeeExemptionInput.UseFloatBelowZeroSize = 2
        Me.FeeExemptionInput.UseFloatInput = False
        Me.FeeExemptionInput.UseMinusInput = True
        '
        'FeeExemptLabel
        '
        Me.FeeExemptLabel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FeeExemptLabel.Location = New System.Drawing.Point(20, 252)
        Me.FeeExemptLabel.Name = "Label2"
        Me.FeeExemptLabel.Size = New System.Drawing.Size(245, 31)
        Me.FeeExemptLabel.TabIndex = 433
        Me.FeeExemptLabel.Text = "입금수수료 면제금액"
        '
        'WarningLabel
        '
        Me.WarningLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.WarningLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WarningLabel.Location = New System.Drawing.Point(17, 308)
        Me.WarningLabel.Name = "Label1"
        Me.WarningLabel.Size = New System.Drawing.Size(122, 25)
        Me.WarningLabel.TabIndex = 430
        Me.WarningLabel.Text = "은행선택"
        Me.WarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_상점_기사_가상계좌할당하기2021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 634)
        Me.Controls.Add(Me.AssignPanel)
        Me.Name = "Frm_상점_기사_가상계좌할당하기2021"
        Me.Text = "Frm_상점_기사_가상계좌할당하기2021"
        Me.AssignPanel.ResumeLayout(False)
        Me.AssignPanel.PerformLayout()
        Me.DetailsPanel.ResumeLayout(False)
        Me.ApplyPanel.ResumeLayout(False)
        Me.ApplyPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AssignPanel As System.Windows.Forms.Panel
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents FeeExemptLabel As System.Windows.Forms.Label
    Friend WithEvents FeeExemptionInput As NumberInputControl.NumberInput
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents ChargeButton As System.Windows.Forms.Button
    Friend WithEvents CancelAccountButton As System.Windows.Forms.Button
    Friend WithEvents AccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyPanel As System.Windows.Forms.Panel
    Friend WithEvents BankComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents ApplyTitleLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents IntegratedAccountLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
End Class
End Namespace
