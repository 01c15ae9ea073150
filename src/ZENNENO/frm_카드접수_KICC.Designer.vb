Namespace ZENNENO
Partial Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_카드접수_KICC))
        Me.mainTabs = New System.Windows.Forms.TabControl
        Me.firstTab = New System.Windows.Forms.TabPage
        Me.textBoxFour = New System.Windows.Forms.TextBox
        Me.labelEleven = New System.Windows.Forms.Label
        Me.checkBoxOne = New System.Windows.Forms.CheckBox
        Me.checkBoxTwo = New System.Windows.Forms.CheckBox
        Me.titleLabel = New System.Windows.Forms.Label
        Me.subtitleLabel = New System.Windows.Forms.Label
        Me.noteLabel = New System.Windows.Forms.Label
        Me.amountLabel = New System.Windows.Forms.Label
        Me.labelTen = New System.Windows.Forms.Label
        Me.statusLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.businessNumberPart3Box = New System.Windows.Forms.TextBox
        Me.businessNumberPart2Box = New System.Windows.Forms.TextBox
        Me.emergencyMobilePart3Box = New System.Windows.Forms.TextBox
        Me.mobilePart3Box = New System.Windows.Forms.TextBox
        Me.emergencyMobilePart2Box = New System.Windows.Forms.TextBox
        Me.mobilePart2Box = New System.Windows.Forms.TextBox
        Me.textBoxThree = New System.Windows.Forms.TextBox
        Me.memoBox = New System.Windows.Forms.TextBox
        Me.emergencyMobilePart1Box = New System.Windows.Forms.TextBox
        Me.mobilePart1Box = New System.Windows.Forms.TextBox
        Me.businessNumberPart1Box = New System.Windows.Forms.TextBox
        Me.agreeCheck = New System.Windows.Forms.CheckBox
        Me.infoLabel = New System.Windows.Forms.Label
        Me.buttonPanel = New System.Windows.Forms.Panel
        Me.hintLabel = New System.Windows.Forms.Label
        Me.resultLabel = New System.Windows.Forms.Label
        Me.receiptText = New System.Windows.Forms.RichTextBox
        Me.signatureText = New System.Windows.Forms.RichTextBox
        Me.errorLabel = New System.Windows.Forms.Label
        Me.submitButton = New System.Windows.Forms.Button
        Me.cancelButton = New System.Windows.Forms.Button
        Me.countLabel = New System.Windows.Forms.Label
        Me.totalLabel = New System.Windows.Forms.Label
        Me.approvalBox = New System.Windows.Forms.TextBox
        Me.textBoxOne = New System.Windows.Forms.TextBox
        Me.textBoxTwo = New System.Windows.Forms.TextBox
        Me.labelOne = New System.Windows.Forms.Label
        Me.labelTwo = New System.Windows.Forms.Label
        Me.labelThree = New System.Windows.Forms.Label
        Me.labelFour = New System.Windows.Forms.Label
        Me.labelFive = New System.Windows.Forms.Label
        Me.labelSix = New System.Windows.Forms.Label
        Me.labelSeven = New System.Windows.Forms.Label
        Me.labelEight = New System.Windows.Forms.Label
        Me.icons = New System.Windows.Forms.ImageList(Me._components)
        Me.panelOne = New System.Windows.Forms.Panel
        Me.labelNine = New System.Windows.Forms.Label
        Me.labelTwelve = New System.Windows.Forms.Label
        Me.mainTabs.SuspendLayout()
        Me.firstTab.SuspendLayout()
        Me.buttonPanel.SuspendLayout()
        Me.panelOne.SuspendLayout()
        Me.SuspendLayout()
        'mainTabs
        Me.mainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainTabs.Controls.Add(Me.firstTab)
        Me.mainTabs.ImageList = Me.icons
        Me.mainTabs.Location = New System.Drawing.Point(4, 6)
        Me.mainTabs.Name = "TabControl1"
        Me.mainTabs.SelectedIndex = 0
        Me.mainTabs.Size = New System.Drawing.Size(673, 619)
        Me.mainTabs.TabIndex = 34
        'firstTab
        Me.firstTab.BackColor = System.Drawing.Color.Ivory
        Me.firstTab.Controls.Add(Me.labelTwelve)
        Me.firstTab.Controls.Add(Me.textBoxFour)
        Me.firstTab.Controls.Add(Me.labelEleven)
        Me.firstTab.Controls.Add(Me.checkBoxOne)
        Me.firstTab.Controls.Add(Me.checkBoxTwo)
        Me.firstTab.Controls.Add(Me.titleLabel)
        Me.firstTab.Controls.Add(Me.subtitleLabel)
        Me.firstTab.Controls.Add(Me.noteLabel)
        Me.firstTab.Controls.Add(Me.amountLabel)
        Me.firstTab.Controls.Add(Me.labelTen)
        Me.firstTab.Controls.Add(Me.statusLabel)
        Me.firstTab.Controls.Add(Me.dateLabel)
        Me.firstTab.Controls.Add(Me.businessNumberPart3Box)
        Me.firstTab.Controls.Add(Me.businessNumberPart2Box)
        Me.firstTab.Controls.Add(Me.emergencyMobilePart3Box)
        Me.firstTab.Controls.Add(Me.mobilePart3Box)
        Me.firstTab.Controls.Add(Me.emergencyMobilePart2Box)
        Me.firstTab.Controls.Add(Me.mobilePart2Box)
        Me.firstTab.Controls.Add(Me.textBoxThree)
        Me.firstTab.Controls.Add(Me.memoBox)
        Me.firstTab.Controls.Add(Me.emergencyMobilePart1Box)
        Me.firstTab.Controls.Add(Me.mobilePart1Box)
        Me.firstTab.Controls.Add(Me.businessNumberPart1Box)
        Me.firstTab.Controls.Add(Me.agreeCheck)
        Me.firstTab.Controls.Add(Me.infoLabel)
        Me.firstTab.Controls.Add(Me.buttonPanel)
        Me.firstTab.Controls.Add(Me.errorLabel)
        Me.firstTab.Controls.Add(Me.submitButton)
        Me.firstTab.Controls.Add(Me.cancelButton)
        Me.firstTab.Controls.Add(Me.countLabel)
        Me.firstTab.Controls.Add(Me.totalLabel)
        Me.firstTab.Controls.Add(Me.approvalBox)
        Me.firstTab.Controls.Add(Me.textBoxOne)
        Me.firstTab.Controls.Add(Me.textBoxTwo)
        Me.firstTab.Controls.Add(Me.labelOne)
        Me.firstTab.Controls.Add(Me.labelTwo)
        Me.firstTab.Controls.Add(Me.labelThree)
        Me.firstTab.Controls.Add(Me.labelFour)
        Me.firstTab.Controls.Add(Me.labelFive)
        Me.firstTab.Controls.Add(Me.labelSix)
        Me.firstTab.Controls.Add(Me.labelSeven)
        Me.firstTab.Controls.Add(Me.labelEight)
        Me.firstTab.Location = New System.Drawing.Point(4, 39)
        Me.firstTab.Name = "TabPage3"
        Me.firstTab.Size = New System.Drawing.Size(665, 576)
        Me.firstTab.TabIndex = 2
        Me.firstTab.Text = "카드결제"
        Me.firstTab.UseVisualStyleBackColor = True
        'textBoxFour
        Me.textBoxFour.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.textBoxFour.Location = New System.Drawing.Point(463, 56)
        Me.textBoxFour.Name = "TextBox17"
        Me.textBoxFour.Size = New System.Drawing.Size(196, 21)
        Me.textBoxFour.TabIndex = 74
        'labelEleven
        Me.labelEleven.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelEleven.Location = New System.Drawing.Point(396, 55)
        Me.labelEleven.Name = "Label44"
        Me.labelEleven.Size = New System.Drawing.Size(63, 23)
        Me.labelEleven.TabIndex = 73
        Me.labelEleven.Text = "주문번호"
        Me.labelEleven.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'checkBoxOne
        Me.checkBoxOne.AutoSize = True
        Me.checkBoxOne.Location = New System.Drawing.Point(283, 546)
        Me.checkBoxOne.Name = "CheckBox6"
        Me.checkBoxOne.Size = New System.Drawing.Size(72, 16)
        Me.checkBoxOne.TabIndex = 72
        Me.checkBoxOne.Text = "현금영수"
        Me.checkBoxOne.UseVisualStyleBackColor = True
        Me.checkBoxOne.Visible = False
        'checkBoxTwo
        Me.checkBoxTwo.AutoSize = True
        Me.checkBoxTwo.Checked = True
        Me.checkBoxTwo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxTwo.Location = New System.Drawing.Point(247, 538)
        Me.checkBoxTwo.Name = "CheckBox8"
        Me.checkBoxTwo.Size = New System.Drawing.Size(72, 16)
        Me.checkBoxTwo.TabIndex = 71
        Me.checkBoxTwo.Text = "현금영수"
        Me.checkBoxTwo.UseVisualStyleBackColor = True
        Me.checkBoxTwo.Visible = False
        'titleLabel
        Me.titleLabel.AutoSize = True
        Me.titleLabel.Location = New System.Drawing.Point(242, 125)
        Me.titleLabel.Name = "Label33"
        Me.titleLabel.Size = New System.Drawing.Size(11, 12)
        Me.titleLabel.TabIndex = 64
        Me.titleLabel.Text = ":"
        'subtitleLabel
        Me.subtitleLabel.AutoSize = True
        Me.subtitleLabel.Location = New System.Drawing.Point(281, 190)
        Me.subtitleLabel.Name = "Label34"
        Me.subtitleLabel.Size = New System.Drawing.Size(11, 12)
        Me.subtitleLabel.TabIndex = 68
        Me.subtitleLabel.Text = "/"
        'noteLabel
        Me.noteLabel.AutoSize = True
        Me.noteLabel.Location = New System.Drawing.Point(282, 223)
        Me.noteLabel.Name = "Label35"
        Me.noteLabel.Size = New System.Drawing.Size(11, 12)
        Me.noteLabel.TabIndex = 69
        Me.noteLabel.Text = "-"
        'amountLabel
        Me.amountLabel.AutoSize = True
        Me.amountLabel.Location = New System.Drawing.Point(191, 223)
        Me.amountLabel.Name = "Label36"
        Me.amountLabel.Size = New System.Drawing.Size(11, 12)
        Me.amountLabel.TabIndex = 70
        Me.amountLabel.Text = "-"
        'labelTen
        Me.labelTen.AutoSize = True
        Me.labelTen.Location = New System.Drawing.Point(361, 555)
        Me.labelTen.Name = "Label37"
        Me.labelTen.Size = New System.Drawing.Size(11, 12)
        Me.labelTen.TabIndex = 65
        Me.labelTen.Text = ":"
        Me.labelTen.Visible = False
        'statusLabel
        Me.statusLabel.AutoSize = True
        Me.statusLabel.Location = New System.Drawing.Point(190, 190)
        Me.statusLabel.Name = "Label38"
        Me.statusLabel.Size = New System.Drawing.Size(11, 12)
        Me.statusLabel.TabIndex = 65
        Me.statusLabel.Text = "/"
        'dateLabel
        Me.dateLabel.AutoSize = True
        Me.dateLabel.Location = New System.Drawing.Point(179, 125)
        Me.dateLabel.Name = "Label39"
        Me.dateLabel.Size = New System.Drawing.Size(11, 12)
        Me.dateLabel.TabIndex = 66
        Me.dateLabel.Text = ":"
        'businessNumberPart3Box
        Me.businessNumberPart3Box.Location = New System.Drawing.Point(261, 121)
        Me.businessNumberPart3Box.Name = "TB_R_ID_BUY_NO"
        Me.businessNumberPart3Box.Size = New System.Drawing.Size(129, 21)
        Me.businessNumberPart3Box.TabIndex = 37
        Me.businessNumberPart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'businessNumberPart2Box
        Me.businessNumberPart2Box.Location = New System.Drawing.Point(195, 120)
        Me.businessNumberPart2Box.Name = "TB_R_ID_PANNO"
        Me.businessNumberPart2Box.Size = New System.Drawing.Size(42, 21)
        Me.businessNumberPart2Box.TabIndex = 36
        Me.businessNumberPart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'emergencyMobilePart3Box
        Me.emergencyMobilePart3Box.Location = New System.Drawing.Point(296, 217)
        Me.emergencyMobilePart3Box.Name = "TB_R_ID_MAXLTIME"
        Me.emergencyMobilePart3Box.Size = New System.Drawing.Size(94, 21)
        Me.emergencyMobilePart3Box.TabIndex = 44
        Me.emergencyMobilePart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'mobilePart3Box
        Me.mobilePart3Box.Location = New System.Drawing.Point(296, 185)
        Me.mobilePart3Box.Name = "TB_R_ID_SOLD"
        Me.mobilePart3Box.Size = New System.Drawing.Size(94, 21)
        Me.mobilePart3Box.TabIndex = 41
        Me.mobilePart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'emergencyMobilePart2Box
        Me.emergencyMobilePart2Box.Location = New System.Drawing.Point(203, 217)
        Me.emergencyMobilePart2Box.Name = "TB_R_ID_Bill"
        Me.emergencyMobilePart2Box.Size = New System.Drawing.Size(76, 21)
        Me.emergencyMobilePart2Box.TabIndex = 43
        Me.emergencyMobilePart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'mobilePart2Box
        Me.mobilePart2Box.Location = New System.Drawing.Point(203, 185)
        Me.mobilePart2Box.Name = "TB_R_ID_CUSTMAME"
        Me.mobilePart2Box.Size = New System.Drawing.Size(75, 21)
        Me.mobilePart2Box.TabIndex = 40
        Me.mobilePart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'textBoxThree
        Me.textBoxThree.Location = New System.Drawing.Point(261, 552)
        Me.textBoxThree.MaxLength = 7
        Me.textBoxThree.Name = "TB_R_ID_Issuer"
        Me.textBoxThree.Size = New System.Drawing.Size(71, 21)
        Me.textBoxThree.TabIndex = 47
        Me.textBoxThree.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textBoxThree.Visible = False
        'memoBox
        Me.memoBox.Location = New System.Drawing.Point(132, 280)
        Me.memoBox.MaxLength = 15
        Me.memoBox.Name = "TB_R_ID_BUY_DATE"
        Me.memoBox.Size = New System.Drawing.Size(147, 21)
        Me.memoBox.TabIndex = 46
        Me.memoBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'emergencyMobilePart1Box
        Me.emergencyMobilePart1Box.Location = New System.Drawing.Point(132, 217)
        Me.emergencyMobilePart1Box.Name = "TB_R_ID_Delv_dATE"
        Me.emergencyMobilePart1Box.Size = New System.Drawing.Size(57, 21)
        Me.emergencyMobilePart1Box.TabIndex = 42
        Me.emergencyMobilePart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'mobilePart1Box
        Me.mobilePart1Box.Location = New System.Drawing.Point(132, 185)
        Me.mobilePart1Box.Name = "TB_R_ID_CUST_NAME"
        Me.mobilePart1Box.Size = New System.Drawing.Size(57, 21)
        Me.mobilePart1Box.TabIndex = 39
        Me.mobilePart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'businessNumberPart1Box
        Me.businessNumberPart1Box.Location = New System.Drawing.Point(132, 120)
        Me.businessNumberPart1Box.Name = "TB_R_ID_CUST_PHONE"
        Me.businessNumberPart1Box.Size = New System.Drawing.Size(46, 21)
        Me.businessNumberPart1Box.TabIndex = 35
        Me.businessNumberPart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'agreeCheck
        Me.agreeCheck.AutoSize = True
        Me.agreeCheck.Font = New System.Drawing.Font("Malgun Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.agreeCheck.ForeColor = System.Drawing.Color.Red
        Me.agreeCheck.Location = New System.Drawing.Point(9, 543)
        Me.agreeCheck.Name = "chk_isQTY"
        Me.agreeCheck.Size = New System.Drawing.Size(232, 19)
        Me.agreeCheck.TabIndex = 63
        Me.agreeCheck.Text = "할부 체크 시  카드사와 문의하세요."
        Me.agreeCheck.UseVisualStyleBackColor = True
        'infoLabel
        Me.infoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.infoLabel.Location = New System.Drawing.Point(9, 55)
        Me.infoLabel.Name = "Label13"
        Me.infoLabel.Size = New System.Drawing.Size(117, 23)
        Me.infoLabel.TabIndex = 53
        Me.infoLabel.Text = "거래일자"
        Me.infoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'buttonPanel
        Me.buttonPanel.BackColor = System.Drawing.Color.White
        Me.buttonPanel.Controls.Add(Me.hintLabel)
        Me.buttonPanel.Controls.Add(Me.resultLabel)
        Me.buttonPanel.Controls.Add(Me.receiptText)
        Me.buttonPanel.Controls.Add(Me.signatureText)
        Me.buttonPanel.Location = New System.Drawing.Point(-1, 318)
        Me.buttonPanel.Name = "Panel6"
        Me.buttonPanel.Size = New System.Drawing.Size(658, 214)
        Me.buttonPanel.TabIndex = 62
        'hintLabel
        Me.hintLabel.AutoSize = True
        Me.hintLabel.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.hintLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hintLabel.Location = New System.Drawing.Point(227, 109)
        Me.hintLabel.Name = "Label76"
        Me.hintLabel.Size = New System.Drawing.Size(188, 13)
        Me.hintLabel.TabIndex = 1
        Me.hintLabel.Text = "응답내역/응답메시지 (카드계약문의)"
        Me.hintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'resultLabel
        Me.resultLabel.AutoSize = True
        Me.resultLabel.Font = New System.Drawing.Font("Malgun Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.resultLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.resultLabel.Location = New System.Drawing.Point(259, 5)
        Me.resultLabel.Name = "Label75"
        Me.resultLabel.Size = New System.Drawing.Size(132, 13)
        Me.resultLabel.TabIndex = 1
        Me.resultLabel.Text = "거래정보/요청메시지"
        Me.resultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'receiptText
        Me.receiptText.BackColor = System.Drawing.Color.White
        Me.receiptText.Font = New System.Drawing.Font("Malgun Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.receiptText.Location = New System.Drawing.Point(3, 125)
        Me.receiptText.Name = "TB_INFO_HIS"
        Me.receiptText.ReadOnly = True
        Me.receiptText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.receiptText.Size = New System.Drawing.Size(650, 85)
        Me.receiptText.TabIndex = 0
        Me.receiptText.Text = ""
        'signatureText
        Me.signatureText.BackColor = System.Drawing.Color.White
        Me.signatureText.Font = New System.Drawing.Font("Malgun Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.signatureText.Location = New System.Drawing.Point(3, 21)
        Me.signatureText.Name = "richTextBox1"
        Me.signatureText.ReadOnly = True
        Me.signatureText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.signatureText.Size = New System.Drawing.Size(650, 85)
        Me.signatureText.TabIndex = 0
        Me.signatureText.Text = ""
        'errorLabel
        Me.errorLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.errorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.errorLabel.Font = New System.Drawing.Font("Malgun Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.errorLabel.Location = New System.Drawing.Point(2, 3)
        Me.errorLabel.Name = "Label74"
        Me.errorLabel.Size = New System.Drawing.Size(661, 46)
        Me.errorLabel.TabIndex = 61
        Me.errorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'submitButton
        Me.submitButton.Location = New System.Drawing.Point(534, 538)
        Me.submitButton.Name = "Button9"
        Me.submitButton.Size = New System.Drawing.Size(124, 31)
        Me.submitButton.TabIndex = 49
        Me.submitButton.Text = "승인요청(&A)"
        Me.submitButton.UseVisualStyleBackColor = True
        'cancelButton
        Me.cancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cancelButton.Location = New System.Drawing.Point(398, 538)
        Me.cancelButton.Name = "Button4"
        Me.cancelButton.Size = New System.Drawing.Size(127, 31)
        Me.cancelButton.TabIndex = 48
        Me.cancelButton.Text = "재전송(&F)"
        Me.cancelButton.UseVisualStyleBackColor = False
        'countLabel
        Me.countLabel.AutoSize = True
        Me.countLabel.ForeColor = System.Drawing.Color.Red
        Me.countLabel.Location = New System.Drawing.Point(396, 254)
        Me.countLabel.Name = "Label40"
        Me.countLabel.Size = New System.Drawing.Size(217, 12)
        Me.countLabel.TabIndex = 51
        Me.countLabel.Text = "상품 가격(신세계 상품가 : 기준가격 * 1.5)"
        'totalLabel
        Me.totalLabel.AutoSize = True
        Me.totalLabel.ForeColor = System.Drawing.Color.Red
        Me.totalLabel.Location = New System.Drawing.Point(396, 94)
        Me.totalLabel.Name = "Label41"
        Me.totalLabel.Size = New System.Drawing.Size(173, 12)
        Me.totalLabel.TabIndex = 50
        Me.totalLabel.Text = "구매자 상품금액-구매자주민번호"
        'approvalBox
        Me.approvalBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.approvalBox.Location = New System.Drawing.Point(132, 248)
        Me.approvalBox.Name = "TB_RESALE"
        Me.approvalBox.Size = New System.Drawing.Size(258, 21)
        Me.approvalBox.TabIndex = 45
        'textBoxOne
        Me.textBoxOne.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.textBoxOne.Location = New System.Drawing.Point(132, 152)
        Me.textBoxOne.Name = "TB_R_ID_DesignNo"
        Me.textBoxOne.Size = New System.Drawing.Size(258, 21)
        Me.textBoxOne.TabIndex = 38
        'textBoxTwo
        Me.textBoxTwo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.textBoxTwo.Location = New System.Drawing.Point(132, 89)
        Me.textBoxTwo.Name = "TB_PUR_AMT"
        Me.textBoxTwo.Size = New System.Drawing.Size(258, 21)
        Me.textBoxTwo.TabIndex = 34
        'labelOne
        Me.labelOne.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.labelOne.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelOne.Location = New System.Drawing.Point(132, 55)
        Me.labelOne.Name = "Label32"
        Me.labelOne.Size = New System.Drawing.Size(258, 23)
        Me.labelOne.TabIndex = 33
        Me.labelOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelTwo
        Me.labelTwo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelTwo.Location = New System.Drawing.Point(9, 279)
        Me.labelTwo.Name = "Label3"
        Me.labelTwo.Size = New System.Drawing.Size(117, 23)
        Me.labelTwo.TabIndex = 60
        Me.labelTwo.Text = "재사처유무(필수)"
        Me.labelTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelThree
        Me.labelThree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelThree.Location = New System.Drawing.Point(9, 247)
        Me.labelThree.Name = "Label15"
        Me.labelThree.Size = New System.Drawing.Size(117, 23)
        Me.labelThree.TabIndex = 59
        Me.labelThree.Text = "압류여부(필수)"
        Me.labelThree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelFour
        Me.labelFour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelFour.Location = New System.Drawing.Point(9, 151)
        Me.labelFour.Name = "Label16"
        Me.labelFour.Size = New System.Drawing.Size(117, 23)
        Me.labelFour.TabIndex = 56
        Me.labelFour.Text = "디자인번호(필수)"
        Me.labelFour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelFive
        Me.labelFive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelFive.Location = New System.Drawing.Point(9, 215)
        Me.labelFive.Name = "Label17"
        Me.labelFive.Size = New System.Drawing.Size(117, 23)
        Me.labelFive.TabIndex = 58
        Me.labelFive.Text = "보증서발행일자"
        Me.labelFive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelSix
        Me.labelSix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelSix.Location = New System.Drawing.Point(9, 183)
        Me.labelSix.Name = "Label5"
        Me.labelSix.Size = New System.Drawing.Size(117, 23)
        Me.labelSix.TabIndex = 57
        Me.labelSix.Text = "제품 출시년월"
        Me.labelSix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelSeven
        Me.labelSeven.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelSeven.Location = New System.Drawing.Point(9, 119)
        Me.labelSeven.Name = "Label12"
        Me.labelSeven.Size = New System.Drawing.Size(117, 23)
        Me.labelSeven.TabIndex = 55
        Me.labelSeven.Text = "실계산서발행일자"
        Me.labelSeven.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'labelEight
        Me.labelEight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelEight.Location = New System.Drawing.Point(9, 87)
        Me.labelEight.Name = ""
        Me.labelEight.Size = New System.Drawing.Size(117, 23)
        Me.labelEight.TabIndex = 54
        Me.labelEight.Text = ""
        Me.labelEight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'icons
        Me.icons.ImageStream = CType(resources.GetObject("il_pay.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.icons.TransparentColor = System.Drawing.Color.Transparent
        Me.icons.Images.SetKeyName(0, "201201111407413420.gif")
        Me.icons.Images.SetKeyName(1, "201201111909537869.gif")
        Me.icons.Images.SetKeyName(2, "201201111912162115.gif")
        Me.icons.Images.SetKeyName(3, "201201111912303371.gif")
        'panelOne
        Me.panelOne.Controls.Add(Me.labelNine)
        Me.panelOne.Location = New System.Drawing.Point(315, 8)
        Me.panelOne.Name = "Panel_MSG"
        Me.panelOne.Size = New System.Drawing.Size(350, 34)
        Me.panelOne.TabIndex = 71
        'labelNine
        Me.labelNine.Font = New System.Drawing.Font("Malgun Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.labelNine.ForeColor = System.Drawing.Color.Red
        Me.labelNine.Location = New System.Drawing.Point(8, 6)
        Me.labelNine.Name = "Label14"
        Me.labelNine.Size = New System.Drawing.Size(337, 24)
        Me.labelNine.TabIndex = 0
        Me.labelNine.Text = "결제 승인중입니다."
        Me.labelNine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'labelTwelve
        Me.labelTwelve.AutoSize = True
        Me.labelTwelve.ForeColor = System.Drawing.Color.Red
        Me.labelTwelve.Location = New System.Drawing.Point(396, 290)
        Me.labelTwelve.Name = "Label45"
        Me.labelTwelve.Size = New System.Drawing.Size(213, 12)
        Me.labelTwelve.TabIndex = 75
        Me.labelTwelve.Text = "년/월/일(YYYYMMDD)입력 / TEST:20061130"
        'frm_카드접수_KICC
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 626)
        Me.Controls.Add(Me.panelOne)
        Me.Controls.Add(Me.mainTabs)
        Me.KeyPreview = True
        Me.Name = "frm_카드접수_KICC"
        Me.Text = "접수_카드_KICC"
        Me.mainTabs.ResumeLayout(False)
        Me.firstTab.ResumeLayout(False)
        Me.firstTab.PerformLayout()
        Me.buttonPanel.ResumeLayout(False)
        Me.buttonPanel.PerformLayout()
        Me.panelOne.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
