Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_카드_충전_올랫_2020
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_카드_충전_올랫_2020))
        Me.ChargeTabs = New System.Windows.Forms.TabControl
        Me.VanTabPage = New System.Windows.Forms.TabPage
        Me.ShopNameLabel = New System.Windows.Forms.Label
        Me.ReceiptCheckBox = New System.Windows.Forms.CheckBox
        Me.RepresentativeNameLabel = New System.Windows.Forms.Label
        Me.TaxableCheckBox = New System.Windows.Forms.CheckBox
        Me.BusinessTypeBox = New System.Windows.Forms.TextBox
        Me.ManagerNameLabel2 = New System.Windows.Forms.Label
        Me.MailBox = New System.Windows.Forms.TextBox
        Me.BusinessPhoneLabel = New System.Windows.Forms.Label
        Me.BusinessCategoryBox = New System.Windows.Forms.TextBox
        Me.ManagerNameLabel = New System.Windows.Forms.Label
        Me.CorporateCheckBox = New System.Windows.Forms.CheckBox
        Me.ResidentCheckBox = New System.Windows.Forms.CheckBox
        Me.TaxIdSeparatorMark2 = New System.Windows.Forms.Label
        Me.PhoneSeparatorMark2 = New System.Windows.Forms.Label
        Me.MobileSeparatorMark2 = New System.Windows.Forms.Label
        Me.MobileSeparatorMark1 = New System.Windows.Forms.Label
        Me.CorporateLabel = New System.Windows.Forms.Label
        Me.PhoneSeparatorMark1 = New System.Windows.Forms.Label
        Me.TaxIdSeparatorMark1 = New System.Windows.Forms.Label
        Me.TaxIdPart3Box = New System.Windows.Forms.TextBox
        Me.TaxIdPart2Box = New System.Windows.Forms.TextBox
        Me.MobilePart3Box = New System.Windows.Forms.TextBox
        Me.PhonePart3Box = New System.Windows.Forms.TextBox
        Me.MobilePart2Box = New System.Windows.Forms.TextBox
        Me.PhonePart2Box = New System.Windows.Forms.TextBox
        Me.CorporateNumberBackBox = New System.Windows.Forms.TextBox
        Me.ResidentPart1Box = New System.Windows.Forms.TextBox
        Me.MobilePart1Box = New System.Windows.Forms.TextBox
        Me.PhonePart1Box = New System.Windows.Forms.TextBox
        Me.TaxIdPart1Box = New System.Windows.Forms.TextBox
        Me.AgreeCheckBox = New System.Windows.Forms.CheckBox
        Me.ContractorNameLabel = New System.Windows.Forms.Label
        Me.AgreementPanel = New System.Windows.Forms.Panel
        Me.CardInfoNoteLabel = New System.Windows.Forms.Label
        Me.ContractNoticeLabel = New System.Windows.Forms.Label
        Me.Consent2Text = New System.Windows.Forms.RichTextBox
        Me.Consent1Text = New System.Windows.Forms.RichTextBox
        Me.StoreNameLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.SubmitButton = New System.Windows.Forms.Button
        Me.ResidentInputHintLabel = New System.Windows.Forms.Label
        Me.CorporateHintLabel = New System.Windows.Forms.Label
        Me.RequiredDocumentsHintLabel = New System.Windows.Forms.Label
        Me.OwnerNameBox = New System.Windows.Forms.TextBox
        Me.AddressBox = New System.Windows.Forms.TextBox
        Me.BusinessNameBox = New System.Windows.Forms.TextBox
        Me.StoreIdLabel = New System.Windows.Forms.Label
        Me.BusinessTypeLabel = New System.Windows.Forms.Label
        Me.BusinessItemLabel = New System.Windows.Forms.Label
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.PickupNumberLabel = New System.Windows.Forms.Label
        Me.CompanyNameLabel = New System.Windows.Forms.Label
        Me.OwnerLabel = New System.Windows.Forms.Label
        Me.StoreLabel = New System.Windows.Forms.Label
        Me.IconList = New System.Windows.Forms.ImageList(Me.components)
        Me.CardRegistrationPanel = New System.Windows.Forms.Panel
        Me.CardChargePanel = New System.Windows.Forms.Panel
        Me.UserInfoPanel = New System.Windows.Forms.Panel
        Me.CardNumberDashLabel2 = New System.Windows.Forms.Label
        Me.CardNumberDashLabel1 = New System.Windows.Forms.Label
        Me.CardNumberPart3Box = New System.Windows.Forms.TextBox
        Me.CardNumberPart2Box = New System.Windows.Forms.TextBox
        Me.CardNumberPart1Box = New System.Windows.Forms.TextBox
        Me.ContractCategoryLabel = New System.Windows.Forms.Label
        Me.ContractCategoryValueLabel = New System.Windows.Forms.Label
        Me.CardExpiryBox = New System.Windows.Forms.TextBox
        Me.CardNumberDashLabel = New System.Windows.Forms.Label
        Me.CardNumberPart4Box = New System.Windows.Forms.TextBox
        Me.CardInfoWarningLabel = New System.Windows.Forms.Label
        Me.ChargeTabs.SuspendLayout()
        Me.VanTabPage.SuspendLayout()
        Me.AgreementPanel.SuspendLayout()
        Me.CardChargePanel.SuspendLayout()
        Me.UserInfoPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChargeTabs
        '
        Me.ChargeTabs.Controls.Add(Me.VanTabPage)
        Me.ChargeTabs.ImageList = Me.IconList
        Me.ChargeTabs.Location = New System.Drawing.Point(3, 6)
        Me.ChargeTabs.Name = "tab_카드충전_접수하기"
        Me.ChargeTabs.SelectedIndex = 0
        Me.ChargeTabs.Size = New System.Drawing.Size(801, 662)
        Me.ChargeTabs.TabIndex = 34
        '
        'VanTabPage
        '
        Me.VanTabPage.BackColor = System.Drawing.Color.Ivory
        Me.VanTabPage.Controls.Add(Me.UserInfoPanel)
        Me.VanTabPage.Controls.Add(Me.ShopNameLabel)
        Me.VanTabPage.Controls.Add(Me.ReceiptCheckBox)
        Me.VanTabPage.Controls.Add(Me.RepresentativeNameLabel)
        Me.VanTabPage.Controls.Add(Me.TaxableCheckBox)
        Me.VanTabPage.Controls.Add(Me.BusinessTypeBox)
        Me.VanTabPage.Controls.Add(Me.ManagerNameLabel2)
        Me.VanTabPage.Controls.Add(Me.MailBox)
        Me.VanTabPage.Controls.Add(Me.BusinessPhoneLabel)
        Me.VanTabPage.Controls.Add(Me.BusinessCategoryBox)
        Me.VanTabPage.Controls.Add(Me.ManagerNameLabel)
        Me.VanTabPage.Controls.Add(Me.CorporateCheckBox)
        Me.VanTabPage.Controls.Add(Me.ResidentCheckBox)
        Me.VanTabPage.Controls.Add(Me.TaxIdSeparatorMark2)
        Me.VanTabPage.Controls.Add(Me.PhoneSeparatorMark2)
        Me.VanTabPage.Controls.Add(Me.MobileSeparatorMark2)
        Me.VanTabPage.Controls.Add(Me.MobileSeparatorMark1)
        Me.VanTabPage.Controls.Add(Me.CorporateLabel)
        Me.VanTabPage.Controls.Add(Me.PhoneSeparatorMark1)
        Me.VanTabPage.Controls.Add(Me.TaxIdSeparatorMark1)
        Me.VanTabPage.Controls.Add(Me.TaxIdPart3Box)
        Me.VanTabPage.Controls.Add(Me.TaxIdPart2Box)
        Me.VanTabPage.Controls.Add(Me.MobilePart3Box)
        Me.VanTabPage.Controls.Add(Me.PhonePart3Box)
        Me.VanTabPage.Controls.Add(Me.MobilePart2Box)
        Me.VanTabPage.Controls.Add(Me.PhonePart2Box)
        Me.VanTabPage.Controls.Add(Me.CorporateNumberBackBox)
        Me.VanTabPage.Controls.Add(Me.ResidentPart1Box)
        Me.VanTabPage.Controls.Add(Me.MobilePart1Box)
        Me.VanTabPage.Controls.Add(Me.PhonePart1Box)
        Me.VanTabPage.Controls.Add(Me.TaxIdPart1Box)
        Me.VanTabPage.Controls.Add(Me.AgreeCheckBox)
        Me.VanTabPage.Controls.Add(Me.ContractorNameLabel)
        Me.VanTabPage.Controls.Add(Me.AgreementPanel)
        Me.VanTabPage.Controls.Add(Me.StoreNameLabel)
        Me.VanTabPage.Controls.Add(Me.ExitButton)
        Me.VanTabPage.Controls.Add(Me.SubmitButton)
        Me.VanTabPage.Controls.Add(Me.ResidentInputHintLabel)
        Me.VanTabPage.Controls.Add(Me.CorporateHintLabel)
        Me.VanTabPage.Controls.Add(Me.RequiredDocumentsHintLabel)
        Me.VanTabPage.Controls.Add(Me.OwnerNameBox)
        Me.VanTabPage.Controls.Add(Me.AddressBox)
        Me.VanTabPage.Controls.Add(Me.BusinessNameBox)
        Me.VanTabPage.Controls.Add(Me.StoreIdLabel)
        Me.VanTabPage.Controls.Add(Me.BusinessTypeLabel)
        Me.VanTabPage.Controls.Add(Me.BusinessItemLabel)
        Me.VanTabPage.Controls.Add(Me.EmailLabel)
        Me.VanTabPage.Controls.Add(Me.PickupNumberLabel)
        Me.VanTabPage.Controls.Add(Me.CompanyNameLabel)
        Me.VanTabPage.Controls.Add(Me.OwnerLabel)
        Me.VanTabPage.Controls.Add(Me.StoreLabel)
        Me.VanTabPage.Location = New System.Drawing.Point(4, 39)
        Me.VanTabPage.Name = "CARD_VAN"
        Me.VanTabPage.Size = New System.Drawing.Size(793, 619)
        Me.VanTabPage.TabIndex = 2
        Me.VanTabPage.Text = "카드가맹점"
        Me.VanTabPage.UseVisualStyleBackColor = True
        '
        'ShopNameLabel
        '
        Me.ShopNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShopNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopNameLabel.Location = New System.Drawing.Point(402, 56)
        Me.ShopNameLabel.Name = "Label5"
        Me.ShopNameLabel.Size = New System.Drawing.Size(117, 23)
        Me.ShopNameLabel.TabIndex = 82
        Me.ShopNameLabel.Text = ""
        Me.ShopNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReceiptCheckBox
        '
        Me.ReceiptCheckBox.AutoSize = True
        Me.ReceiptCheckBox.Location = New System.Drawing.Point(528, 60)
        Me.ReceiptCheckBox.Name = "CheckBox1"
        Me.ReceiptCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.ReceiptCheckBox.TabIndex = 19
        Me.ReceiptCheckBox.Text = "주민번호"
        Me.ReceiptCheckBox.UseVisualStyleBackColor = True
        '
        'RepresentativeNameLabel
        '
        Me.RepresentativeNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RepresentativeNameLabel.Location = New System.Drawing.Point(404, 112)
        Me.RepresentativeNameLabel.Name = "Label4"
        Me.RepresentativeNameLabel.Size = New System.Drawing.Size(115, 23)
        Me.RepresentativeNameLabel.TabIndex = 80
        Me.RepresentativeNameLabel.Text = "* 대표자성명"
        Me.RepresentativeNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxableCheckBox
        '
        Me.TaxableCheckBox.AutoSize = True
        Me.TaxableCheckBox.Location = New System.Drawing.Point(528, 116)
        Me.TaxableCheckBox.Name = "CHK_카드_과세여부"
        Me.TaxableCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.TaxableCheckBox.TabIndex = 18
        Me.TaxableCheckBox.Text = ""
        Me.TaxableCheckBox.UseVisualStyleBackColor = True
        '
        'BusinessTypeBox
        '
        Me.BusinessTypeBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.BusinessTypeBox.Location = New System.Drawing.Point(520, 255)
        Me.BusinessTypeBox.Name = "txt_카드_업태"
        Me.BusinessTypeBox.Size = New System.Drawing.Size(258, 21)
        Me.BusinessTypeBox.TabIndex = 16
        '
        'ManagerNameLabel2
        '
        Me.ManagerNameLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManagerNameLabel2.Location = New System.Drawing.Point(402, 253)
        Me.ManagerNameLabel2.Name = "Label3"
        Me.ManagerNameLabel2.Size = New System.Drawing.Size(117, 23)
        Me.ManagerNameLabel2.TabIndex = 78
        Me.ManagerNameLabel2.Text = "* 담당자성명"
        Me.ManagerNameLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MailBox
        '
        Me.MailBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MailBox.Location = New System.Drawing.Point(129, 282)
        Me.MailBox.Name = "txt_카드_메일주소"
        Me.MailBox.Size = New System.Drawing.Size(254, 21)
        Me.MailBox.TabIndex = 17
        '
        'BusinessPhoneLabel
        '
        Me.BusinessPhoneLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BusinessPhoneLabel.Location = New System.Drawing.Point(9, 280)
        Me.BusinessPhoneLabel.Name = "Label2"
        Me.BusinessPhoneLabel.Size = New System.Drawing.Size(119, 23)
        Me.BusinessPhoneLabel.TabIndex = 76
        Me.BusinessPhoneLabel.Text = "사업장 전화번호"
        Me.BusinessPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BusinessCategoryBox
        '
        Me.BusinessCategoryBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.BusinessCategoryBox.Location = New System.Drawing.Point(128, 253)
        Me.BusinessCategoryBox.Name = "txt_카드_업종"
        Me.BusinessCategoryBox.Size = New System.Drawing.Size(255, 21)
        Me.BusinessCategoryBox.TabIndex = 15
        '
        'ManagerNameLabel
        '
        Me.ManagerNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManagerNameLabel.Location = New System.Drawing.Point(9, 251)
        Me.ManagerNameLabel.Name = "Label1"
        Me.ManagerNameLabel.Size = New System.Drawing.Size(118, 23)
        Me.ManagerNameLabel.TabIndex = 74
        Me.ManagerNameLabel.Text = "담당자성명"
        Me.ManagerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CorporateCheckBox
        '
        Me.CorporateCheckBox.AutoSize = True
        Me.CorporateCheckBox.Location = New System.Drawing.Point(389, 227)
        Me.CorporateCheckBox.Name = "ChK_법인번호"
        Me.CorporateCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.CorporateCheckBox.TabIndex = 72
        Me.CorporateCheckBox.Text = ""
        Me.CorporateCheckBox.UseVisualStyleBackColor = True
        '
        'ResidentCheckBox
        '
        Me.ResidentCheckBox.AutoSize = True
        Me.ResidentCheckBox.Checked = True
        Me.ResidentCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ResidentCheckBox.Location = New System.Drawing.Point(311, 227)
        Me.ResidentCheckBox.Name = "chk_주민번호"
        Me.ResidentCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.ResidentCheckBox.TabIndex = 71
        Me.ResidentCheckBox.Text = "방문수령"
        Me.ResidentCheckBox.UseVisualStyleBackColor = True
        '
        'TaxIdSeparatorMark2
        '
        Me.TaxIdSeparatorMark2.AutoSize = True
        Me.TaxIdSeparatorMark2.Location = New System.Drawing.Point(237, 117)
        Me.TaxIdSeparatorMark2.Name = "Label26"
        Me.TaxIdSeparatorMark2.Size = New System.Drawing.Size(11, 12)
        Me.TaxIdSeparatorMark2.TabIndex = 64
        Me.TaxIdSeparatorMark2.Text = "/"
        '
        'PhoneSeparatorMark2
        '
        Me.PhoneSeparatorMark2.AutoSize = True
        Me.PhoneSeparatorMark2.Location = New System.Drawing.Point(276, 174)
        Me.PhoneSeparatorMark2.Name = "Label27"
        Me.PhoneSeparatorMark2.Size = New System.Drawing.Size(11, 12)
        Me.PhoneSeparatorMark2.TabIndex = 68
        Me.PhoneSeparatorMark2.Text = "-"
        '
        'MobileSeparatorMark2
        '
        Me.MobileSeparatorMark2.AutoSize = True
        Me.MobileSeparatorMark2.Location = New System.Drawing.Point(670, 175)
        Me.MobileSeparatorMark2.Name = "Label28"
        Me.MobileSeparatorMark2.Size = New System.Drawing.Size(11, 12)
        Me.MobileSeparatorMark2.TabIndex = 69
        Me.MobileSeparatorMark2.Text = ""
        '
        'MobileSeparatorMark1
        '
        Me.MobileSeparatorMark1.AutoSize = True
        Me.MobileSeparatorMark1.Location = New System.Drawing.Point(579, 175)
        Me.MobileSeparatorMark1.Name = "Label29"
        Me.MobileSeparatorMark1.Size = New System.Drawing.Size(11, 12)
        Me.MobileSeparatorMark1.TabIndex = 70
        Me.MobileSeparatorMark1.Text = ""
        '
        'CorporateLabel
        '
        Me.CorporateLabel.AutoSize = True
        Me.CorporateLabel.Location = New System.Drawing.Point(196, 228)
        Me.CorporateLabel.Name = "lab_법인줄"
        Me.CorporateLabel.Size = New System.Drawing.Size(11, 12)
        Me.CorporateLabel.TabIndex = 65
        Me.CorporateLabel.Text = ""
        Me.CorporateLabel.Visible = False
        '
        'PhoneSeparatorMark1
        '
        Me.PhoneSeparatorMark1.AutoSize = True
        Me.PhoneSeparatorMark1.Location = New System.Drawing.Point(185, 174)
        Me.PhoneSeparatorMark1.Name = "Label30"
        Me.PhoneSeparatorMark1.Size = New System.Drawing.Size(11, 12)
        Me.PhoneSeparatorMark1.TabIndex = 65
        Me.PhoneSeparatorMark1.Text = ""
        '
        'TaxIdSeparatorMark1
        '
        Me.TaxIdSeparatorMark1.AutoSize = True
        Me.TaxIdSeparatorMark1.Location = New System.Drawing.Point(174, 117)
        Me.TaxIdSeparatorMark1.Name = "Label31"
        Me.TaxIdSeparatorMark1.Size = New System.Drawing.Size(11, 12)
        Me.TaxIdSeparatorMark1.TabIndex = 66
        Me.TaxIdSeparatorMark1.Text = ""
        '
        'TaxIdPart3Box
        '
        Me.TaxIdPart3Box.Location = New System.Drawing.Point(256, 113)
        Me.TaxIdPart3Box.Name = "msk_카드_사업자번호3"
        Me.TaxIdPart3Box.Size = New System.Drawing.Size(129, 21)
        Me.TaxIdPart3Box.TabIndex = 4
        Me.TaxIdPart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TaxIdPart2Box
        '
        Me.TaxIdPart2Box.Location = New System.Drawing.Point(190, 112)
        Me.TaxIdPart2Box.Name = "msk_카드_사업자번호2"
        Me.TaxIdPart2Box.Size = New System.Drawing.Size(42, 21)
        Me.TaxIdPart2Box.TabIndex = 3
        Me.TaxIdPart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MobilePart3Box
        '
        Me.MobilePart3Box.Location = New System.Drawing.Point(684, 169)
        Me.MobilePart3Box.Name = "msk_카드_핸드폰3"
        Me.MobilePart3Box.Size = New System.Drawing.Size(94, 21)
        Me.MobilePart3Box.TabIndex = 11
        Me.MobilePart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PhonePart3Box
        '
        Me.PhonePart3Box.Location = New System.Drawing.Point(291, 169)
        Me.PhonePart3Box.Name = "msk_카드_전화번호3"
        Me.PhonePart3Box.Size = New System.Drawing.Size(94, 21)
        Me.PhonePart3Box.TabIndex = 8
        Me.PhonePart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MobilePart2Box
        '
        Me.MobilePart2Box.Location = New System.Drawing.Point(591, 169)
        Me.MobilePart2Box.Name = "msk_카드_핸드폰2"
        Me.MobilePart2Box.Size = New System.Drawing.Size(76, 21)
        Me.MobilePart2Box.TabIndex = 10
        Me.MobilePart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PhonePart2Box
        '
        Me.PhonePart2Box.Location = New System.Drawing.Point(198, 169)
        Me.PhonePart2Box.Name = "msk_카드_전화번호2"
        Me.PhonePart2Box.Size = New System.Drawing.Size(75, 21)
        Me.PhonePart2Box.TabIndex = 7
        Me.PhonePart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CorporateNumberBackBox
        '
        Me.CorporateNumberBackBox.Location = New System.Drawing.Point(208, 224)
        Me.CorporateNumberBackBox.MaxLength = 7
        Me.CorporateNumberBackBox.Name = "txt__카드_법인번호뒤"
        Me.CorporateNumberBackBox.Size = New System.Drawing.Size(71, 21)
        Me.CorporateNumberBackBox.TabIndex = 14
        Me.CorporateNumberBackBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CorporateNumberBackBox.Visible = False
        '
        'ResidentPart1Box
        '
        Me.ResidentPart1Box.Location = New System.Drawing.Point(128, 224)
        Me.ResidentPart1Box.MaxLength = 6
        Me.ResidentPart1Box.Name = "msk_카드_주민번호1"
        Me.ResidentPart1Box.Size = New System.Drawing.Size(68, 21)
        Me.ResidentPart1Box.TabIndex = 13
        Me.ResidentPart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MobilePart1Box
        '
        Me.MobilePart1Box.Location = New System.Drawing.Point(520, 169)
        Me.MobilePart1Box.Name = "msk_카드_핸드폰1"
        Me.MobilePart1Box.Size = New System.Drawing.Size(57, 21)
        Me.MobilePart1Box.TabIndex = 9
        Me.MobilePart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PhonePart1Box
        '
        Me.PhonePart1Box.Location = New System.Drawing.Point(127, 169)
        Me.PhonePart1Box.Name = "msk_카드_전화번호1"
        Me.PhonePart1Box.Size = New System.Drawing.Size(57, 21)
        Me.PhonePart1Box.TabIndex = 6
        Me.PhonePart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TaxIdPart1Box
        '
        Me.TaxIdPart1Box.Location = New System.Drawing.Point(127, 112)
        Me.TaxIdPart1Box.Name = "msk_카드_사업자번호1"
        Me.TaxIdPart1Box.Size = New System.Drawing.Size(46, 21)
        Me.TaxIdPart1Box.TabIndex = 2
        Me.TaxIdPart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgreeCheckBox
        '
        Me.AgreeCheckBox.AutoSize = True
        Me.AgreeCheckBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgreeCheckBox.ForeColor = System.Drawing.Color.Red
        Me.AgreeCheckBox.Location = New System.Drawing.Point(9, 584)
        Me.AgreeCheckBox.Name = "chk동의_V"
        Me.AgreeCheckBox.Size = New System.Drawing.Size(232, 19)
        Me.AgreeCheckBox.TabIndex = 23
        Me.AgreeCheckBox.Text = "약관에 동의하시면 체크하십시오"
        Me.AgreeCheckBox.UseVisualStyleBackColor = True
        '
        'ContractorNameLabel
        '
        Me.ContractorNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContractorNameLabel.Location = New System.Drawing.Point(9, 55)
        Me.ContractorNameLabel.Name = "Label1_V"
        Me.ContractorNameLabel.Size = New System.Drawing.Size(117, 23)
        Me.ContractorNameLabel.TabIndex = 53
        Me.ContractorNameLabel.Text = "* 계약자명"
        Me.ContractorNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgreementPanel
        '
        Me.AgreementPanel.BackColor = System.Drawing.Color.White
        Me.AgreementPanel.Controls.Add(Me.CardInfoNoteLabel)
        Me.AgreementPanel.Controls.Add(Me.ContractNoticeLabel)
        Me.AgreementPanel.Controls.Add(Me.Consent2Text)
        Me.AgreementPanel.Controls.Add(Me.Consent1Text)
        Me.AgreementPanel.Location = New System.Drawing.Point(4, 373)
        Me.AgreementPanel.Name = "Panel1_V"
        Me.AgreementPanel.Size = New System.Drawing.Size(774, 200)
        Me.AgreementPanel.TabIndex = 62
        '
        'CardInfoNoteLabel
        '
        Me.CardInfoNoteLabel.AutoSize = True
        Me.CardInfoNoteLabel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CardInfoNoteLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardInfoNoteLabel.Location = New System.Drawing.Point(304, 100)
        Me.CardInfoNoteLabel.Name = "Label32"
        Me.CardInfoNoteLabel.Size = New System.Drawing.Size(188, 13)
        Me.CardInfoNoteLabel.TabIndex = 1
        Me.CardInfoNoteLabel.Text = "TALMETRA Direct Contract Program"
        Me.CardInfoNoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContractNoticeLabel
        '
        Me.ContractNoticeLabel.AutoSize = True
        Me.ContractNoticeLabel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ContractNoticeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContractNoticeLabel.Location = New System.Drawing.Point(325, 5)
        Me.ContractNoticeLabel.Name = "Label33"
        Me.ContractNoticeLabel.Size = New System.Drawing.Size(132, 13)
        Me.ContractNoticeLabel.TabIndex = 1
        Me.ContractNoticeLabel.Text = "계약서확인 및 내용고지"
        Me.ContractNoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Consent2Text
        '
        Me.Consent2Text.BackColor = System.Drawing.Color.White
        Me.Consent2Text.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Consent2Text.Location = New System.Drawing.Point(3, 120)
        Me.Consent2Text.Name = "rch동의서2_V"
        Me.Consent2Text.ReadOnly = True
        Me.Consent2Text.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.Consent2Text.Size = New System.Drawing.Size(768, 74)
        Me.Consent2Text.TabIndex = 0
        Me.Consent2Text.Text = ""
        '
        'Consent1Text
        '
        Me.Consent1Text.BackColor = System.Drawing.Color.White
        Me.Consent1Text.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Consent1Text.Location = New System.Drawing.Point(3, 21)
        Me.Consent1Text.Name = "rch동의서1_V"
        Me.Consent1Text.ReadOnly = True
        Me.Consent1Text.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.Consent1Text.Size = New System.Drawing.Size(768, 73)
        Me.Consent1Text.TabIndex = 0
        Me.Consent1Text.Text = ""
        '
        'StoreNameLabel
        '
        Me.StoreNameLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreNameLabel.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreNameLabel.Location = New System.Drawing.Point(2, 3)
        Me.StoreNameLabel.Name = "lab상점명_V"
        Me.StoreNameLabel.Size = New System.Drawing.Size(789, 46)
        Me.StoreNameLabel.TabIndex = 61
        Me.StoreNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(534, 579)
        Me.ExitButton.Name = "btn나가기_V"
        Me.ExitButton.Size = New System.Drawing.Size(124, 31)
        Me.ExitButton.TabIndex = 21
        Me.ExitButton.Text = "창닫기"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubmitButton.Location = New System.Drawing.Point(398, 579)
        Me.SubmitButton.Name = "btn신청하기_V"
        Me.SubmitButton.Size = New System.Drawing.Size(127, 31)
        Me.SubmitButton.TabIndex = 20
        Me.SubmitButton.Text = "변경반영"
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'ResidentInputHintLabel
        '
        Me.ResidentInputHintLabel.AutoSize = True
        Me.ResidentInputHintLabel.ForeColor = System.Drawing.Color.Red
        Me.ResidentInputHintLabel.Location = New System.Drawing.Point(467, 228)
        Me.ResidentInputHintLabel.Name = "lab_주민번호입력필"
        Me.ResidentInputHintLabel.Size = New System.Drawing.Size(167, 12)
        Me.ResidentInputHintLabel.TabIndex = 52
        Me.ResidentInputHintLabel.Text = "* 확인을 위한 필수 입력사항"
        '
        'CorporateHintLabel
        '
        Me.CorporateHintLabel.AutoSize = True
        Me.CorporateHintLabel.ForeColor = System.Drawing.Color.Red
        Me.CorporateHintLabel.Location = New System.Drawing.Point(391, 202)
        Me.CorporateHintLabel.Name = "Label36"
        Me.CorporateHintLabel.Size = New System.Drawing.Size(217, 12)
        Me.CorporateHintLabel.TabIndex = 51
        Me.CorporateHintLabel.Text = " * 전산세금계산서 발송 국세청 등록용 계정"
        '
        'RequiredDocumentsHintLabel
        '
        Me.RequiredDocumentsHintLabel.AutoSize = True
        Me.RequiredDocumentsHintLabel.ForeColor = System.Drawing.Color.Red
        Me.RequiredDocumentsHintLabel.Location = New System.Drawing.Point(391, 90)
        Me.RequiredDocumentsHintLabel.Name = "Label37"
        Me.RequiredDocumentsHintLabel.Size = New System.Drawing.Size(173, 12)
        Me.RequiredDocumentsHintLabel.TabIndex = 50
        Me.RequiredDocumentsHintLabel.Text = "* 동의서와 통장사본은 필수 사항"
        '
        'OwnerNameBox
        '
        Me.OwnerNameBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.OwnerNameBox.Location = New System.Drawing.Point(127, 196)
        Me.OwnerNameBox.Name = "txt_카드_대표자성명"
        Me.OwnerNameBox.Size = New System.Drawing.Size(258, 21)
        Me.OwnerNameBox.TabIndex = 12
        '
        'AddressBox
        '
        Me.AddressBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.AddressBox.Location = New System.Drawing.Point(127, 140)
        Me.AddressBox.Name = "txt_카드_사업장주소"
        Me.AddressBox.Size = New System.Drawing.Size(651, 21)
        Me.AddressBox.TabIndex = 5
        '
        'BusinessNameBox
        '
        Me.BusinessNameBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.BusinessNameBox.Location = New System.Drawing.Point(127, 85)
        Me.BusinessNameBox.Name = "txt_카드_사업자명"
        Me.BusinessNameBox.Size = New System.Drawing.Size(258, 21)
        Me.BusinessNameBox.TabIndex = 1
        '
        'StoreIdLabel
        '
        Me.StoreIdLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreIdLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreIdLabel.Location = New System.Drawing.Point(127, 55)
        Me.StoreIdLabel.Name = "lab상점ID_V"
        Me.StoreIdLabel.Size = New System.Drawing.Size(258, 23)
        Me.StoreIdLabel.TabIndex = 0
        Me.StoreIdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BusinessTypeLabel
        '
        Me.BusinessTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BusinessTypeLabel.Location = New System.Drawing.Point(9, 223)
        Me.BusinessTypeLabel.Name = "Label38"
        Me.BusinessTypeLabel.Size = New System.Drawing.Size(117, 23)
        Me.BusinessTypeLabel.TabIndex = 60
        Me.BusinessTypeLabel.Text = ""
        Me.BusinessTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BusinessItemLabel
        '
        Me.BusinessItemLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BusinessItemLabel.Location = New System.Drawing.Point(9, 195)
        Me.BusinessItemLabel.Name = "Label39"
        Me.BusinessItemLabel.Size = New System.Drawing.Size(117, 23)
        Me.BusinessItemLabel.TabIndex = 59
        Me.BusinessItemLabel.Text = ""
        Me.BusinessItemLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmailLabel
        '
        Me.EmailLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EmailLabel.Location = New System.Drawing.Point(9, 139)
        Me.EmailLabel.Name = "Label40"
        Me.EmailLabel.Size = New System.Drawing.Size(117, 23)
        Me.EmailLabel.TabIndex = 56
        Me.EmailLabel.Text = ""
        Me.EmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PickupNumberLabel
        '
        Me.PickupNumberLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PickupNumberLabel.Location = New System.Drawing.Point(402, 167)
        Me.PickupNumberLabel.Name = "Label41"
        Me.PickupNumberLabel.Size = New System.Drawing.Size(117, 23)
        Me.PickupNumberLabel.TabIndex = 58
        Me.PickupNumberLabel.Text = "* 방문수령번호"
        Me.PickupNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompanyNameLabel.Location = New System.Drawing.Point(9, 167)
        Me.CompanyNameLabel.Name = "Label42"
        Me.CompanyNameLabel.Size = New System.Drawing.Size(117, 23)
        Me.CompanyNameLabel.TabIndex = 57
        Me.CompanyNameLabel.Text = ""
        Me.CompanyNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OwnerLabel
        '
        Me.OwnerLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OwnerLabel.Location = New System.Drawing.Point(9, 111)
        Me.OwnerLabel.Name = "Label43"
        Me.OwnerLabel.Size = New System.Drawing.Size(117, 23)
        Me.OwnerLabel.TabIndex = 55
        Me.OwnerLabel.Text = ""
        Me.OwnerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreLabel
        '
        Me.StoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreLabel.Location = New System.Drawing.Point(9, 83)
        Me.StoreLabel.Name = "Label5_V"
        Me.StoreLabel.Size = New System.Drawing.Size(117, 23)
        Me.StoreLabel.TabIndex = 54
        Me.StoreLabel.Text = ""
        Me.StoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("IconLIST.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "p-2012-09-03-mycafe.jpg")
        Me.IconList.Images.SetKeyName(1, "Shot0010.jpg")
        Me.IconList.Images.SetKeyName(2, "Shot0047.jpg")
        Me.IconList.Images.SetKeyName(3, "ROAD-060330-1.jpg")
        '
        'CardRegistrationPanel
        '
        Me.CardRegistrationPanel.Location = New System.Drawing.Point(304, 3)
        Me.CardRegistrationPanel.Name = "P_카드등록횟수"
        Me.CardRegistrationPanel.Size = New System.Drawing.Size(350, 34)
        Me.CardRegistrationPanel.TabIndex = 71
        '
        'CardChargePanel
        '
        Me.CardChargePanel.Controls.Add(Me.CardRegistrationPanel)
        Me.CardChargePanel.Controls.Add(Me.ChargeTabs)
        Me.CardChargePanel.Location = New System.Drawing.Point(4, 1)
        Me.CardChargePanel.Name = "P_카드충전2020"
        Me.CardChargePanel.Size = New System.Drawing.Size(812, 677)
        Me.CardChargePanel.TabIndex = 72
        '
        'UserInfoPanel
        '
        Me.UserInfoPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UserInfoPanel.Controls.Add(Me.CardInfoWarningLabel)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberDashLabel)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberPart4Box)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberDashLabel2)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberDashLabel1)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberPart3Box)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberPart2Box)
        Me.UserInfoPanel.Controls.Add(Me.CardExpiryBox)
        Me.UserInfoPanel.Controls.Add(Me.CardNumberPart1Box)
        Me.UserInfoPanel.Controls.Add(Me.ContractCategoryValueLabel)
        Me.UserInfoPanel.Controls.Add(Me.ContractCategoryLabel)
        Me.UserInfoPanel.Location = New System.Drawing.Point(5, 307)
        Me.UserInfoPanel.Name = "P_사용자정보"
        Me.UserInfoPanel.Size = New System.Drawing.Size(777, 60)
        Me.UserInfoPanel.TabIndex = 83
        '
        'CardNumberDashLabel2
        '
        Me.CardNumberDashLabel2.AutoSize = True
        Me.CardNumberDashLabel2.Location = New System.Drawing.Point(259, 12)
        Me.CardNumberDashLabel2.Name = "Label6"
        Me.CardNumberDashLabel2.Size = New System.Drawing.Size(11, 12)
        Me.CardNumberDashLabel2.TabIndex = 74
        Me.CardNumberDashLabel2.Text = "-"
        '
        'CardNumberDashLabel1
        '
        Me.CardNumberDashLabel1.AutoSize = True
        Me.CardNumberDashLabel1.Location = New System.Drawing.Point(182, 12)
        Me.CardNumberDashLabel1.Name = "Label7"
        Me.CardNumberDashLabel1.Size = New System.Drawing.Size(11, 12)
        Me.CardNumberDashLabel1.TabIndex = 73
        Me.CardNumberDashLabel1.Text = "-"
        '
        'CardNumberPart3Box
        '
        Me.CardNumberPart3Box.Location = New System.Drawing.Point(273, 7)
        Me.CardNumberPart3Box.Name = "txt_카드_번호3"
        Me.CardNumberPart3Box.Size = New System.Drawing.Size(62, 21)
        Me.CardNumberPart3Box.TabIndex = 71
        Me.CardNumberPart3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CardNumberPart2Box
        '
        Me.CardNumberPart2Box.Location = New System.Drawing.Point(195, 7)
        Me.CardNumberPart2Box.Name = "txt_카드_번호2"
        Me.CardNumberPart2Box.Size = New System.Drawing.Size(59, 21)
        Me.CardNumberPart2Box.TabIndex = 70
        Me.CardNumberPart2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CardNumberPart1Box
        '
        Me.CardNumberPart1Box.Location = New System.Drawing.Point(124, 7)
        Me.CardNumberPart1Box.Name = "txt_카드_번호1"
        Me.CardNumberPart1Box.Size = New System.Drawing.Size(57, 21)
        Me.CardNumberPart1Box.TabIndex = 69
        Me.CardNumberPart1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContractCategoryLabel
        '
        Me.ContractCategoryLabel.BackColor = System.Drawing.Color.Ivory
        Me.ContractCategoryLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContractCategoryLabel.Location = New System.Drawing.Point(6, 5)
        Me.ContractCategoryLabel.Name = "Label8"
        Me.ContractCategoryLabel.Size = New System.Drawing.Size(117, 23)
        Me.ContractCategoryLabel.TabIndex = 72
        Me.ContractCategoryLabel.Text = "* 계약대분류"
        Me.ContractCategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContractCategoryValueLabel
        '
        Me.ContractCategoryValueLabel.BackColor = System.Drawing.Color.Ivory
        Me.ContractCategoryValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContractCategoryValueLabel.Location = New System.Drawing.Point(6, 31)
        Me.ContractCategoryValueLabel.Name = "Label9"
        Me.ContractCategoryValueLabel.Size = New System.Drawing.Size(117, 23)
        Me.ContractCategoryValueLabel.TabIndex = 72
        Me.ContractCategoryValueLabel.Text = "계약대분류 값"
        Me.ContractCategoryValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardExpiryBox
        '
        Me.CardExpiryBox.Location = New System.Drawing.Point(124, 33)
        Me.CardExpiryBox.Name = "TextBox4"
        Me.CardExpiryBox.Size = New System.Drawing.Size(57, 21)
        Me.CardExpiryBox.TabIndex = 69
        Me.CardExpiryBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CardNumberDashLabel
        '
        Me.CardNumberDashLabel.AutoSize = True
        Me.CardNumberDashLabel.Location = New System.Drawing.Point(339, 12)
        Me.CardNumberDashLabel.Name = "Label10"
        Me.CardNumberDashLabel.Size = New System.Drawing.Size(11, 12)
        Me.CardNumberDashLabel.TabIndex = 76
        Me.CardNumberDashLabel.Text = ""
        '
        'CardNumberPart4Box
        '
        Me.CardNumberPart4Box.Location = New System.Drawing.Point(353, 8)
        Me.CardNumberPart4Box.Name = "txt_카드_번호4"
        Me.CardNumberPart4Box.Size = New System.Drawing.Size(62, 21)
        Me.CardNumberPart4Box.TabIndex = 75
        Me.CardNumberPart4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CardInfoWarningLabel
        '
        Me.CardInfoWarningLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CardInfoWarningLabel.ForeColor = System.Drawing.Color.Red
        Me.CardInfoWarningLabel.Location = New System.Drawing.Point(452, 7)
        Me.CardInfoWarningLabel.Name = "LAB_카드정보는"
        Me.CardInfoWarningLabel.Size = New System.Drawing.Size(298, 44)
        Me.CardInfoWarningLabel.TabIndex = 77
        Me.CardInfoWarningLabel.Text = " * 카드번호는 필수기입"
        Me.CardInfoWarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_카드_충전_올랫_2020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 704)
        Me.Controls.Add(Me.CardChargePanel)
        Me.KeyPreview = True
        Me.Name = "frm_카드_충전_올랫_2020"
        Me.Text = "카드결제 결제(PG사 연동)-㈜팬시스PG"
        Me.ChargeTabs.ResumeLayout(False)
        Me.VanTabPage.ResumeLayout(False)
        Me.VanTabPage.PerformLayout()
        Me.AgreementPanel.ResumeLayout(False)
        Me.AgreementPanel.PerformLayout()
        Me.CardChargePanel.ResumeLayout(False)
        Me.UserInfoPanel.ResumeLayout(False)
        Me.UserInfoPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChargeTabs As System.Windows.Forms.TabControl
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents VanTabPage As System.Windows.Forms.TabPage
    Friend WithEvents TaxIdSeparatorMark2 As System.Windows.Forms.Label
    Friend WithEvents PhoneSeparatorMark2 As System.Windows.Forms.Label
    Friend WithEvents MobileSeparatorMark2 As System.Windows.Forms.Label
    Friend WithEvents MobileSeparatorMark1 As System.Windows.Forms.Label
    Friend WithEvents PhoneSeparatorMark1 As System.Windows.Forms.Label
    Friend WithEvents TaxIdSeparatorMark1 As System.Windows.Forms.Label
    Friend WithEvents TaxIdPart3Box As System.Windows.Forms.TextBox
    Friend WithEvents TaxIdPart2Box As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart3Box As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart2Box As System.Windows.Forms.TextBox
    Friend WithEvents ResidentPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart1Box As System.Windows.Forms.TextBox
    Friend WithEvents TaxIdPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents AgreeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContractorNameLabel As System.Windows.Forms.Label
    Friend WithEvents AgreementPanel As System.Windows.Forms.Panel
    Friend WithEvents CardInfoNoteLabel As System.Windows.Forms.Label
    Friend WithEvents ContractNoticeLabel As System.Windows.Forms.Label
    Friend WithEvents Consent2Text As System.Windows.Forms.RichTextBox
    Friend WithEvents Consent1Text As System.Windows.Forms.RichTextBox
    Friend WithEvents StoreNameLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents ResidentInputHintLabel As System.Windows.Forms.Label
    Friend WithEvents CorporateHintLabel As System.Windows.Forms.Label
    Friend WithEvents RequiredDocumentsHintLabel As System.Windows.Forms.Label
    Friend WithEvents OwnerNameBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNameBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreIdLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessTypeLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessItemLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents PickupNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents OwnerLabel As System.Windows.Forms.Label
    Friend WithEvents StoreLabel As System.Windows.Forms.Label
    Friend WithEvents CardRegistrationPanel As System.Windows.Forms.Panel
    Friend WithEvents CorporateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResidentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CorporateNumberBackBox As System.Windows.Forms.TextBox
    Friend WithEvents CorporateLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessCategoryBox As System.Windows.Forms.TextBox
    Friend WithEvents ManagerNameLabel As System.Windows.Forms.Label
    Friend WithEvents RepresentativeNameLabel As System.Windows.Forms.Label
    Friend WithEvents TaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BusinessTypeBox As System.Windows.Forms.TextBox
    Friend WithEvents ManagerNameLabel2 As System.Windows.Forms.Label
    Friend WithEvents MailBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents ShopNameLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CardChargePanel As System.Windows.Forms.Panel
    Friend WithEvents UserInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents CardNumberDashLabel2 As System.Windows.Forms.Label
    Friend WithEvents CardNumberDashLabel1 As System.Windows.Forms.Label
    Friend WithEvents CardNumberPart3Box As System.Windows.Forms.TextBox
    Friend WithEvents CardNumberPart2Box As System.Windows.Forms.TextBox
    Friend WithEvents CardNumberPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents ContractCategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CardInfoWarningLabel As System.Windows.Forms.Label
    Friend WithEvents CardNumberDashLabel As System.Windows.Forms.Label
    Friend WithEvents CardNumberPart4Box As System.Windows.Forms.TextBox
    Friend WithEvents CardExpiryBox As System.Windows.Forms.TextBox
    Friend WithEvents ContractCategoryValueLabel As System.Windows.Forms.Label
End Class
End Namespace
