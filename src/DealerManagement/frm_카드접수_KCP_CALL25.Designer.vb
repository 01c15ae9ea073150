Namespace ZENNENO
Partial Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_카드접수_KCP_CALL25))
        Me.ClickableLabel1 = New System.Windows.Forms.Label
        Me.PlainLabel1 = New System.Windows.Forms.Label
        Me.ClickableLabel2 = New System.Windows.Forms.Label
        Me.KeyPressBox1 = New System.Windows.Forms.TextBox
        Me.PlainLabel2 = New System.Windows.Forms.Label
        Me.ClickableLabel3 = New System.Windows.Forms.Label
        Me.ClickableLabel4 = New System.Windows.Forms.Label
        Me.SearchedAddressTextBox = New System.Windows.Forms.TextBox
        Me.ClickableLabel5 = New System.Windows.Forms.Label
        Me.ClickableLabel6 = New System.Windows.Forms.Label
        Me.ClickableLabel7 = New System.Windows.Forms.Label
        Me.EntryTextBox1 = New System.Windows.Forms.TextBox
        Me.ClickableLabel8 = New System.Windows.Forms.Label
        Me.PlainLabel3 = New System.Windows.Forms.Label
        Me.PlainLabel4 = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ValidateInputButton = New System.Windows.Forms.Button
        Me.PlainLabel5 = New System.Windows.Forms.Label
        Me.PaintPanel = New System.Windows.Forms.Panel
        Me.ZipCodeTextBox = New System.Windows.Forms.TextBox
        Me.SubmitButton = New System.Windows.Forms.Button
        Me.SubtitleLabel = New System.Windows.Forms.Label
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.HeaderLabel2 = New System.Windows.Forms.Label
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.ClickableLabel9 = New System.Windows.Forms.Label
        Me.NotesBox = New System.Windows.Forms.RichTextBox
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox
        Me.KeyInputBox1 = New System.Windows.Forms.TextBox
        Me.KeyInputBox2 = New System.Windows.Forms.TextBox
        Me.EntryTextBox2 = New System.Windows.Forms.TextBox
        Me.KeyInputBox3 = New System.Windows.Forms.TextBox
        Me.KeyInputBox4 = New System.Windows.Forms.TextBox
        Me.EntryTextBox3 = New System.Windows.Forms.TextBox
        Me.KeyInputBox5 = New System.Windows.Forms.TextBox
        Me.PlainTextBox2 = New System.Windows.Forms.TextBox
        Me.AmountInput = New System.Windows.Forms.TextBox
        Me.CardNumberInput = New System.Windows.Forms.TextBox
        Me.InstallmentInput = New System.Windows.Forms.TextBox
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.ApprovalLabel = New System.Windows.Forms.Label
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.DateLabel = New System.Windows.Forms.Label
        Me.NoticeLabel = New System.Windows.Forms.Label
        Me.ResultLabel2 = New System.Windows.Forms.Label
        Me.CardTypeLabel = New System.Windows.Forms.Label
        Me.CustomerNameCombo = New System.Windows.Forms.ComboBox
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.ApprovalNumberInput = New System.Windows.Forms.TextBox
        Me.ConfirmLabel = New System.Windows.Forms.Label
        Me.DateInput = New System.Windows.Forms.TextBox
        Me.ServiceLabel = New System.Windows.Forms.Label
        Me.MerchantInput = New System.Windows.Forms.TextBox
        Me.CountLabel = New System.Windows.Forms.Label
        Me.SlipInput = New System.Windows.Forms.TextBox
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.ResultTab = New System.Windows.Forms.TabPage
        Me.PersonalTypeCheckBox = New System.Windows.Forms.CheckBox
        Me.CorporateTypeCheckBox = New System.Windows.Forms.CheckBox
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.AmountLabel = New System.Windows.Forms.Label
        Me.PrintLabel = New System.Windows.Forms.Label
        Me.StampLabel = New System.Windows.Forms.Label
        Me.FooterLabel = New System.Windows.Forms.Label
        Me.KcpBusinessNumberPart3Input = New System.Windows.Forms.TextBox
        Me.KcpBusinessNumberPart2Input = New System.Windows.Forms.TextBox
        Me.KcpMobilePart3TextBox = New System.Windows.Forms.TextBox
        Me.KcpPhonePart3TextBox = New System.Windows.Forms.TextBox
        Me.KcpMobilePart2TextBox = New System.Windows.Forms.TextBox
        Me.KcpPhonePart2TextBox = New System.Windows.Forms.TextBox
        Me.RemarkTextBox = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.KcpMobilePart1TextBox = New System.Windows.Forms.TextBox
        Me.KcpPhonePart1TextBox = New System.Windows.Forms.TextBox
        Me.KcpBusinessNumberPart1TextBox = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.KcpSubmitButton = New System.Windows.Forms.Button
        Me.KcpCloseButton = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.InputTab = New System.Windows.Forms.TabPage
        Me.FooterPanel = New System.Windows.Forms.Panel
        Me.BrowserView = New System.Windows.Forms.WebBrowser
        Me.AddressSearchButton = New System.Windows.Forms.Button
        Me.ResultLabel = New System.Windows.Forms.Label
        Me.InputTextBox = New System.Windows.Forms.TextBox
        Me.TabIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.StatusLabel2 = New System.Windows.Forms.Label
        Me.PaintPanel.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.ResultTab.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.InputTab.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClickableLabel1
        '
        Me.ClickableLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel1.Location = New System.Drawing.Point(9, 55)
        Me.ClickableLabel1.Name = "Label3"
        Me.ClickableLabel1.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel1.TabIndex = 20
        Me.ClickableLabel1.Text = "주문고유번호"
        Me.ClickableLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlainLabel1
        '
        Me.PlainLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PlainLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PlainLabel1.Location = New System.Drawing.Point(132, 55)
        Me.PlainLabel1.Name = "Label1"
        Me.PlainLabel1.Size = New System.Drawing.Size(248, 23)
        Me.PlainLabel1.TabIndex = 0
        Me.PlainLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClickableLabel2
        '
        Me.ClickableLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel2.Location = New System.Drawing.Point(396, 55)
        Me.ClickableLabel2.Name = "Label2"
        Me.ClickableLabel2.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel2.TabIndex = 21
        Me.ClickableLabel2.Text = "주문자_이름"
        Me.ClickableLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyPressBox1
        '
        Me.KeyPressBox1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.KeyPressBox1.Location = New System.Drawing.Point(519, 56)
        Me.KeyPressBox1.Name = "txt_order_id"
        Me.KeyPressBox1.Size = New System.Drawing.Size(258, 21)
        Me.KeyPressBox1.TabIndex = 0
        '
        'PlainLabel2
        '
        Me.PlainLabel2.AutoSize = True
        Me.PlainLabel2.ForeColor = System.Drawing.Color.Red
        Me.PlainLabel2.Location = New System.Drawing.Point(272, 547)
        Me.PlainLabel2.Name = "Label7"
        Me.PlainLabel2.Size = New System.Drawing.Size(173, 12)
        Me.PlainLabel2.TabIndex = 17
        Me.PlainLabel2.Text = "예상승인금액_받은금액_재<>"
        Me.PlainLabel2.Visible = False
        '
        'ClickableLabel3
        '
        Me.ClickableLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel3.Location = New System.Drawing.Point(9, 119)
        Me.ClickableLabel3.Name = "Label4"
        Me.ClickableLabel3.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel3.TabIndex = 22
        Me.ClickableLabel3.Text = "주문자명"
        Me.ClickableLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClickableLabel4
        '
        Me.ClickableLabel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel4.Location = New System.Drawing.Point(396, 87)
        Me.ClickableLabel4.Name = "Label11"
        Me.ClickableLabel4.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel4.TabIndex = 23
        Me.ClickableLabel4.Text = "주문자_전화 1"
        Me.ClickableLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchedAddressTextBox
        '
        Me.SearchedAddressTextBox.Enabled = False
        Me.SearchedAddressTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.SearchedAddressTextBox.Location = New System.Drawing.Point(132, 86)
        Me.SearchedAddressTextBox.Name = "txt_UserName"
        Me.SearchedAddressTextBox.Size = New System.Drawing.Size(170, 21)
        Me.SearchedAddressTextBox.TabIndex = 1
        '
        'ClickableLabel5
        '
        Me.ClickableLabel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel5.Location = New System.Drawing.Point(9, 151)
        Me.ClickableLabel5.Name = "Label6"
        Me.ClickableLabel5.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel5.TabIndex = 24
        Me.ClickableLabel5.Text = "주문금액"
        Me.ClickableLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClickableLabel6
        '
        Me.ClickableLabel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel6.Location = New System.Drawing.Point(396, 119)
        Me.ClickableLabel6.Name = "Label5"
        Me.ClickableLabel6.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel6.TabIndex = 25
        Me.ClickableLabel6.Text = "주문자_전화 2"
        Me.ClickableLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClickableLabel7
        '
        Me.ClickableLabel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel7.Location = New System.Drawing.Point(9, 183)
        Me.ClickableLabel7.Name = "Label12"
        Me.ClickableLabel7.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel7.TabIndex = 26
        Me.ClickableLabel7.Text = "주문자 EMAIL"
        Me.ClickableLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryTextBox1
        '
        Me.EntryTextBox1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EntryTextBox1.Location = New System.Drawing.Point(132, 184)
        Me.EntryTextBox1.Name = "txt_email"
        Me.EntryTextBox1.Size = New System.Drawing.Size(248, 21)
        Me.EntryTextBox1.TabIndex = 12
        '
        'ClickableLabel8
        '
        Me.ClickableLabel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClickableLabel8.Location = New System.Drawing.Point(396, 151)
        Me.ClickableLabel8.Name = "Label10"
        Me.ClickableLabel8.Size = New System.Drawing.Size(117, 23)
        Me.ClickableLabel8.TabIndex = 27
        Me.ClickableLabel8.Text = "주문자 How"
        Me.ClickableLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlainLabel3
        '
        Me.PlainLabel3.AutoSize = True
        Me.PlainLabel3.ForeColor = System.Drawing.Color.Red
        Me.PlainLabel3.Location = New System.Drawing.Point(228, 535)
        Me.PlainLabel3.Name = "Label9"
        Me.PlainLabel3.Size = New System.Drawing.Size(217, 12)
        Me.PlainLabel3.TabIndex = 18
        Me.PlainLabel3.Text = "예상승인금액_재접수   *실 승인번호만"
        Me.PlainLabel3.Visible = False
        '
        'PlainLabel4
        '
        Me.PlainLabel4.AutoSize = True
        Me.PlainLabel4.ForeColor = System.Drawing.Color.Red
        Me.PlainLabel4.Location = New System.Drawing.Point(243, 559)
        Me.PlainLabel4.Name = "Label8"
        Me.PlainLabel4.Size = New System.Drawing.Size(167, 12)
        Me.PlainLabel4.TabIndex = 19
        Me.PlainLabel4.Text = "고객정보 확인바랍니다 !!!"
        Me.PlainLabel4.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(486, 534)
        Me.CloseButton.Name = "btn_MakeOrder"
        Me.CloseButton.Size = New System.Drawing.Size(127, 31)
        Me.CloseButton.TabIndex = 18
        Me.CloseButton.Text = "큰수 입력 및 CALL"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ValidateInputButton
        '
        Me.ValidateInputButton.Location = New System.Drawing.Point(657, 534)
        Me.ValidateInputButton.Name = "btn_auto"
        Me.ValidateInputButton.Size = New System.Drawing.Size(124, 31)
        Me.ValidateInputButton.TabIndex = 19
        Me.ValidateInputButton.Text = "전송→자동콜"
        Me.ValidateInputButton.UseVisualStyleBackColor = True
        '
        'PlainLabel5
        '
        Me.PlainLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlainLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PlainLabel5.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PlainLabel5.Location = New System.Drawing.Point(2, 3)
        Me.PlainLabel5.Name = "Label39"
        Me.PlainLabel5.Size = New System.Drawing.Size(789, 46)
        Me.PlainLabel5.TabIndex = 28
        Me.PlainLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaintPanel
        '
        Me.PaintPanel.BackColor = System.Drawing.Color.White
        Me.PaintPanel.Controls.Add(Me.ZipCodeTextBox)
        Me.PaintPanel.Controls.Add(Me.SubmitButton)
        Me.PaintPanel.Controls.Add(Me.SubtitleLabel)
        Me.PaintPanel.Controls.Add(Me.NoteLabel)
        Me.PaintPanel.Controls.Add(Me.Label16)
        Me.PaintPanel.Controls.Add(Me.HeaderLabel2)
        Me.PaintPanel.Controls.Add(Me.RichTextBox3)
        Me.PaintPanel.Controls.Add(Me.ClickableLabel9)
        Me.PaintPanel.Controls.Add(Me.NotesBox)
        Me.PaintPanel.Location = New System.Drawing.Point(-1, 296)
        Me.PaintPanel.Name = "Panel1"
        Me.PaintPanel.Size = New System.Drawing.Size(782, 223)
        Me.PaintPanel.TabIndex = 29
        '
        'ZipCodeTextBox
        '
        Me.ZipCodeTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ZipCodeTextBox.Location = New System.Drawing.Point(538, 184)
        Me.ZipCodeTextBox.Name = "txt_Kind"
        Me.ZipCodeTextBox.Size = New System.Drawing.Size(146, 21)
        Me.ZipCodeTextBox.TabIndex = 0
        Me.ZipCodeTextBox.Visible = False
        Me.ZipCodeTextBox.WordWrap = False
        '
        'SubmitButton
        '
        Me.SubmitButton.Location = New System.Drawing.Point(581, 31)
        Me.SubmitButton.Name = "btn_CopyAdd"
        Me.SubmitButton.Size = New System.Drawing.Size(162, 75)
        Me.SubmitButton.TabIndex = 5
        Me.SubmitButton.Text = "위 주소정보 복사→배송지로"
        Me.SubmitButton.UseVisualStyleBackColor = True
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Location = New System.Drawing.Point(652, 5)
        Me.SubtitleLabel.Name = "Label50"
        Me.SubtitleLabel.Size = New System.Drawing.Size(86, 12)
        Me.SubtitleLabel.TabIndex = 4
        Me.SubtitleLabel.Text = "접수진행비밀번호"
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.Navy
        Me.NoteLabel.Location = New System.Drawing.Point(189, 4)
        Me.NoteLabel.Name = "Label43"
        Me.NoteLabel.Size = New System.Drawing.Size(467, 13)
        Me.NoteLabel.TabIndex = 4
        Me.NoteLabel.Text = "♣    진행 방법 : 3번 (POS→콜발)   ♣   배송지정보는 되도록 입력요"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(102, 5)
        Me.Label16.Name = "Label13"
        Me.Label16.Size = New System.Drawing.Size(90, 12)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "주문자_환자정보"
        '
        'HeaderLabel2
        '
        Me.HeaderLabel2.AutoSize = True
        Me.HeaderLabel2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HeaderLabel2.ForeColor = System.Drawing.Color.Red
        Me.HeaderLabel2.Location = New System.Drawing.Point(3, 3)
        Me.HeaderLabel2.Name = "btn_order_close"
        Me.HeaderLabel2.Size = New System.Drawing.Size(68, 13)
        Me.HeaderLabel2.TabIndex = 3
        Me.HeaderLabel2.Text = "미접수확인"
        Me.HeaderLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.White
        Me.RichTextBox3.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(4, 19)
        Me.RichTextBox3.Name = "rich_help"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox3.Size = New System.Drawing.Size(774, 98)
        Me.RichTextBox3.TabIndex = 2
        Me.RichTextBox3.Text = ""
        '
        'ClickableLabel9
        '
        Me.ClickableLabel9.AutoSize = True
        Me.ClickableLabel9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ClickableLabel9.ForeColor = System.Drawing.Color.Red
        Me.ClickableLabel9.Location = New System.Drawing.Point(5, 120)
        Me.ClickableLabel9.Name = "Label14"
        Me.ClickableLabel9.Size = New System.Drawing.Size(143, 13)
        Me.ClickableLabel9.TabIndex = 1
        Me.ClickableLabel9.Text = "배송지 정보 Amer/Ter"
        Me.ClickableLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NotesBox
        '
        Me.NotesBox.BackColor = System.Drawing.Color.White
        Me.NotesBox.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NotesBox.Location = New System.Drawing.Point(4, 136)
        Me.NotesBox.Name = "RichTextBox2"
        Me.NotesBox.ReadOnly = True
        Me.NotesBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.NotesBox.Size = New System.Drawing.Size(773, 81)
        Me.NotesBox.TabIndex = 0
        Me.NotesBox.Text = ""
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.AutoSize = True
        Me.OptionCheckBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OptionCheckBox.ForeColor = System.Drawing.Color.Red
        Me.OptionCheckBox.Location = New System.Drawing.Point(9, 543)
        Me.OptionCheckBox.Name = "chk_ajaja"
        Me.OptionCheckBox.Size = New System.Drawing.Size(232, 19)
        Me.OptionCheckBox.TabIndex = 17
        Me.OptionCheckBox.Text = "고향 환자정보 복사제한 - 가장 마지막로"
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'KeyInputBox1
        '
        Me.KeyInputBox1.Location = New System.Drawing.Point(132, 120)
        Me.KeyInputBox1.Name = "txt_KeyCode"
        Me.KeyInputBox1.Size = New System.Drawing.Size(57, 21)
        Me.KeyInputBox1.TabIndex = 2
        Me.KeyInputBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeyInputBox2
        '
        Me.KeyInputBox2.Location = New System.Drawing.Point(203, 120)
        Me.KeyInputBox2.Name = "txt_Address3"
        Me.KeyInputBox2.Size = New System.Drawing.Size(75, 21)
        Me.KeyInputBox2.TabIndex = 3
        Me.KeyInputBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EntryTextBox2
        '
        Me.EntryTextBox2.Location = New System.Drawing.Point(296, 121)
        Me.EntryTextBox2.Name = "txt_Address2"
        Me.EntryTextBox2.Size = New System.Drawing.Size(84, 21)
        Me.EntryTextBox2.TabIndex = 4
        Me.EntryTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeyInputBox3
        '
        Me.KeyInputBox3.Location = New System.Drawing.Point(132, 152)
        Me.KeyInputBox3.Name = "txt_Address1"
        Me.KeyInputBox3.Size = New System.Drawing.Size(57, 21)
        Me.KeyInputBox3.TabIndex = 8
        Me.KeyInputBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeyInputBox4
        '
        Me.KeyInputBox4.Location = New System.Drawing.Point(203, 152)
        Me.KeyInputBox4.Name = "txt_zipcode"
        Me.KeyInputBox4.Size = New System.Drawing.Size(75, 21)
        Me.KeyInputBox4.TabIndex = 9
        Me.KeyInputBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EntryTextBox3
        '
        Me.EntryTextBox3.Location = New System.Drawing.Point(296, 152)
        Me.EntryTextBox3.Name = "txt_HP1123"
        Me.EntryTextBox3.Size = New System.Drawing.Size(84, 21)
        Me.EntryTextBox3.TabIndex = 10
        Me.EntryTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeyInputBox5
        '
        Me.KeyInputBox5.Location = New System.Drawing.Point(519, 120)
        Me.KeyInputBox5.Name = "txt_midtel3"
        Me.KeyInputBox5.Size = New System.Drawing.Size(57, 21)
        Me.KeyInputBox5.TabIndex = 5
        Me.KeyInputBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PlainTextBox2
        '
        Me.PlainTextBox2.Location = New System.Drawing.Point(590, 120)
        Me.PlainTextBox2.Name = "txt_midtel2"
        Me.PlainTextBox2.Size = New System.Drawing.Size(76, 21)
        Me.PlainTextBox2.TabIndex = 6
        Me.PlainTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AmountInput
        '
        Me.AmountInput.Location = New System.Drawing.Point(689, 120)
        Me.AmountInput.Name = "txt_TEL3"
        Me.AmountInput.Size = New System.Drawing.Size(88, 21)
        Me.AmountInput.TabIndex = 7
        Me.AmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CardNumberInput
        '
        Me.CardNumberInput.Location = New System.Drawing.Point(519, 152)
        Me.CardNumberInput.Name = "txt_TEL2"
        Me.CardNumberInput.Size = New System.Drawing.Size(147, 21)
        Me.CardNumberInput.TabIndex = 11
        Me.CardNumberInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'InstallmentInput
        '
        Me.InstallmentInput.Enabled = False
        Me.InstallmentInput.Location = New System.Drawing.Point(689, 152)
        Me.InstallmentInput.Name = "txt_hometel"
        Me.InstallmentInput.Size = New System.Drawing.Size(88, 21)
        Me.InstallmentInput.TabIndex = 14
        Me.InstallmentInput.Text = "010"
        Me.InstallmentInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(190, 127)
        Me.StatusLabel.Name = "Label78"
        Me.StatusLabel.Size = New System.Drawing.Size(11, 12)
        Me.StatusLabel.TabIndex = 32
        Me.StatusLabel.Text = "-"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(281, 124)
        Me.MessageLabel.Name = "Label77"
        Me.MessageLabel.Size = New System.Drawing.Size(11, 12)
        Me.MessageLabel.TabIndex = 32
        Me.MessageLabel.Text = "-"
        '
        'ApprovalLabel
        '
        Me.ApprovalLabel.AutoSize = True
        Me.ApprovalLabel.Location = New System.Drawing.Point(190, 159)
        Me.ApprovalLabel.Name = "Label76"
        Me.ApprovalLabel.Size = New System.Drawing.Size(11, 12)
        Me.ApprovalLabel.TabIndex = 32
        Me.ApprovalLabel.Text = "-"
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Location = New System.Drawing.Point(281, 159)
        Me.TotalLabel.Name = "Label75"
        Me.TotalLabel.Size = New System.Drawing.Size(11, 12)
        Me.TotalLabel.TabIndex = 32
        Me.TotalLabel.Text = "-"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Location = New System.Drawing.Point(578, 124)
        Me.DateLabel.Name = "Label74"
        Me.DateLabel.Size = New System.Drawing.Size(11, 12)
        Me.DateLabel.TabIndex = 32
        Me.DateLabel.Text = "-"
        '
        'NoticeLabel
        '
        Me.NoticeLabel.AutoSize = True
        Me.NoticeLabel.Location = New System.Drawing.Point(672, 124)
        Me.NoticeLabel.Name = "Label73"
        Me.NoticeLabel.Size = New System.Drawing.Size(11, 12)
        Me.NoticeLabel.TabIndex = 32
        Me.NoticeLabel.Text = "-"
        '
        'ResultLabel2
        '
        Me.ResultLabel2.AutoSize = True
        Me.ResultLabel2.Location = New System.Drawing.Point(672, 159)
        Me.ResultLabel2.Name = "Label71"
        Me.ResultLabel2.Size = New System.Drawing.Size(11, 12)
        Me.ResultLabel2.TabIndex = 32
        Me.ResultLabel2.Text = "-"
        '
        'CardTypeLabel
        '
        Me.CardTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardTypeLabel.Location = New System.Drawing.Point(396, 215)
        Me.CardTypeLabel.Name = "Label72"
        Me.CardTypeLabel.Size = New System.Drawing.Size(117, 23)
        Me.CardTypeLabel.TabIndex = 27
        Me.CardTypeLabel.Text = "환자 진단名"
        Me.CardTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomerNameCombo
        '
        Me.CustomerNameCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustomerNameCombo.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CustomerNameCombo.FormattingEnabled = True
        Me.CustomerNameCombo.Items.AddRange(New Object() {"운동능력 %", "청각장애 %", "시각장애 %", "언어장애 %", "지적장애 %", "뇌병변장애 %", "정신장애 %", "전신성장애 %", "간장애 %", "신장장애 %", "호흡기장애 %"})
        Me.CustomerNameCombo.Location = New System.Drawing.Point(519, 216)
        Me.CustomerNameCombo.Name = "cbo_condition"
        Me.CustomerNameCombo.Size = New System.Drawing.Size(257, 23)
        Me.CustomerNameCombo.TabIndex = 14
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(396, 183)
        Me.HeaderLabel.Name = "Label70"
        Me.HeaderLabel.Size = New System.Drawing.Size(117, 23)
        Me.HeaderLabel.TabIndex = 23
        Me.HeaderLabel.Text = "업무 담당자"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ApprovalNumberInput
        '
        Me.ApprovalNumberInput.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ApprovalNumberInput.Location = New System.Drawing.Point(519, 184)
        Me.ApprovalNumberInput.Name = "txt_extra"
        Me.ApprovalNumberInput.Size = New System.Drawing.Size(258, 21)
        Me.ApprovalNumberInput.TabIndex = 13
        '
        'ConfirmLabel
        '
        Me.ConfirmLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ConfirmLabel.Location = New System.Drawing.Point(9, 247)
        Me.ConfirmLabel.Name = "Label69"
        Me.ConfirmLabel.Size = New System.Drawing.Size(117, 23)
        Me.ConfirmLabel.TabIndex = 23
        Me.ConfirmLabel.Text = "회사명"
        Me.ConfirmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateInput
        '
        Me.DateInput.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DateInput.Location = New System.Drawing.Point(132, 248)
        Me.DateInput.Name = "txt_company"
        Me.DateInput.Size = New System.Drawing.Size(248, 21)
        Me.DateInput.TabIndex = 15
        '
        'ServiceLabel
        '
        Me.ServiceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServiceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServiceLabel.Location = New System.Drawing.Point(396, 247)
        Me.ServiceLabel.Name = "Label68"
        Me.ServiceLabel.Size = New System.Drawing.Size(117, 23)
        Me.ServiceLabel.TabIndex = 23
        Me.ServiceLabel.Text = "담당자 번호"
        Me.ServiceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MerchantInput
        '
        Me.MerchantInput.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MerchantInput.Location = New System.Drawing.Point(519, 248)
        Me.MerchantInput.Name = "txt_ipadr"
        Me.MerchantInput.Size = New System.Drawing.Size(258, 21)
        Me.MerchantInput.TabIndex = 16
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CountLabel.Location = New System.Drawing.Point(9, 215)
        Me.CountLabel.Name = "Label67"
        Me.CountLabel.Size = New System.Drawing.Size(117, 23)
        Me.CountLabel.TabIndex = 23
        Me.CountLabel.Text = "직원 성명"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SlipInput
        '
        Me.SlipInput.Enabled = False
        Me.SlipInput.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.SlipInput.Location = New System.Drawing.Point(132, 216)
        Me.SlipInput.Name = "txt_maker_name"
        Me.SlipInput.Size = New System.Drawing.Size(248, 21)
        Me.SlipInput.TabIndex = 14
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.ResultTab)
        Me.MainTabs.Controls.Add(Me.InputTab)
        Me.MainTabs.ImageList = Me.TabIcons
        Me.MainTabs.Location = New System.Drawing.Point(4, 6)
        Me.MainTabs.Name = "tab1_Reciever"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(673, 619)
        Me.MainTabs.TabIndex = 34
        '
        'ResultTab
        '
        Me.ResultTab.BackColor = System.Drawing.Color.Ivory
        Me.ResultTab.Controls.Add(Me.PersonalTypeCheckBox)
        Me.ResultTab.Controls.Add(Me.CorporateTypeCheckBox)
        Me.ResultTab.Controls.Add(Me.ErrorLabel)
        Me.ResultTab.Controls.Add(Me.TimeLabel)
        Me.ResultTab.Controls.Add(Me.AmountLabel)
        Me.ResultTab.Controls.Add(Me.PrintLabel)
        Me.ResultTab.Controls.Add(Me.StampLabel)
        Me.ResultTab.Controls.Add(Me.FooterLabel)
        Me.ResultTab.Controls.Add(Me.KcpBusinessNumberPart3Input)
        Me.ResultTab.Controls.Add(Me.KcpBusinessNumberPart2Input)
        Me.ResultTab.Controls.Add(Me.KcpMobilePart3TextBox)
        Me.ResultTab.Controls.Add(Me.KcpPhonePart3TextBox)
        Me.ResultTab.Controls.Add(Me.KcpMobilePart2TextBox)
        Me.ResultTab.Controls.Add(Me.KcpPhonePart2TextBox)
        Me.ResultTab.Controls.Add(Me.RemarkTextBox)
        Me.ResultTab.Controls.Add(Me.TextBox5)
        Me.ResultTab.Controls.Add(Me.KcpMobilePart1TextBox)
        Me.ResultTab.Controls.Add(Me.KcpPhonePart1TextBox)
        Me.ResultTab.Controls.Add(Me.KcpBusinessNumberPart1TextBox)
        Me.ResultTab.Controls.Add(Me.CheckBox1)
        Me.ResultTab.Controls.Add(Me.Label1)
        Me.ResultTab.Controls.Add(Me.Panel1)
        Me.ResultTab.Controls.Add(Me.Label4)
        Me.ResultTab.Controls.Add(Me.KcpSubmitButton)
        Me.ResultTab.Controls.Add(Me.KcpCloseButton)
        Me.ResultTab.Controls.Add(Me.Label5)
        Me.ResultTab.Controls.Add(Me.Label6)
        Me.ResultTab.Controls.Add(Me.Label7)
        Me.ResultTab.Controls.Add(Me.TextBox9)
        Me.ResultTab.Controls.Add(Me.TextBox10)
        Me.ResultTab.Controls.Add(Me.TextBox11)
        Me.ResultTab.Controls.Add(Me.Label8)
        Me.ResultTab.Controls.Add(Me.Label9)
        Me.ResultTab.Controls.Add(Me.Label10)
        Me.ResultTab.Controls.Add(Me.Label11)
        Me.ResultTab.Controls.Add(Me.Label12)
        Me.ResultTab.Controls.Add(Me.Label13)
        Me.ResultTab.Controls.Add(Me.Label14)
        Me.ResultTab.Controls.Add(Me.Label15)
        Me.ResultTab.Location = New System.Drawing.Point(4, 39)
        Me.ResultTab.Name = "TabPage2"
        Me.ResultTab.Size = New System.Drawing.Size(665, 576)
        Me.ResultTab.TabIndex = 2
        Me.ResultTab.Text = "배송지"
        Me.ResultTab.UseVisualStyleBackColor = True
        '
        'PersonalTypeCheckBox
        '
        Me.PersonalTypeCheckBox.AutoSize = True
        Me.PersonalTypeCheckBox.Location = New System.Drawing.Point(271, 557)
        Me.PersonalTypeCheckBox.Name = "chk_sheet_num3"
        Me.PersonalTypeCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.PersonalTypeCheckBox.TabIndex = 72
        Me.PersonalTypeCheckBox.Text = "입력 확인"
        Me.PersonalTypeCheckBox.UseVisualStyleBackColor = True
        Me.PersonalTypeCheckBox.Visible = False
        '
        'CorporateTypeCheckBox
        '
        Me.CorporateTypeCheckBox.AutoSize = True
        Me.CorporateTypeCheckBox.Checked = True
        Me.CorporateTypeCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CorporateTypeCheckBox.Location = New System.Drawing.Point(247, 553)
        Me.CorporateTypeCheckBox.Name = "chk_sheet_num2"
        Me.CorporateTypeCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.CorporateTypeCheckBox.TabIndex = 71
        Me.CorporateTypeCheckBox.Text = "미입력OK"
        Me.CorporateTypeCheckBox.UseVisualStyleBackColor = True
        Me.CorporateTypeCheckBox.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.Location = New System.Drawing.Point(242, 125)
        Me.ErrorLabel.Name = "Label92"
        Me.ErrorLabel.Size = New System.Drawing.Size(11, 12)
        Me.ErrorLabel.TabIndex = 64
        Me.ErrorLabel.Text = "-"
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.Location = New System.Drawing.Point(281, 190)
        Me.TimeLabel.Name = "Label88"
        Me.TimeLabel.Size = New System.Drawing.Size(11, 12)
        Me.TimeLabel.TabIndex = 68
        Me.TimeLabel.Text = "-"
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSize = True
        Me.AmountLabel.Location = New System.Drawing.Point(282, 223)
        Me.AmountLabel.Name = "Label83"
        Me.AmountLabel.Size = New System.Drawing.Size(11, 12)
        Me.AmountLabel.TabIndex = 69
        Me.AmountLabel.Text = "-"
        '
        'PrintLabel
        '
        Me.PrintLabel.AutoSize = True
        Me.PrintLabel.Location = New System.Drawing.Point(191, 223)
        Me.PrintLabel.Name = "Label84"
        Me.PrintLabel.Size = New System.Drawing.Size(11, 12)
        Me.PrintLabel.TabIndex = 70
        Me.PrintLabel.Text = "-"
        '
        'StampLabel
        '
        Me.StampLabel.AutoSize = True
        Me.StampLabel.Location = New System.Drawing.Point(190, 190)
        Me.StampLabel.Name = "Label85"
        Me.StampLabel.Size = New System.Drawing.Size(11, 12)
        Me.StampLabel.TabIndex = 65
        Me.StampLabel.Text = "-"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Location = New System.Drawing.Point(179, 125)
        Me.FooterLabel.Name = "Label86"
        Me.FooterLabel.Size = New System.Drawing.Size(11, 12)
        Me.FooterLabel.TabIndex = 66
        Me.FooterLabel.Text = "-"
        '
        'KcpBusinessNumberPart3Input
        '
        Me.KcpBusinessNumberPart3Input.Location = New System.Drawing.Point(261, 121)
        Me.KcpBusinessNumberPart3Input.Name = "txt_SheetZipCode3"
        Me.KcpBusinessNumberPart3Input.Size = New System.Drawing.Size(129, 21)
        Me.KcpBusinessNumberPart3Input.TabIndex = 37
        Me.KcpBusinessNumberPart3Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpBusinessNumberPart2Input
        '
        Me.KcpBusinessNumberPart2Input.Location = New System.Drawing.Point(195, 120)
        Me.KcpBusinessNumberPart2Input.Name = "txt_SheetZipCode2"
        Me.KcpBusinessNumberPart2Input.Size = New System.Drawing.Size(42, 21)
        Me.KcpBusinessNumberPart2Input.TabIndex = 36
        Me.KcpBusinessNumberPart2Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpMobilePart3TextBox
        '
        Me.KcpMobilePart3TextBox.Location = New System.Drawing.Point(296, 217)
        Me.KcpMobilePart3TextBox.Name = "txt_SheetAddress3"
        Me.KcpMobilePart3TextBox.Size = New System.Drawing.Size(94, 21)
        Me.KcpMobilePart3TextBox.TabIndex = 44
        Me.KcpMobilePart3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpPhonePart3TextBox
        '
        Me.KcpPhonePart3TextBox.Location = New System.Drawing.Point(296, 185)
        Me.KcpPhonePart3TextBox.Name = "txt_SheetAddress2"
        Me.KcpPhonePart3TextBox.Size = New System.Drawing.Size(94, 21)
        Me.KcpPhonePart3TextBox.TabIndex = 41
        Me.KcpPhonePart3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpMobilePart2TextBox
        '
        Me.KcpMobilePart2TextBox.Location = New System.Drawing.Point(203, 217)
        Me.KcpMobilePart2TextBox.Name = "txt_SheetAddress1"
        Me.KcpMobilePart2TextBox.Size = New System.Drawing.Size(76, 21)
        Me.KcpMobilePart2TextBox.TabIndex = 43
        Me.KcpMobilePart2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpPhonePart2TextBox
        '
        Me.KcpPhonePart2TextBox.Location = New System.Drawing.Point(203, 185)
        Me.KcpPhonePart2TextBox.Name = "txt_SheetReiever3"
        Me.KcpPhonePart2TextBox.Size = New System.Drawing.Size(75, 21)
        Me.KcpPhonePart2TextBox.TabIndex = 40
        Me.KcpPhonePart2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RemarkTextBox
        '
        Me.RemarkTextBox.Location = New System.Drawing.Point(271, 534)
        Me.RemarkTextBox.MaxLength = 7
        Me.RemarkTextBox.Name = "txt_SheetReiever2"
        Me.RemarkTextBox.Size = New System.Drawing.Size(71, 21)
        Me.RemarkTextBox.TabIndex = 47
        Me.RemarkTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RemarkTextBox.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(132, 280)
        Me.TextBox5.MaxLength = 15
        Me.TextBox5.Name = "chk_SheetNumOver2"
        Me.TextBox5.Size = New System.Drawing.Size(147, 21)
        Me.TextBox5.TabIndex = 46
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpMobilePart1TextBox
        '
        Me.KcpMobilePart1TextBox.Location = New System.Drawing.Point(132, 217)
        Me.KcpMobilePart1TextBox.Name = "KcpMobilePart1TextBox"
        Me.KcpMobilePart1TextBox.Size = New System.Drawing.Size(57, 21)
        Me.KcpMobilePart1TextBox.TabIndex = 42
        Me.KcpMobilePart1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpPhonePart1TextBox
        '
        Me.KcpPhonePart1TextBox.Location = New System.Drawing.Point(132, 185)
        Me.KcpPhonePart1TextBox.Name = "KcpPhonePart1TextBox"
        Me.KcpPhonePart1TextBox.Size = New System.Drawing.Size(57, 21)
        Me.KcpPhonePart1TextBox.TabIndex = 39
        Me.KcpPhonePart1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KcpBusinessNumberPart1TextBox
        '
        Me.KcpBusinessNumberPart1TextBox.Location = New System.Drawing.Point(132, 120)
        Me.KcpBusinessNumberPart1TextBox.Name = "KcpBusinessNumberPart1TextBox"
        Me.KcpBusinessNumberPart1TextBox.Size = New System.Drawing.Size(46, 21)
        Me.KcpBusinessNumberPart1TextBox.TabIndex = 35
        Me.KcpBusinessNumberPart1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Red
        Me.CheckBox1.Location = New System.Drawing.Point(9, 543)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(232, 19)
        Me.CheckBox1.TabIndex = 63
        Me.CheckBox1.Text = "고향 환자정보 복사제한 - 가장 마지막로"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(9, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 23)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "주문고유번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.RichTextBox2)
        Me.Panel1.Location = New System.Drawing.Point(-1, 318)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(658, 214)
        Me.Panel1.TabIndex = 62
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(227, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "배송지 정보"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(259, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "주문자 정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 125)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(650, 85)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.White
        Me.RichTextBox2.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 21)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox2.Size = New System.Drawing.Size(650, 85)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 3)
        Me.Label4.Name = "Label20"
        Me.Label4.Size = New System.Drawing.Size(661, 46)
        Me.Label4.TabIndex = 61
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KcpSubmitButton
        '
        Me.KcpSubmitButton.Location = New System.Drawing.Point(534, 538)
        Me.KcpSubmitButton.Name = "KcpSubmitButton"
        Me.KcpSubmitButton.Size = New System.Drawing.Size(124, 31)
        Me.KcpSubmitButton.TabIndex = 49
        Me.KcpSubmitButton.Text = "전송→자동콜"
        Me.KcpSubmitButton.UseVisualStyleBackColor = True
        '
        'KcpCloseButton
        '
        Me.KcpCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KcpCloseButton.Location = New System.Drawing.Point(398, 538)
        Me.KcpCloseButton.Name = "btn_small_send_location"
        Me.KcpCloseButton.Size = New System.Drawing.Size(127, 31)
        Me.KcpCloseButton.TabIndex = 48
        Me.KcpCloseButton.Text = "적은 배송지 입력"
        Me.KcpCloseButton.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(402, 283)
        Me.Label5.Name = "Label87"
        Me.Label5.Size = New System.Drawing.Size(213, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "** 사무실 요청사항이 있을 경우만 기술"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(396, 254)
        Me.Label6.Name = "Label111"
        Me.Label6.Size = New System.Drawing.Size(217, 12)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "***  입력시 이걸로 넣은것만 전송됨"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(396, 94)
        Me.Label7.Name = "Label110"
        Me.Label7.Size = New System.Drawing.Size(173, 12)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "배송지 정보 적은버전 입력"
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TextBox9.Location = New System.Drawing.Point(132, 248)
        Me.TextBox9.Name = "txt_small_send_location"
        Me.TextBox9.Size = New System.Drawing.Size(258, 21)
        Me.TextBox9.TabIndex = 45
        '
        'TextBox10
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TextBox10.Location = New System.Drawing.Point(132, 152)
        Me.TextBox10.Name = "txt_sheet3_1"
        Me.TextBox10.Size = New System.Drawing.Size(258, 21)
        Me.TextBox10.TabIndex = 38
        '
        'TextBox11
        '
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TextBox11.Location = New System.Drawing.Point(132, 89)
        Me.TextBox11.Name = "txt_sheet3_2"
        Me.TextBox11.Size = New System.Drawing.Size(258, 21)
        Me.TextBox11.TabIndex = 34
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(132, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(258, 23)
        Me.Label8.TabIndex = 33
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(9, 279)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 23)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "사무실 요청"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(9, 247)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 23)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "배송지 요약"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(9, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 23)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "받는 분 주소"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(9, 215)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 23)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "받는 분 전화 3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(9, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 23)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "받는 분 전화 2"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(9, 119)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 23)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "받는 분 전화 1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(9, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 23)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "받는 분 성함"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputTab
        '
        Me.InputTab.BackColor = System.Drawing.Color.Honeydew
        Me.InputTab.Controls.Add(Me.FooterPanel)
        Me.InputTab.Controls.Add(Me.AddressSearchButton)
        Me.InputTab.Controls.Add(Me.CustomerNameCombo)
        Me.InputTab.Controls.Add(Me.PlainLabel5)
        Me.InputTab.Controls.Add(Me.MessageLabel)
        Me.InputTab.Controls.Add(Me.ClickableLabel1)
        Me.InputTab.Controls.Add(Me.TotalLabel)
        Me.InputTab.Controls.Add(Me.ClickableLabel2)
        Me.InputTab.Controls.Add(Me.ResultLabel2)
        Me.InputTab.Controls.Add(Me.ClickableLabel3)
        Me.InputTab.Controls.Add(Me.NoticeLabel)
        Me.InputTab.Controls.Add(Me.ClickableLabel5)
        Me.InputTab.Controls.Add(Me.DateLabel)
        Me.InputTab.Controls.Add(Me.ClickableLabel6)
        Me.InputTab.Controls.Add(Me.ApprovalLabel)
        Me.InputTab.Controls.Add(Me.ResultLabel)
        Me.InputTab.Controls.Add(Me.ClickableLabel4)
        Me.InputTab.Controls.Add(Me.StatusLabel)
        Me.InputTab.Controls.Add(Me.HeaderLabel)
        Me.InputTab.Controls.Add(Me.EntryTextBox2)
        Me.InputTab.Controls.Add(Me.ConfirmLabel)
        Me.InputTab.Controls.Add(Me.KeyInputBox2)
        Me.InputTab.Controls.Add(Me.ServiceLabel)
        Me.InputTab.Controls.Add(Me.AmountInput)
        Me.InputTab.Controls.Add(Me.CountLabel)
        Me.InputTab.Controls.Add(Me.EntryTextBox3)
        Me.InputTab.Controls.Add(Me.ClickableLabel7)
        Me.InputTab.Controls.Add(Me.PlainTextBox2)
        Me.InputTab.Controls.Add(Me.ClickableLabel8)
        Me.InputTab.Controls.Add(Me.KeyInputBox4)
        Me.InputTab.Controls.Add(Me.CardTypeLabel)
        Me.InputTab.Controls.Add(Me.InstallmentInput)
        Me.InputTab.Controls.Add(Me.PlainLabel1)
        Me.InputTab.Controls.Add(Me.CardNumberInput)
        Me.InputTab.Controls.Add(Me.KeyPressBox1)
        Me.InputTab.Controls.Add(Me.InputTextBox)
        Me.InputTab.Controls.Add(Me.KeyInputBox5)
        Me.InputTab.Controls.Add(Me.SearchedAddressTextBox)
        Me.InputTab.Controls.Add(Me.KeyInputBox3)
        Me.InputTab.Controls.Add(Me.ApprovalNumberInput)
        Me.InputTab.Controls.Add(Me.KeyInputBox1)
        Me.InputTab.Controls.Add(Me.DateInput)
        Me.InputTab.Controls.Add(Me.OptionCheckBox)
        Me.InputTab.Controls.Add(Me.MerchantInput)
        Me.InputTab.Controls.Add(Me.PaintPanel)
        Me.InputTab.Controls.Add(Me.SlipInput)
        Me.InputTab.Controls.Add(Me.EntryTextBox1)
        Me.InputTab.Controls.Add(Me.ValidateInputButton)
        Me.InputTab.Controls.Add(Me.PlainLabel2)
        Me.InputTab.Controls.Add(Me.CloseButton)
        Me.InputTab.Controls.Add(Me.PlainLabel3)
        Me.InputTab.Controls.Add(Me.PlainLabel4)
        Me.InputTab.Location = New System.Drawing.Point(4, 39)
        Me.InputTab.Name = "TabPage1"
        Me.InputTab.Padding = New System.Windows.Forms.Padding(3)
        Me.InputTab.Size = New System.Drawing.Size(665, 576)
        Me.InputTab.TabIndex = 1
        Me.InputTab.Text = "예전"
        Me.InputTab.UseVisualStyleBackColor = True
        '
        'FooterPanel
        '
        Me.FooterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FooterPanel.Controls.Add(Me.BrowserView)
        Me.FooterPanel.Location = New System.Drawing.Point(782, 18)
        Me.FooterPanel.Name = "Panel8"
        Me.FooterPanel.Size = New System.Drawing.Size(386, 483)
        Me.FooterPanel.TabIndex = 371
        Me.FooterPanel.Visible = False
        '
        'BrowserView
        '
        Me.BrowserView.AllowWebBrowserDrop = False
        Me.BrowserView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BrowserView.IsWebBrowserContextMenuEnabled = False
        Me.BrowserView.Location = New System.Drawing.Point(5, 5)
        Me.BrowserView.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserView.Name = "Label1235"
        Me.BrowserView.ScriptErrorsSuppressed = True
        Me.BrowserView.ScrollBarsEnabled = False
        Me.BrowserView.Size = New System.Drawing.Size(374, 472)
        Me.BrowserView.TabIndex = 176
        Me.BrowserView.WebBrowserShortcutsEnabled = False
        '
        'AddressSearchButton
        '
        Me.AddressSearchButton.Location = New System.Drawing.Point(308, 87)
        Me.AddressSearchButton.Name = "btn_alta_reload"
        Me.AddressSearchButton.Size = New System.Drawing.Size(71, 22)
        Me.AddressSearchButton.TabIndex = 33
        Me.AddressSearchButton.Text = "자동콜"
        Me.AddressSearchButton.UseVisualStyleBackColor = True
        '
        'ResultLabel
        '
        Me.ResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResultLabel.Location = New System.Drawing.Point(9, 86)
        Me.ResultLabel.Name = "Label82"
        Me.ResultLabel.Size = New System.Drawing.Size(117, 23)
        Me.ResultLabel.TabIndex = 23
        Me.ResultLabel.Text = "환영인사"
        Me.ResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputTextBox
        '
        Me.InputTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.InputTextBox.Location = New System.Drawing.Point(519, 87)
        Me.InputTextBox.Name = "txt_alta_welcom"
        Me.InputTextBox.Size = New System.Drawing.Size(258, 21)
        Me.InputTextBox.TabIndex = 1
        '
        'TabIcons
        '
        Me.TabIcons.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.TabIcons.Images.SetKeyName(0, "bullet_star.png")
        Me.TabIcons.Images.SetKeyName(1, "icon_apple.gif")
        Me.TabIcons.Images.SetKeyName(2, "icon_exp.gif")
        Me.TabIcons.Images.SetKeyName(3, "icon_page.gif")
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.StatusLabel2)
        Me.MainPanel.Location = New System.Drawing.Point(315, 8)
        Me.MainPanel.Name = "Panel4"
        Me.MainPanel.Size = New System.Drawing.Size(350, 34)
        Me.MainPanel.TabIndex = 71
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel2.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel2.Location = New System.Drawing.Point(8, 6)
        Me.StatusLabel2.Name = "Label49"
        Me.StatusLabel2.Size = New System.Drawing.Size(337, 24)
        Me.StatusLabel2.TabIndex = 0
        Me.StatusLabel2.Text = "    사번 | 기존 작성으로는 주문 전송이 되지 않습니다~!"
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_카드접수_KCP_CALL25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 626)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.MainTabs)
        Me.KeyPreview = True
        Me.Name = "frm_카드접수_KCP_CALL25"
        Me.Text = "카드접수_KCP_CALL25"
        Me.PaintPanel.ResumeLayout(False)
        Me.PaintPanel.PerformLayout()
        Me.MainTabs.ResumeLayout(False)
        Me.ResultTab.ResumeLayout(False)
        Me.ResultTab.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.InputTab.ResumeLayout(False)
        Me.InputTab.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
