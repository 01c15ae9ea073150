Namespace ZENNENO
Partial Class frm_카드접수_KS_NET_CALL25
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_카드접수_KS_NET_CALL25))
        Me.SetMainTabControl(New System.Windows.Forms.TabControl())
        Me.SetCardTabPage(New System.Windows.Forms.TabPage())
        Me.SetFullResidentNumberCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetBirthDateCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetTitleLabel(New System.Windows.Forms.Label())
        Me.SetHeaderLabel(New System.Windows.Forms.Label())
        Me.SetFooterLabel(New System.Windows.Forms.Label())
        Me.SetNoticeLabel(New System.Windows.Forms.Label())
        Me.SetResidentNumberSeparatorLabel(New System.Windows.Forms.Label())
        Me.SetStatusLabel2(New System.Windows.Forms.Label())
        Me.SetAmountLabel(New System.Windows.Forms.Label())
        Me.SetBusinessNumberPart3TextBox(New System.Windows.Forms.TextBox())
        Me.SetBusinessNumberPart2TextBox(New System.Windows.Forms.TextBox())
        Me.SetMobilePart3TextBox(New System.Windows.Forms.TextBox())
        Me.SetPhonePart3TextBox(New System.Windows.Forms.TextBox())
        Me.SetMobilePart2TextBox(New System.Windows.Forms.TextBox())
        Me.SetPhonePart2TextBox(New System.Windows.Forms.TextBox())
        Me.SetResidentNumberPart2TextBox(New System.Windows.Forms.TextBox())
        Me.SetResidentNumberPart1TextBox(New System.Windows.Forms.TextBox())
        Me.SetMobilePart1TextBox(New System.Windows.Forms.TextBox())
        Me.SetPhonePart1TextBox(New System.Windows.Forms.TextBox())
        Me.SetBusinessNumberPart1TextBox(New System.Windows.Forms.TextBox())
        Me.SetAgreeCheckBox2(New System.Windows.Forms.CheckBox())
        Me.SetMessageLabel(New System.Windows.Forms.Label())
        Me.SetDetailPanel(New System.Windows.Forms.Panel())
        Me.SetHintLabel(New System.Windows.Forms.Label())
        Me.SetResultLabel(New System.Windows.Forms.Label())
        Me.SetLogRichTextBox(New System.Windows.Forms.RichTextBox())
        Me.SetNoteRichTextBox(New System.Windows.Forms.RichTextBox())
        Me.SetTotalLabel(New System.Windows.Forms.Label())
        Me.SetSaveButton(New System.Windows.Forms.Button())
        Me.SetCancelButton(New System.Windows.Forms.Button())
        Me.SetBalanceLabel(New System.Windows.Forms.Label())
        Me.SetFeeLabel(New System.Windows.Forms.Label())
        Me.SetReceiptDateLabel(New System.Windows.Forms.Label())
        Me.SetBankTextBox(New System.Windows.Forms.TextBox())
        Me.SetBusinessAddressBox(New System.Windows.Forms.TextBox())
        Me.SetBusinessNameBox(New System.Windows.Forms.TextBox())
        Me.SetCardFieldLabel2(New System.Windows.Forms.Label())
        Me.SetFieldLabel3(New System.Windows.Forms.Label())
        Me.SetFieldLabel4(New System.Windows.Forms.Label())
        Me.SetFieldLabel5(New System.Windows.Forms.Label())
        Me.SetFieldLabel6(New System.Windows.Forms.Label())
        Me.SetFieldLabel7(New System.Windows.Forms.Label())
        Me.SetFieldLabel8(New System.Windows.Forms.Label())
        Me.SetFieldLabel9(New System.Windows.Forms.Label())
        Me.SetTabImageList(New System.Windows.Forms.ImageList(Me._components))
        Me.SetCardRegistrationPanel(New System.Windows.Forms.Panel())
        Me.SetCardRegistrationCountLabel(New System.Windows.Forms.Label())
        Me.SetNotesBox(New System.Windows.Forms.RichTextBox())
        Me.SetNotesLabel(New System.Windows.Forms.Label())
        Me.SetSummaryBox(New System.Windows.Forms.RichTextBox())
        Me.SetSummaryLabel(New System.Windows.Forms.Label())
        Me.SetClickLabel(New System.Windows.Forms.Label())
        Me.SetClickLabel2(New System.Windows.Forms.Label())
        Me.SetClickLabel3(New System.Windows.Forms.Label())
        Me.SetRefreshButton(New System.Windows.Forms.Button())
        Me.SetKeyInputBox(New System.Windows.Forms.TextBox())
        Me.SetCustomerMapBrowser(New System.Windows.Forms.WebBrowser())
        Me.GetMainTabControl().SuspendLayout()
        Me.GetCardTabPage().SuspendLayout()
        Me.GetDetailPanel().SuspendLayout()
        Me.GetCardRegistrationPanel().SuspendLayout()
        Me.SuspendLayout()
        '
        'sbTab
        '
        Me.GetMainTabControl().Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GetMainTabControl().Controls.Add(Me.GetCardTabPage())
        Me.GetMainTabControl().ImageList = Me.GetTabImageList()
        Me.GetMainTabControl().Location = New System.Drawing.Point(4, 6)
        Me.GetMainTabControl().Name = "sbTab"
        Me.GetMainTabControl().SelectedIndex = 0
        Me.GetMainTabControl().Size = New System.Drawing.Size(673, 619)
        Me.GetMainTabControl().TabIndex = 34
        '
        'sbTab1
        '
        Me.GetCardTabPage().BackColor = System.Drawing.Color.Ivory
        Me.GetCardTabPage().Controls.Add(Me.GetFullResidentNumberCheckBox())
        Me.GetCardTabPage().Controls.Add(Me.GetBirthDateCheckBox())
        Me.GetCardTabPage().Controls.Add(Me.GetTitleLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetHeaderLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetFooterLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetNoticeLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetResidentNumberSeparatorLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetStatusLabel2())
        Me.GetCardTabPage().Controls.Add(Me.GetAmountLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetBusinessNumberPart3TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetBusinessNumberPart2TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetMobilePart3TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetPhonePart3TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetMobilePart2TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetPhonePart2TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetResidentNumberPart2TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetResidentNumberPart1TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetMobilePart1TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetPhonePart1TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetBusinessNumberPart1TextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetAgreeCheckBox2())
        Me.GetCardTabPage().Controls.Add(Me.GetMessageLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetDetailPanel())
        Me.GetCardTabPage().Controls.Add(Me.GetTotalLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetSaveButton())
        Me.GetCardTabPage().Controls.Add(Me.GetCancelButton())
        Me.GetCardTabPage().Controls.Add(Me.GetBalanceLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetFeeLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetReceiptDateLabel())
        Me.GetCardTabPage().Controls.Add(Me.GetBankTextBox())
        Me.GetCardTabPage().Controls.Add(Me.GetBusinessAddressBox())
        Me.GetCardTabPage().Controls.Add(Me.GetBusinessNameBox())
        Me.GetCardTabPage().Controls.Add(Me.GetCardFieldLabel2())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel3())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel4())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel5())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel6())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel7())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel8())
        Me.GetCardTabPage().Controls.Add(Me.GetFieldLabel9())
        Me.GetCardTabPage().Location = New System.Drawing.Point(4, 39)
        Me.GetCardTabPage().Name = "sbTab1"
        Me.GetCardTabPage().Size = New System.Drawing.Size(665, 576)
        Me.GetCardTabPage().TabIndex = 2
        Me.GetCardTabPage().Text = ""
        Me.GetCardTabPage().UseVisualStyleBackColor = True
        '
        'CHK_미결제
        '
        Me.GetFullResidentNumberCheckBox().AutoSize = True
        Me.GetFullResidentNumberCheckBox().Location = New System.Drawing.Point(394, 283)
        Me.GetFullResidentNumberCheckBox().Name = "CHK_미결제"
        Me.GetFullResidentNumberCheckBox().Size = New System.Drawing.Size(72, 16)
        Me.GetFullResidentNumberCheckBox().TabIndex = 72
        Me.GetFullResidentNumberCheckBox().Text = "미수금 OFF"
        Me.GetFullResidentNumberCheckBox().UseVisualStyleBackColor = True
        '
        'CHK_잔회
        '
        Me.GetBirthDateCheckBox().AutoSize = True
        Me.GetBirthDateCheckBox().Checked = True
        Me.GetBirthDateCheckBox().CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetBirthDateCheckBox().Location = New System.Drawing.Point(316, 283)
        Me.GetBirthDateCheckBox().Name = "CHK_잔회"
        Me.GetBirthDateCheckBox().Size = New System.Drawing.Size(72, 16)
        Me.GetBirthDateCheckBox().TabIndex = 71
        Me.GetBirthDateCheckBox().Text = "잔회 ON"
        Me.GetBirthDateCheckBox().UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.GetTitleLabel().AutoSize = True
        Me.GetTitleLabel().Location = New System.Drawing.Point(242, 125)
        Me.GetTitleLabel().Name = "Label102"
        Me.GetTitleLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetTitleLabel().TabIndex = 64
        Me.GetTitleLabel().Text = "㎡"
        '
        'Label122
        '
        Me.GetHeaderLabel().AutoSize = True
        Me.GetHeaderLabel().Location = New System.Drawing.Point(281, 190)
        Me.GetHeaderLabel().Name = "Label122"
        Me.GetHeaderLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetHeaderLabel().TabIndex = 68
        Me.GetHeaderLabel().Text = "건"
        '
        'Label21
        '
        Me.GetFooterLabel().AutoSize = True
        Me.GetFooterLabel().Location = New System.Drawing.Point(282, 223)
        Me.GetFooterLabel().Name = "Label21"
        Me.GetFooterLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetFooterLabel().TabIndex = 69
        Me.GetFooterLabel().Text = "년"
        '
        'Label117
        '
        Me.GetNoticeLabel().AutoSize = True
        Me.GetNoticeLabel().Location = New System.Drawing.Point(191, 223)
        Me.GetNoticeLabel().Name = "Label117"
        Me.GetNoticeLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetNoticeLabel().TabIndex = 70
        Me.GetNoticeLabel().Text = "㎾"
        '
        'Label2
        '
        Me.GetResidentNumberSeparatorLabel().AutoSize = True
        Me.GetResidentNumberSeparatorLabel().Location = New System.Drawing.Point(201, 284)
        Me.GetResidentNumberSeparatorLabel().Name = "Label2"
        Me.GetResidentNumberSeparatorLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetResidentNumberSeparatorLabel().TabIndex = 65
        Me.GetResidentNumberSeparatorLabel().Text = ""
        Me.GetResidentNumberSeparatorLabel().Visible = False
        '
        'Label4
        '
        Me.GetStatusLabel2().AutoSize = True
        Me.GetStatusLabel2().Location = New System.Drawing.Point(190, 190)
        Me.GetStatusLabel2().Name = "Label4"
        Me.GetStatusLabel2().Size = New System.Drawing.Size(11, 12)
        Me.GetStatusLabel2().TabIndex = 65
        Me.GetStatusLabel2().Text = "개"
        '
        'Label56
        '
        Me.GetAmountLabel().AutoSize = True
        Me.GetAmountLabel().Location = New System.Drawing.Point(179, 125)
        Me.GetAmountLabel().Name = "Label56"
        Me.GetAmountLabel().Size = New System.Drawing.Size(11, 12)
        Me.GetAmountLabel().TabIndex = 66
        Me.GetAmountLabel().Text = "※"
        '
        'txt_ipaddr
        '
        Me.GetBusinessNumberPart3TextBox().Location = New System.Drawing.Point(261, 121)
        Me.GetBusinessNumberPart3TextBox().Name = "txt_ipaddr"
        Me.GetBusinessNumberPart3TextBox().Size = New System.Drawing.Size(129, 21)
        Me.GetBusinessNumberPart3TextBox().TabIndex = 37
        Me.GetBusinessNumberPart3TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_조회수
        '
        Me.GetBusinessNumberPart2TextBox().Location = New System.Drawing.Point(195, 120)
        Me.GetBusinessNumberPart2TextBox().Name = "txt_조회수"
        Me.GetBusinessNumberPart2TextBox().Size = New System.Drawing.Size(42, 21)
        Me.GetBusinessNumberPart2TextBox().TabIndex = 36
        Me.GetBusinessNumberPart2TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_물품사용자
        '
        Me.GetMobilePart3TextBox().Location = New System.Drawing.Point(296, 217)
        Me.GetMobilePart3TextBox().Name = "txt_물품사용자"
        Me.GetMobilePart3TextBox().Size = New System.Drawing.Size(94, 21)
        Me.GetMobilePart3TextBox().TabIndex = 44
        Me.GetMobilePart3TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_출고일
        '
        Me.GetPhonePart3TextBox().Location = New System.Drawing.Point(296, 185)
        Me.GetPhonePart3TextBox().Name = "txt_출고일"
        Me.GetPhonePart3TextBox().Size = New System.Drawing.Size(94, 21)
        Me.GetPhonePart3TextBox().TabIndex = 41
        Me.GetPhonePart3TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_물품주소
        '
        Me.GetMobilePart2TextBox().Location = New System.Drawing.Point(203, 217)
        Me.GetMobilePart2TextBox().Name = "txt_물품주소"
        Me.GetMobilePart2TextBox().Size = New System.Drawing.Size(76, 21)
        Me.GetMobilePart2TextBox().TabIndex = 43
        Me.GetMobilePart2TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_건물
        '
        Me.GetPhonePart2TextBox().Location = New System.Drawing.Point(203, 185)
        Me.GetPhonePart2TextBox().Name = "txt_건물"
        Me.GetPhonePart2TextBox().Size = New System.Drawing.Size(75, 21)
        Me.GetPhonePart2TextBox().TabIndex = 40
        Me.GetPhonePart2TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_설치일
        '
        Me.GetResidentNumberPart2TextBox().Location = New System.Drawing.Point(213, 280)
        Me.GetResidentNumberPart2TextBox().MaxLength = 7
        Me.GetResidentNumberPart2TextBox().Name = "txt_설치일"
        Me.GetResidentNumberPart2TextBox().Size = New System.Drawing.Size(71, 21)
        Me.GetResidentNumberPart2TextBox().TabIndex = 47
        Me.GetResidentNumberPart2TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GetResidentNumberPart2TextBox().Visible = False
        '
        'txt_사용자
        '
        Me.GetResidentNumberPart1TextBox().Location = New System.Drawing.Point(132, 280)
        Me.GetResidentNumberPart1TextBox().MaxLength = 6
        Me.GetResidentNumberPart1TextBox().Name = "txt_사용자"
        Me.GetResidentNumberPart1TextBox().Size = New System.Drawing.Size(68, 21)
        Me.GetResidentNumberPart1TextBox().TabIndex = 46
        Me.GetResidentNumberPart1TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_설치확인
        '
        Me.GetMobilePart1TextBox().Location = New System.Drawing.Point(132, 217)
        Me.GetMobilePart1TextBox().Name = "txt_설치확인"
        Me.GetMobilePart1TextBox().Size = New System.Drawing.Size(57, 21)
        Me.GetMobilePart1TextBox().TabIndex = 42
        Me.GetMobilePart1TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_대표자
        '
        Me.GetPhonePart1TextBox().Location = New System.Drawing.Point(132, 185)
        Me.GetPhonePart1TextBox().Name = "txt_대표자"
        Me.GetPhonePart1TextBox().Size = New System.Drawing.Size(57, 21)
        Me.GetPhonePart1TextBox().TabIndex = 39
        Me.GetPhonePart1TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_대표번호
        '
        Me.GetBusinessNumberPart1TextBox().Location = New System.Drawing.Point(132, 120)
        Me.GetBusinessNumberPart1TextBox().Name = "txt_대표번호"
        Me.GetBusinessNumberPart1TextBox().Size = New System.Drawing.Size(46, 21)
        Me.GetBusinessNumberPart1TextBox().TabIndex = 35
        Me.GetBusinessNumberPart1TextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_설치금액
        '
        Me.GetAgreeCheckBox2().AutoSize = True
        Me.GetAgreeCheckBox2().Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetAgreeCheckBox2().ForeColor = System.Drawing.Color.Red
        Me.GetAgreeCheckBox2().Location = New System.Drawing.Point(9, 543)
        Me.GetAgreeCheckBox2().Name = "txt_설치금액"
        Me.GetAgreeCheckBox2().Size = New System.Drawing.Size(232, 19)
        Me.GetAgreeCheckBox2().TabIndex = 63
        Me.GetAgreeCheckBox2().Text = " 합계금액 :         "
        Me.GetAgreeCheckBox2().UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.GetMessageLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetMessageLabel().Location = New System.Drawing.Point(9, 55)
        Me.GetMessageLabel().Name = "Panel5"
        Me.GetMessageLabel().Size = New System.Drawing.Size(117, 23)
        Me.GetMessageLabel().TabIndex = 53
        Me.GetMessageLabel().Text = "매장정보"
        Me.GetMessageLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.GetDetailPanel().BackColor = System.Drawing.Color.White
        Me.GetDetailPanel().Controls.Add(Me.GetHintLabel())
        Me.GetDetailPanel().Controls.Add(Me.GetResultLabel())
        Me.GetDetailPanel().Controls.Add(Me.GetLogRichTextBox())
        Me.GetDetailPanel().Controls.Add(Me.GetNoteRichTextBox())
        Me.GetDetailPanel().Location = New System.Drawing.Point(-1, 318)
        Me.GetDetailPanel().Name = "Label3"
        Me.GetDetailPanel().Size = New System.Drawing.Size(658, 214)
        Me.GetDetailPanel().TabIndex = 62
        '
        'Label1
        '
        Me.GetHintLabel().AutoSize = True
        Me.GetHintLabel().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetHintLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetHintLabel().Location = New System.Drawing.Point(227, 109)
        Me.GetHintLabel().Name = "Label1"
        Me.GetHintLabel().Size = New System.Drawing.Size(188, 13)
        Me.GetHintLabel().TabIndex = 1
        Me.GetHintLabel().Text = "※무료 지원제품 출고현황※"
        Me.GetHintLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox2
        '
        Me.GetResultLabel().AutoSize = True
        Me.GetResultLabel().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetResultLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetResultLabel().Location = New System.Drawing.Point(259, 5)
        Me.GetResultLabel().Name = "RichTextBox2"
        Me.GetResultLabel().Size = New System.Drawing.Size(132, 13)
        Me.GetResultLabel().TabIndex = 1
        Me.GetResultLabel().Text = "※ASK 출고현황※"
        Me.GetResultLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox3
        '
        Me.GetLogRichTextBox().BackColor = System.Drawing.Color.White
        Me.GetLogRichTextBox().Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetLogRichTextBox().Location = New System.Drawing.Point(3, 125)
        Me.GetLogRichTextBox().Name = "RichTextBox3"
        Me.GetLogRichTextBox().ReadOnly = True
        Me.GetLogRichTextBox().ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.GetLogRichTextBox().Size = New System.Drawing.Size(650, 85)
        Me.GetLogRichTextBox().TabIndex = 0
        Me.GetLogRichTextBox().Text = ""
        '
        'RichTextBox1
        '
        Me.GetNoteRichTextBox().BackColor = System.Drawing.Color.White
        Me.GetNoteRichTextBox().Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetNoteRichTextBox().Location = New System.Drawing.Point(3, 21)
        Me.GetNoteRichTextBox().Name = "RichTextBox1"
        Me.GetNoteRichTextBox().ReadOnly = True
        Me.GetNoteRichTextBox().ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.GetNoteRichTextBox().Size = New System.Drawing.Size(650, 85)
        Me.GetNoteRichTextBox().TabIndex = 0
        Me.GetNoteRichTextBox().Text = ""
        '
        'Label11
        '
        Me.GetTotalLabel().Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GetTotalLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetTotalLabel().Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetTotalLabel().Location = New System.Drawing.Point(2, 3)
        Me.GetTotalLabel().Name = "Label11"
        Me.GetTotalLabel().Size = New System.Drawing.Size(661, 46)
        Me.GetTotalLabel().TabIndex = 61
        Me.GetTotalLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Save
        '
        Me.GetSaveButton().Location = New System.Drawing.Point(534, 538)
        Me.GetSaveButton().Name = "btn_Save"
        Me.GetSaveButton().Size = New System.Drawing.Size(124, 31)
        Me.GetSaveButton().TabIndex = 49
        Me.GetSaveButton().Text = "참고사이트"
        Me.GetSaveButton().UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.GetCancelButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCancelButton().Location = New System.Drawing.Point(398, 538)
        Me.GetCancelButton().Name = "btn_Cancel"
        Me.GetCancelButton().Size = New System.Drawing.Size(127, 31)
        Me.GetCancelButton().TabIndex = 48
        Me.GetCancelButton().Text = "카드정소 거래내역"
        Me.GetCancelButton().UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.GetBalanceLabel().AutoSize = True
        Me.GetBalanceLabel().ForeColor = System.Drawing.Color.Red
        Me.GetBalanceLabel().Location = New System.Drawing.Point(472, 284)
        Me.GetBalanceLabel().Name = "Label63"
        Me.GetBalanceLabel().Size = New System.Drawing.Size(167, 12)
        Me.GetBalanceLabel().TabIndex = 52
        Me.GetBalanceLabel().Text = "부가세 환급 대상(국무총리실)"
        '
        'Label16
        '
        Me.GetFeeLabel().AutoSize = True
        Me.GetFeeLabel().ForeColor = System.Drawing.Color.Red
        Me.GetFeeLabel().Location = New System.Drawing.Point(396, 254)
        Me.GetFeeLabel().Name = "Label16"
        Me.GetFeeLabel().Size = New System.Drawing.Size(217, 12)
        Me.GetFeeLabel().TabIndex = 51
        Me.GetFeeLabel().Text = "본사창고 출고   | 수/명함판 출하창고"
        '
        'Label13
        '
        Me.GetReceiptDateLabel().AutoSize = True
        Me.GetReceiptDateLabel().ForeColor = System.Drawing.Color.Red
        Me.GetReceiptDateLabel().Location = New System.Drawing.Point(396, 94)
        Me.GetReceiptDateLabel().Name = "Label13"
        Me.GetReceiptDateLabel().Size = New System.Drawing.Size(173, 12)
        Me.GetReceiptDateLabel().TabIndex = 50
        Me.GetReceiptDateLabel().Text = "표준 실측 : (네트웍크 사용시)"
        '
        'txt_가동날짜
        '
        Me.GetBankTextBox().ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GetBankTextBox().Location = New System.Drawing.Point(132, 248)
        Me.GetBankTextBox().Name = "txt_가동날짜"
        Me.GetBankTextBox().Size = New System.Drawing.Size(258, 21)
        Me.GetBankTextBox().TabIndex = 45
        '
        'txt_신상
        '
        Me.GetBusinessAddressBox().ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GetBusinessAddressBox().Location = New System.Drawing.Point(132, 152)
        Me.GetBusinessAddressBox().Name = "txt_신상"
        Me.GetBusinessAddressBox().Size = New System.Drawing.Size(258, 21)
        Me.GetBusinessAddressBox().TabIndex = 38
        '
        'txt_상호
        '
        Me.GetBusinessNameBox().ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GetBusinessNameBox().Location = New System.Drawing.Point(132, 89)
        Me.GetBusinessNameBox().Name = "txt_상호"
        Me.GetBusinessNameBox().Size = New System.Drawing.Size(258, 21)
        Me.GetBusinessNameBox().TabIndex = 34
        '
        'RichTextBox4
        '
        Me.GetCardFieldLabel2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCardFieldLabel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCardFieldLabel2().Location = New System.Drawing.Point(132, 55)
        Me.GetCardFieldLabel2().Name = "RichTextBox4"
        Me.GetCardFieldLabel2().Size = New System.Drawing.Size(258, 23)
        Me.GetCardFieldLabel2().TabIndex = 33
        Me.GetCardFieldLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox3
        '
        Me.GetFieldLabel3().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel3().Location = New System.Drawing.Point(9, 279)
        Me.GetFieldLabel3().Name = "RichTextBox3"
        Me.GetFieldLabel3().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel3().TabIndex = 60
        Me.GetFieldLabel3().Text = ""
        Me.GetFieldLabel3().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.GetFieldLabel4().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel4().Location = New System.Drawing.Point(9, 247)
        Me.GetFieldLabel4().Name = "RichTextBox1"
        Me.GetFieldLabel4().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel4().TabIndex = 59
        Me.GetFieldLabel4().Text = "가동날짜"
        Me.GetFieldLabel4().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox7
        '
        Me.GetFieldLabel5().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel5().Location = New System.Drawing.Point(9, 151)
        Me.GetFieldLabel5().Name = "RichTextBox7"
        Me.GetFieldLabel5().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel5().TabIndex = 56
        Me.GetFieldLabel5().Text = "성명/주민번호"
        Me.GetFieldLabel5().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox21
        '
        Me.GetFieldLabel6().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel6().Location = New System.Drawing.Point(9, 215)
        Me.GetFieldLabel6().Name = "RichTextBox21"
        Me.GetFieldLabel6().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel6().TabIndex = 58
        Me.GetFieldLabel6().Text = "수량/평"
        Me.GetFieldLabel6().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox8
        '
        Me.GetFieldLabel7().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel7().Location = New System.Drawing.Point(9, 183)
        Me.GetFieldLabel7().Name = "RichTextBox8"
        Me.GetFieldLabel7().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel7().TabIndex = 57
        Me.GetFieldLabel7().Text = "창고/출고일"
        Me.GetFieldLabel7().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'h_A5carepapertext
        '
        Me.GetFieldLabel8().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel8().Location = New System.Drawing.Point(9, 119)
        Me.GetFieldLabel8().Name = "h_A5carepapertext"
        Me.GetFieldLabel8().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel8().TabIndex = 55
        Me.GetFieldLabel8().Text = "매장정보2"
        Me.GetFieldLabel8().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox2
        '
        Me.GetFieldLabel9().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFieldLabel9().Location = New System.Drawing.Point(9, 87)
        Me.GetFieldLabel9().Name = "RichTextBox2"
        Me.GetFieldLabel9().Size = New System.Drawing.Size(117, 23)
        Me.GetFieldLabel9().TabIndex = 54
        Me.GetFieldLabel9().Text = "매장정보1"
        Me.GetFieldLabel9().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImgList
        '
        Me.GetTabImageList().ImageStream = CType(resources.GetObject("ImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GetTabImageList().TransparentColor = System.Drawing.Color.Transparent
        Me.GetTabImageList().Images.SetKeyName(0, "History_16x16.png")
        Me.GetTabImageList().Images.SetKeyName(1, "History_16x16_On.png")
        Me.GetTabImageList().Images.SetKeyName(2, "History_20x20.png")
        Me.GetTabImageList().Images.SetKeyName(3, "History_20x20_ON.png")
        '
        'Panel4
        '
        Me.GetCardRegistrationPanel().Controls.Add(Me.GetCardRegistrationCountLabel())
        Me.GetCardRegistrationPanel().Location = New System.Drawing.Point(315, 8)
        Me.GetCardRegistrationPanel().Name = "Panel4"
        Me.GetCardRegistrationPanel().Size = New System.Drawing.Size(350, 34)
        Me.GetCardRegistrationPanel().TabIndex = 71
        '
        'Label19
        '
        Me.GetCardRegistrationCountLabel().Font = New System.Drawing.Font("굴림체", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCardRegistrationCountLabel().ForeColor = System.Drawing.Color.Red
        Me.GetCardRegistrationCountLabel().Location = New System.Drawing.Point(8, 6)
        Me.GetCardRegistrationCountLabel().Name = "Label19"
        Me.GetCardRegistrationCountLabel().Size = New System.Drawing.Size(337, 24)
        Me.GetCardRegistrationCountLabel().TabIndex = 0
        Me.GetCardRegistrationCountLabel().Text = "※ 주요공지 및 메모 ※"
        Me.GetCardRegistrationCountLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RichTextBox5
        '
        Me.GetNotesBox().BackColor = System.Drawing.Color.White
        Me.GetNotesBox().Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetNotesBox().Location = New System.Drawing.Point(4, 136)
        Me.GetNotesBox().Name = "RichTextBox5"
        Me.GetNotesBox().ReadOnly = True
        Me.GetNotesBox().ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.GetNotesBox().Size = New System.Drawing.Size(773, 81)
        Me.GetNotesBox().TabIndex = 0
        Me.GetNotesBox().Text = ""
        '
        'Label26
        '
        Me.GetNotesLabel().AutoSize = True
        Me.GetNotesLabel().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetNotesLabel().ForeColor = System.Drawing.Color.Red
        Me.GetNotesLabel().Location = New System.Drawing.Point(5, 120)
        Me.GetNotesLabel().Name = "Label26"
        Me.GetNotesLabel().Size = New System.Drawing.Size(143, 13)
        Me.GetNotesLabel().TabIndex = 1
        Me.GetNotesLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox10
        '
        Me.GetSummaryBox().BackColor = System.Drawing.Color.White
        Me.GetSummaryBox().Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSummaryBox().Location = New System.Drawing.Point(4, 19)
        Me.GetSummaryBox().Name = "RichTextBox10"
        Me.GetSummaryBox().ReadOnly = True
        Me.GetSummaryBox().ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.GetSummaryBox().Size = New System.Drawing.Size(774, 98)
        Me.GetSummaryBox().TabIndex = 2
        Me.GetSummaryBox().Text = ""
        '
        'Label28
        '
        Me.GetSummaryLabel().AutoSize = True
        Me.GetSummaryLabel().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSummaryLabel().ForeColor = System.Drawing.Color.Red
        Me.GetSummaryLabel().Location = New System.Drawing.Point(3, 3)
        Me.GetSummaryLabel().Name = "Label28"
        Me.GetSummaryLabel().Size = New System.Drawing.Size(68, 13)
        Me.GetSummaryLabel().TabIndex = 3
        Me.GetSummaryLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.GetClickLabel().AutoSize = True
        Me.GetClickLabel().Location = New System.Drawing.Point(102, 5)
        Me.GetClickLabel().Name = "Label27"
        Me.GetClickLabel().Size = New System.Drawing.Size(90, 12)
        Me.GetClickLabel().TabIndex = 4
        '
        'Label38
        '
        Me.GetClickLabel2().AutoSize = True
        Me.GetClickLabel2().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetClickLabel2().ForeColor = System.Drawing.Color.Navy
        Me.GetClickLabel2().Location = New System.Drawing.Point(189, 4)
        Me.GetClickLabel2().Name = "Label38"
        Me.GetClickLabel2().Size = New System.Drawing.Size(333, 13)
        Me.GetClickLabel2().TabIndex = 4
        '
        'Label39
        '
        Me.GetClickLabel3().AutoSize = True
        Me.GetClickLabel3().Location = New System.Drawing.Point(652, 5)
        Me.GetClickLabel3().Name = "Label39"
        Me.GetClickLabel3().Size = New System.Drawing.Size(86, 12)
        Me.GetClickLabel3().TabIndex = 4
        '
        'Button5
        '
        Me.GetRefreshButton().Location = New System.Drawing.Point(581, 31)
        Me.GetRefreshButton().Name = "Button5"
        Me.GetRefreshButton().Size = New System.Drawing.Size(162, 75)
        Me.GetRefreshButton().TabIndex = 5
        Me.GetRefreshButton().Text = "조회"
        Me.GetRefreshButton().UseVisualStyleBackColor = True
        '
        'txt_입력500
        '
        Me.GetKeyInputBox().ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.GetKeyInputBox().Location = New System.Drawing.Point(538, 184)
        Me.GetKeyInputBox().Name = "txt_입력500"
        Me.GetKeyInputBox().Size = New System.Drawing.Size(146, 21)
        Me.GetKeyInputBox().TabIndex = 0
        Me.GetKeyInputBox().Visible = False
        Me.GetKeyInputBox().WordWrap = False
        '
        'WebBrowser1
        '
        Me.GetCustomerMapBrowser().Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.GetCustomerMapBrowser().IsWebBrowserContextMenuEnabled = False
        Me.GetCustomerMapBrowser().Location = New System.Drawing.Point(5, 5)
        Me.GetCustomerMapBrowser().MinimumSize = New System.Drawing.Size(20, 20)
        Me.GetCustomerMapBrowser().Name = "WebBrowser1"
        Me.GetCustomerMapBrowser().ScrollBarsEnabled = False
        Me.GetCustomerMapBrowser().Size = New System.Drawing.Size(374, 472)
        Me.GetCustomerMapBrowser().TabIndex = 176
        Me.GetCustomerMapBrowser().WebBrowserShortcutsEnabled = False
        '
        'frm_카드접수_KS_NET_CALL25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 626)
        Me.Controls.Add(Me.GetCardRegistrationPanel())
        Me.Controls.Add(Me.GetMainTabControl())
        Me.KeyPreview = True
        Me.Name = "frm_카드접수_KS_NET_CALL25"
        Me.Text = "frm_카드주문_양식지_인쇄_25"
        Me.GetMainTabControl().ResumeLayout(False)
        Me.GetCardTabPage().ResumeLayout(False)
        Me.GetCardTabPage().PerformLayout()
        Me.GetDetailPanel().ResumeLayout(False)
        Me.GetDetailPanel().PerformLayout()
        Me.GetCardRegistrationPanel().ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
