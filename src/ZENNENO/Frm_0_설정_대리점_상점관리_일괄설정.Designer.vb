Namespace ZENNENO
Partial Class Frm_0_설정_대리점_상점관리_일괄설정
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumberInput1 = New NumberInputControl.NumberInput()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NumberInput2 = New NumberInputControl.NumberInput()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.NumberInput3 = New NumberInputControl.NumberInput()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.NumberInput4 = New NumberInputControl.NumberInput()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.SetPaymentAutoChargeCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetNaviFarePlanCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetExpenseEvidenceCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetPaymentAmountRequiredCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetPrepaidAmountRequiredCheckBox(New System.Windows.Forms.CheckBox())
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.SetLabel1(New System.Windows.Forms.Label())
        Me.SetLabel2(New System.Windows.Forms.Label())
        Me.SetLabel3(New System.Windows.Forms.Label())
        Me.SetLabel4(New System.Windows.Forms.Label())
        Me.SetLabel5(New System.Windows.Forms.Label())
        Me.SetStoreDestinationChangeComboBox(New System.Windows.Forms.ComboBox())
        Me.SetStoreTimeChangeComboBox(New System.Windows.Forms.ComboBox())
        Me.SetLabel6(New System.Windows.Forms.Label())
        Me.SetButton1(New System.Windows.Forms.Button())
        Me.SetButton2(New System.Windows.Forms.Button())
        Me.SetLabel7(New System.Windows.Forms.Label())
        Me.SetLabel8(New System.Windows.Forms.Label())
        Me.SetLabel9(New System.Windows.Forms.Label())
        Me.SetLabel10(New System.Windows.Forms.Label())
        Me.SetLabel11(New System.Windows.Forms.Label())
        Me.SetCheckBox7(New System.Windows.Forms.CheckBox())
        Me.SetCheckBox8(New System.Windows.Forms.CheckBox())
        Me.SetCheckBox6(New System.Windows.Forms.CheckBox())
        Me.SetButton3(New System.Windows.Forms.Button())
        Me.SetLabel12(New System.Windows.Forms.Label())
        Me.SetDriverUsageComboBox(New System.Windows.Forms.ComboBox())
        Me.SetTextBox1(New System.Windows.Forms.TextBox())
        Me.SetTextBox2(New System.Windows.Forms.TextBox())
        Me.SetDriverCardPaymentComboBox(New System.Windows.Forms.ComboBox())
        Me.SetDriverPenaltyComboBox(New System.Windows.Forms.ComboBox())
        Me.SetLabel13(New System.Windows.Forms.Label())
        Me.SetLabel14(New System.Windows.Forms.Label())
        Me.SetDriverCallCountComboBox(New System.Windows.Forms.ComboBox())
        Me.SetCallShareDelaySecondsNumberInput(New NumberInputControl.NumberInput())
        Me.SetRejectShopButton(New System.Windows.Forms.Button())
        Me.SetPenaltyButton(New System.Windows.Forms.Button())
        Me.SetEl12Label(New System.Windows.Forms.Label())
        Me.SetUnit2Label(New System.Windows.Forms.Label())
        Me.SetTimeChangeCombo(New System.Windows.Forms.ComboBox())
        Me.SetUnmanagedCallDeductionCombo(New System.Windows.Forms.ComboBox())
        Me.SetQuickErrandDeductionTypeCombo(New System.Windows.Forms.ComboBox())
        Me.SetCallDisplayDelayLabel(New System.Windows.Forms.Label())
        Me.SetCallCountLabel(New System.Windows.Forms.Label())
        Me.SetPenaltyLabel(New System.Windows.Forms.Label())
        Me.SetTimeChangeLabel(New System.Windows.Forms.Label())
        Me.SetUnmanagedCallDeductionLabel(New System.Windows.Forms.Label())
        Me.SetDeductionTypeLabel(New System.Windows.Forms.Label())
        Me.SetCallDeductionChangeLabel(New System.Windows.Forms.Label())
        Me.SetContractAmountTextBox(New System.Windows.Forms.TextBox())
        Me.SetEl15Label(New System.Windows.Forms.Label())
        Me.SetEl14Label(New System.Windows.Forms.Label())
        Me.SetUnit1Label(New System.Windows.Forms.Label())
        Me.SetDeliveryAgencyDeductionTypeCombo(New System.Windows.Forms.ComboBox())
        Me.SetDailyDeductionTextBox(New TextBoxHint())
        Me.SetSecondLabel(New System.Windows.Forms.Label())
        Me.SetDestinationChangeLabel(New System.Windows.Forms.Label())
        Me.SetWithholdingReserveLabel(New System.Windows.Forms.Label())
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(875598), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(875606), StringTable.StringTable.GetResourceString(875620), StringTable.StringTable.GetResourceString(875632)})
        Me.ComboBox1.Location = New System.Drawing.Point(145, 37)
        Me.ComboBox1.Name = StringTable.StringTable.GetResourceString(875644)
        Me.ComboBox1.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox1.TabIndex = 427
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(875676), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(122, 42)
        Me.Label1.Name = StringTable.StringTable.GetResourceString(875684)
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 426
        Me.Label1.Text = StringTable.StringTable.GetResourceString(875702)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 37)
        Me.Label2.Name = StringTable.StringTable.GetResourceString(875708)
        Me.Label2.Size = New System.Drawing.Size(74, 23)
        Me.Label2.TabIndex = 425
        Me.Label2.Text = StringTable.StringTable.GetResourceString(875726)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumberInput1
        '
        Me.NumberInput1.AcceptsReturn = True
        Me.NumberInput1.AcceptsTab = True
        Me.NumberInput1.BackColor = System.Drawing.SystemColors.Window
        Me.NumberInput1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumberInput1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(875740), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NumberInput1.Location = New System.Drawing.Point(91, 42)
        Me.NumberInput1.MaxLength = 12
        Me.NumberInput1.Name = StringTable.StringTable.GetResourceString(875748)
        Me.NumberInput1.Size = New System.Drawing.Size(28, 15)
        Me.NumberInput1.TabIndex = 424
        Me.NumberInput1.Text = StringTable.StringTable.GetResourceString(875776)
        Me.NumberInput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumberInput1.TextNoComma = StringTable.StringTable.GetResourceString(875784)
        Me.NumberInput1.Use1000Comma = True
        Me.NumberInput1.UseEnterKey = False
        Me.NumberInput1.UseFloatBelowZeroSize = 2
        Me.NumberInput1.UseFloatInput = False
        Me.NumberInput1.UseMinusInput = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(86, 37)
        Me.Label3.Name = StringTable.StringTable.GetResourceString(875792)
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 423
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(291, 55)
        Me.Label4.Name = StringTable.StringTable.GetResourceString(875810)
        Me.Label4.Size = New System.Drawing.Size(74, 23)
        Me.Label4.TabIndex = 431
        Me.Label4.Text = StringTable.StringTable.GetResourceString(875826)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(11, 60)
        Me.Label5.Name = StringTable.StringTable.GetResourceString(875838)
        Me.Label5.Size = New System.Drawing.Size(74, 23)
        Me.Label5.TabIndex = 428
        Me.Label5.Text = StringTable.StringTable.GetResourceString(875854)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(875866), StringTable.StringTable.GetResourceString(875874)})
        Me.ComboBox2.Location = New System.Drawing.Point(86, 61)
        Me.ComboBox2.Name = StringTable.StringTable.GetResourceString(875882)
        Me.ComboBox2.Size = New System.Drawing.Size(93, 20)
        Me.ComboBox2.TabIndex = 429
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(875912), StringTable.StringTable.GetResourceString(875944)})
        Me.ComboBox3.Location = New System.Drawing.Point(366, 57)
        Me.ComboBox3.Name = StringTable.StringTable.GetResourceString(875976)
        Me.ComboBox3.Size = New System.Drawing.Size(188, 20)
        Me.ComboBox3.TabIndex = 430
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.NumberInput2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(217, 81)
        Me.Panel1.Name = StringTable.StringTable.GetResourceString(876022)
        Me.Panel1.Size = New System.Drawing.Size(237, 26)
        Me.Panel1.TabIndex = 1340
        '
        'NumberInput2
        '
        Me.NumberInput2.AcceptsReturn = True
        Me.NumberInput2.AcceptsTab = True
        Me.NumberInput2.BackColor = System.Drawing.SystemColors.Window
        Me.NumberInput2.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(876042), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NumberInput2.Location = New System.Drawing.Point(3, 3)
        Me.NumberInput2.MaxLength = 12
        Me.NumberInput2.Name = StringTable.StringTable.GetResourceString(876050)
        Me.NumberInput2.Size = New System.Drawing.Size(59, 22)
        Me.NumberInput2.TabIndex = 20
        Me.NumberInput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberInput2.TextNoComma = ""
        Me.NumberInput2.Use1000Comma = True
        Me.NumberInput2.UseEnterKey = False
        Me.NumberInput2.UseFloatBelowZeroSize = 2
        Me.NumberInput2.UseFloatInput = False
        Me.NumberInput2.UseMinusInput = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 8)
        Me.Label6.Name = StringTable.StringTable.GetResourceString(876080)
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = StringTable.StringTable.GetResourceString(876104)
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(102, 6)
        Me.CheckBox1.Name = StringTable.StringTable.GetResourceString(876110)
        Me.CheckBox1.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Text = StringTable.StringTable.GetResourceString(876146)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(86, 84)
        Me.ComboBox4.Name = StringTable.StringTable.GetResourceString(876160)
        Me.ComboBox4.Size = New System.Drawing.Size(128, 20)
        Me.ComboBox4.TabIndex = 1339
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(11, 83)
        Me.Label7.Name = StringTable.StringTable.GetResourceString(876190)
        Me.Label7.Size = New System.Drawing.Size(74, 23)
        Me.Label7.TabIndex = 1338
        Me.Label7.Text = StringTable.StringTable.GetResourceString(876206)
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Controls.Add(Me.NumberInput3)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.ComboBox5)
        Me.Panel2.Location = New System.Drawing.Point(215, 107)
        Me.Panel2.Name = StringTable.StringTable.GetResourceString(876218)
        Me.Panel2.Size = New System.Drawing.Size(253, 23)
        Me.Panel2.TabIndex = 1343
        Me.Panel2.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(187, 4)
        Me.CheckBox2.Name = StringTable.StringTable.GetResourceString(876246)
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 29
        Me.CheckBox2.Text = StringTable.StringTable.GetResourceString(876284)
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'NumberInput3
        '
        Me.NumberInput3.AcceptsReturn = True
        Me.NumberInput3.AcceptsTab = True
        Me.NumberInput3.BackColor = System.Drawing.SystemColors.Window
        Me.NumberInput3.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(876294), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NumberInput3.Location = New System.Drawing.Point(92, 1)
        Me.NumberInput3.MaxLength = 12
        Me.NumberInput3.Name = StringTable.StringTable.GetResourceString(876302)
        Me.NumberInput3.Size = New System.Drawing.Size(72, 22)
        Me.NumberInput3.TabIndex = 28
        Me.NumberInput3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberInput3.TextNoComma = ""
        Me.NumberInput3.Use1000Comma = True
        Me.NumberInput3.UseEnterKey = False
        Me.NumberInput3.UseFloatBelowZeroSize = 2
        Me.NumberInput3.UseFloatInput = False
        Me.NumberInput3.UseMinusInput = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(166, 5)
        Me.Label8.Name = StringTable.StringTable.GetResourceString(876338)
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = StringTable.StringTable.GetResourceString(876364)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(74, 5)
        Me.Label9.Name = StringTable.StringTable.GetResourceString(876370)
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = StringTable.StringTable.GetResourceString(876396)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(2, 5)
        Me.Label10.Name = StringTable.StringTable.GetResourceString(876402)
        Me.Label10.Size = New System.Drawing.Size(29, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = StringTable.StringTable.GetResourceString(876428)
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(31, 1)
        Me.ComboBox5.Name = StringTable.StringTable.GetResourceString(876436)
        Me.ComboBox5.Size = New System.Drawing.Size(43, 20)
        Me.ComboBox5.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(11, 106)
        Me.Label11.Name = StringTable.StringTable.GetResourceString(876472)
        Me.Label11.Size = New System.Drawing.Size(74, 23)
        Me.Label11.TabIndex = 1342
        Me.Label11.Text = StringTable.StringTable.GetResourceString(876490)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(876504), StringTable.StringTable.GetResourceString(876516)})
        Me.ComboBox6.Location = New System.Drawing.Point(86, 107)
        Me.ComboBox6.Name = StringTable.StringTable.GetResourceString(876530)
        Me.ComboBox6.Size = New System.Drawing.Size(124, 20)
        Me.ComboBox6.TabIndex = 1341
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.MaskedTextBox1)
        Me.Panel3.Controls.Add(Me.NumberInput4)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Location = New System.Drawing.Point(214, 129)
        Me.Panel3.Name = StringTable.StringTable.GetResourceString(876562)
        Me.Panel3.Size = New System.Drawing.Size(238, 25)
        Me.Panel3.TabIndex = 1346
        Me.Panel3.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 7)
        Me.Label12.Name = StringTable.StringTable.GetResourceString(876590)
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 813
        Me.Label12.Text = StringTable.StringTable.GetResourceString(876608)
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(876618), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MaskedTextBox1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.MaskedTextBox1.Location = New System.Drawing.Point(54, 0)
        Me.MaskedTextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaskedTextBox1.Mask = StringTable.StringTable.GetResourceString(876632)
        Me.MaskedTextBox1.Name = StringTable.StringTable.GetResourceString(876656)
        Me.MaskedTextBox1.Size = New System.Drawing.Size(73, 23)
        Me.MaskedTextBox1.TabIndex = 812
        Me.MaskedTextBox1.TabStop = False
        '
        'NumberInput4
        '
        Me.NumberInput4.AcceptsReturn = True
        Me.NumberInput4.AcceptsTab = True
        Me.NumberInput4.BackColor = System.Drawing.SystemColors.Window
        Me.NumberInput4.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(876698), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NumberInput4.Location = New System.Drawing.Point(133, 2)
        Me.NumberInput4.MaxLength = 12
        Me.NumberInput4.Name = StringTable.StringTable.GetResourceString(876706)
        Me.NumberInput4.Size = New System.Drawing.Size(71, 22)
        Me.NumberInput4.TabIndex = 28
        Me.NumberInput4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumberInput4.TextNoComma = ""
        Me.NumberInput4.Use1000Comma = True
        Me.NumberInput4.UseEnterKey = False
        Me.NumberInput4.UseFloatBelowZeroSize = 2
        Me.NumberInput4.UseFloatInput = False
        Me.NumberInput4.UseMinusInput = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(205, 7)
        Me.Label13.Name = StringTable.StringTable.GetResourceString(876742)
        Me.Label13.Size = New System.Drawing.Size(16, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = StringTable.StringTable.GetResourceString(876760)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(11, 129)
        Me.Label14.Name = StringTable.StringTable.GetResourceString(876766)
        Me.Label14.Size = New System.Drawing.Size(74, 23)
        Me.Label14.TabIndex = 1345
        Me.Label14.Text = StringTable.StringTable.GetResourceString(876784)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(876798), StringTable.StringTable.GetResourceString(876810)})
        Me.ComboBox7.Location = New System.Drawing.Point(86, 130)
        Me.ComboBox7.Name = StringTable.StringTable.GetResourceString(876824)
        Me.ComboBox7.Size = New System.Drawing.Size(124, 20)
        Me.ComboBox7.TabIndex = 1344
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(11, 151)
        Me.Label15.Name = StringTable.StringTable.GetResourceString(876856)
        Me.Label15.Size = New System.Drawing.Size(74, 23)
        Me.Label15.TabIndex = 1350
        Me.Label15.Text = StringTable.StringTable.GetResourceString(876872)
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(876884), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(876892), StringTable.StringTable.GetResourceString(876904), StringTable.StringTable.GetResourceString(876912), StringTable.StringTable.GetResourceString(876918), StringTable.StringTable.GetResourceString(876924), StringTable.StringTable.GetResourceString(876930), StringTable.StringTable.GetResourceString(876936), StringTable.StringTable.GetResourceString(876942), StringTable.StringTable.GetResourceString(876948), StringTable.StringTable.GetResourceString(876954), StringTable.StringTable.GetResourceString(876962), StringTable.StringTable.GetResourceString(876970), StringTable.StringTable.GetResourceString(876978), StringTable.StringTable.GetResourceString(876986), StringTable.StringTable.GetResourceString(876994), StringTable.StringTable.GetResourceString(877002), StringTable.StringTable.GetResourceString(877010), StringTable.StringTable.GetResourceString(877018), StringTable.StringTable.GetResourceString(877026), StringTable.StringTable.GetResourceString(877034), StringTable.StringTable.GetResourceString(877042), StringTable.StringTable.GetResourceString(877050), StringTable.StringTable.GetResourceString(877058), StringTable.StringTable.GetResourceString(877066), StringTable.StringTable.GetResourceString(877074), StringTable.StringTable.GetResourceString(877082), StringTable.StringTable.GetResourceString(877090)})
        Me.ComboBox8.Location = New System.Drawing.Point(86, 153)
        Me.ComboBox8.Name = StringTable.StringTable.GetResourceString(877098)
        Me.ComboBox8.Size = New System.Drawing.Size(162, 21)
        Me.ComboBox8.TabIndex = 1348
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(168, 154)
        Me.Label16.Name = StringTable.StringTable.GetResourceString(877128)
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 1349
        Me.Label16.Text = StringTable.StringTable.GetResourceString(877152)
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(94, 247)
        Me.CheckBox3.Name = StringTable.StringTable.GetResourceString(877158)
        Me.CheckBox3.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox3.TabIndex = 1352
        Me.CheckBox3.Text = StringTable.StringTable.GetResourceString(877196)
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(877226), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Red
        Me.CheckBox4.Location = New System.Drawing.Point(94, 291)
        Me.CheckBox4.Name = StringTable.StringTable.GetResourceString(877234)
        Me.CheckBox4.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox4.TabIndex = 1370
        Me.CheckBox4.Text = StringTable.StringTable.GetResourceString(877266)
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(877286), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox5.Location = New System.Drawing.Point(94, 313)
        Me.CheckBox5.Name = StringTable.StringTable.GetResourceString(877294)
        Me.CheckBox5.Size = New System.Drawing.Size(311, 16)
        Me.CheckBox5.TabIndex = 1365
        Me.CheckBox5.Text = StringTable.StringTable.GetResourceString(877338)
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GetPaymentAutoChargeCheckBox
        '
        Me.GetPaymentAutoChargeCheckBox().AutoSize = True
        Me.GetPaymentAutoChargeCheckBox().Location = New System.Drawing.Point(374, 268)
        Me.GetPaymentAutoChargeCheckBox().Name = StringTable.StringTable.GetResourceString(877396)
        Me.GetPaymentAutoChargeCheckBox().Size = New System.Drawing.Size(112, 16)
        Me.GetPaymentAutoChargeCheckBox().TabIndex = 1364
        Me.GetPaymentAutoChargeCheckBox().Text = StringTable.StringTable.GetResourceString(877432)
        Me.GetPaymentAutoChargeCheckBox().UseVisualStyleBackColor = True
        '
        'GetNaviFarePlanCheckBox
        '
        Me.GetNaviFarePlanCheckBox().AutoSize = True
        Me.GetNaviFarePlanCheckBox().Location = New System.Drawing.Point(94, 268)
        Me.GetNaviFarePlanCheckBox().Name = StringTable.StringTable.GetResourceString(877452)
        Me.GetNaviFarePlanCheckBox().Size = New System.Drawing.Size(132, 16)
        Me.GetNaviFarePlanCheckBox().TabIndex = 1367
        Me.GetNaviFarePlanCheckBox().Text = StringTable.StringTable.GetResourceString(877476)
        Me.GetNaviFarePlanCheckBox().UseVisualStyleBackColor = True
        '
        'GetExpenseEvidenceCheckBox
        '
        Me.GetExpenseEvidenceCheckBox().AutoSize = True
        Me.GetExpenseEvidenceCheckBox().Location = New System.Drawing.Point(374, 246)
        Me.GetExpenseEvidenceCheckBox().Name = StringTable.StringTable.GetResourceString(877502)
        Me.GetExpenseEvidenceCheckBox().Size = New System.Drawing.Size(196, 16)
        Me.GetExpenseEvidenceCheckBox().TabIndex = 1366
        Me.GetExpenseEvidenceCheckBox().Text = StringTable.StringTable.GetResourceString(877548)
        Me.GetExpenseEvidenceCheckBox().UseVisualStyleBackColor = True
        '
        'GetPaymentAmountRequiredCheckBox
        '
        Me.GetPaymentAmountRequiredCheckBox().AutoSize = True
        Me.GetPaymentAmountRequiredCheckBox().Location = New System.Drawing.Point(374, 226)
        Me.GetPaymentAmountRequiredCheckBox().Name = StringTable.StringTable.GetResourceString(877586)
        Me.GetPaymentAmountRequiredCheckBox().Size = New System.Drawing.Size(164, 16)
        Me.GetPaymentAmountRequiredCheckBox().TabIndex = 1356
        Me.GetPaymentAmountRequiredCheckBox().Text = StringTable.StringTable.GetResourceString(877630)
        Me.GetPaymentAmountRequiredCheckBox().UseVisualStyleBackColor = True
        '
        'GetPrepaidAmountRequiredCheckBox
        '
        Me.GetPrepaidAmountRequiredCheckBox().AutoSize = True
        Me.GetPrepaidAmountRequiredCheckBox().Location = New System.Drawing.Point(94, 225)
        Me.GetPrepaidAmountRequiredCheckBox().Name = StringTable.StringTable.GetResourceString(877660)
        Me.GetPrepaidAmountRequiredCheckBox().Size = New System.Drawing.Size(176, 16)
        Me.GetPrepaidAmountRequiredCheckBox().TabIndex = 1355
        Me.GetPrepaidAmountRequiredCheckBox().Text = StringTable.StringTable.GetResourceString(877704)
        Me.GetPrepaidAmountRequiredCheckBox().UseVisualStyleBackColor = True
        '
        'GetLabel1
        '
        Me.GetLabel1().BackColor = System.Drawing.Color.White
        Me.GetLabel1().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel1().Location = New System.Drawing.Point(11, 308)
        Me.GetLabel1().Name = StringTable.StringTable.GetResourceString(877736)
        Me.GetLabel1().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel1().TabIndex = 1362
        Me.GetLabel1().Text = StringTable.StringTable.GetResourceString(877752)
        Me.GetLabel1().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel2
        '
        Me.GetLabel2().BackColor = System.Drawing.Color.White
        Me.GetLabel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel2().Location = New System.Drawing.Point(291, 264)
        Me.GetLabel2().Name = StringTable.StringTable.GetResourceString(877764)
        Me.GetLabel2().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel2().TabIndex = 1363
        Me.GetLabel2().Text = StringTable.StringTable.GetResourceString(877782)
        Me.GetLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel3
        '
        Me.GetLabel3().BackColor = System.Drawing.Color.White
        Me.GetLabel3().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel3().Location = New System.Drawing.Point(11, 264)
        Me.GetLabel3().Name = StringTable.StringTable.GetResourceString(877796)
        Me.GetLabel3().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel3().TabIndex = 1357
        Me.GetLabel3().Text = StringTable.StringTable.GetResourceString(877812)
        Me.GetLabel3().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel4
        '
        Me.GetLabel4().BackColor = System.Drawing.Color.White
        Me.GetLabel4().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel4().Location = New System.Drawing.Point(11, 197)
        Me.GetLabel4().Name = StringTable.StringTable.GetResourceString(877824)
        Me.GetLabel4().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel4().TabIndex = 1360
        Me.GetLabel4().Text = StringTable.StringTable.GetResourceString(877840)
        Me.GetLabel4().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel5
        '
        Me.GetLabel5().BackColor = System.Drawing.Color.White
        Me.GetLabel5().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel5().Location = New System.Drawing.Point(11, 174)
        Me.GetLabel5().Name = StringTable.StringTable.GetResourceString(877852)
        Me.GetLabel5().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel5().TabIndex = 1359
        Me.GetLabel5().Text = StringTable.StringTable.GetResourceString(877870)
        Me.GetLabel5().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetStoreDestinationChangeComboBox
        '
        Me.GetStoreDestinationChangeComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetStoreDestinationChangeComboBox().FormattingEnabled = True
        Me.GetStoreDestinationChangeComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(877884), StringTable.StringTable.GetResourceString(877908)})
        Me.GetStoreDestinationChangeComboBox().Location = New System.Drawing.Point(86, 176)
        Me.GetStoreDestinationChangeComboBox().Name = StringTable.StringTable.GetResourceString(877932)
        Me.GetStoreDestinationChangeComboBox().Size = New System.Drawing.Size(124, 20)
        Me.GetStoreDestinationChangeComboBox().TabIndex = 1368
        '
        'GetStoreTimeChangeComboBox
        '
        Me.GetStoreTimeChangeComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetStoreTimeChangeComboBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(877990), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetStoreTimeChangeComboBox().FormattingEnabled = True
        Me.GetStoreTimeChangeComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(877998), StringTable.StringTable.GetResourceString(878012)})
        Me.GetStoreTimeChangeComboBox().Location = New System.Drawing.Point(86, 199)
        Me.GetStoreTimeChangeComboBox().Name = StringTable.StringTable.GetResourceString(878026)
        Me.GetStoreTimeChangeComboBox().Size = New System.Drawing.Size(162, 20)
        Me.GetStoreTimeChangeComboBox().TabIndex = 1354
        '
        'GetLabel6
        '
        Me.GetLabel6().AutoSize = True
        Me.GetLabel6().ForeColor = System.Drawing.Color.Green
        Me.GetLabel6().Location = New System.Drawing.Point(14, 16)
        Me.GetLabel6().Name = StringTable.StringTable.GetResourceString(878062)
        Me.GetLabel6().Size = New System.Drawing.Size(285, 12)
        Me.GetLabel6().TabIndex = 1371
        Me.GetLabel6().Text = StringTable.StringTable.GetResourceString(878078)
        '
        'GetButton1
        '
        Me.GetButton1().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButton1().Location = New System.Drawing.Point(319, 335)
        Me.GetButton1().Name = StringTable.StringTable.GetResourceString(878138)
        Me.GetButton1().Size = New System.Drawing.Size(216, 38)
        Me.GetButton1().TabIndex = 1373
        Me.GetButton1().Text = StringTable.StringTable.GetResourceString(878168)
        Me.GetButton1().UseVisualStyleBackColor = False
        '
        'GetButton2
        '
        Me.GetButton2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButton2().Location = New System.Drawing.Point(16, 356)
        Me.GetButton2().Name = StringTable.StringTable.GetResourceString(878190)
        Me.GetButton2().Size = New System.Drawing.Size(157, 35)
        Me.GetButton2().TabIndex = 1374
        Me.GetButton2().Text = StringTable.StringTable.GetResourceString(878210)
        Me.GetButton2().UseVisualStyleBackColor = False
        '
        'GetLabel7
        '
        Me.GetLabel7().BackColor = System.Drawing.Color.White
        Me.GetLabel7().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel7().Location = New System.Drawing.Point(11, 220)
        Me.GetLabel7().Name = StringTable.StringTable.GetResourceString(878222)
        Me.GetLabel7().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel7().TabIndex = 1361
        Me.GetLabel7().Text = StringTable.StringTable.GetResourceString(878238)
        Me.GetLabel7().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel8
        '
        Me.GetLabel8().BackColor = System.Drawing.Color.White
        Me.GetLabel8().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel8().Location = New System.Drawing.Point(291, 220)
        Me.GetLabel8().Name = StringTable.StringTable.GetResourceString(878250)
        Me.GetLabel8().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel8().TabIndex = 1361
        Me.GetLabel8().Text = StringTable.StringTable.GetResourceString(878268)
        Me.GetLabel8().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel9
        '
        Me.GetLabel9().BackColor = System.Drawing.Color.White
        Me.GetLabel9().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel9().Location = New System.Drawing.Point(11, 242)
        Me.GetLabel9().Name = StringTable.StringTable.GetResourceString(878282)
        Me.GetLabel9().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel9().TabIndex = 1361
        Me.GetLabel9().Text = StringTable.StringTable.GetResourceString(878298)
        Me.GetLabel9().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel10
        '
        Me.GetLabel10().BackColor = System.Drawing.Color.White
        Me.GetLabel10().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel10().Location = New System.Drawing.Point(291, 242)
        Me.GetLabel10().Name = StringTable.StringTable.GetResourceString(878310)
        Me.GetLabel10().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel10().TabIndex = 1361
        Me.GetLabel10().Text = StringTable.StringTable.GetResourceString(878326)
        Me.GetLabel10().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel11
        '
        Me.GetLabel11().BackColor = System.Drawing.Color.White
        Me.GetLabel11().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel11().Location = New System.Drawing.Point(11, 286)
        Me.GetLabel11().Name = StringTable.StringTable.GetResourceString(878338)
        Me.GetLabel11().Size = New System.Drawing.Size(74, 23)
        Me.GetLabel11().TabIndex = 1363
        Me.GetLabel11().Text = StringTable.StringTable.GetResourceString(878354)
        Me.GetLabel11().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCheckBox6
        '
        Me.GetCheckBox6().AutoSize = True
        Me.GetCheckBox6().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCheckBox6().Location = New System.Drawing.Point(371, 671)
        Me.GetCheckBox6().Name = StringTable.StringTable.GetResourceString(878366)
        Me.GetCheckBox6().Size = New System.Drawing.Size(236, 16)
        Me.GetCheckBox6().TabIndex = 1377
        Me.GetCheckBox6().Text = StringTable.StringTable.GetResourceString(878404)
        Me.GetCheckBox6().UseVisualStyleBackColor = True
        '
        'GetCheckBox7
        '
        Me.GetCheckBox7().AutoSize = True
        Me.GetCheckBox7().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878452), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCheckBox7().ForeColor = System.Drawing.Color.Red
        Me.GetCheckBox7().Location = New System.Drawing.Point(28, 402)
        Me.GetCheckBox7().Name = StringTable.StringTable.GetResourceString(878460)
        Me.GetCheckBox7().Size = New System.Drawing.Size(220, 17)
        Me.GetCheckBox7().TabIndex = 1376
        Me.GetCheckBox7().Text = StringTable.StringTable.GetResourceString(878492)
        Me.GetCheckBox7().UseVisualStyleBackColor = True
        '
        'GetCheckBox8
        '
        Me.GetCheckBox8().AutoSize = True
        Me.GetCheckBox8().Enabled = False
        Me.GetCheckBox8().Location = New System.Drawing.Point(374, 696)
        Me.GetCheckBox8().Name = StringTable.StringTable.GetResourceString(878532)
        Me.GetCheckBox8().Size = New System.Drawing.Size(180, 16)
        Me.GetCheckBox8().TabIndex = 1375
        Me.GetCheckBox8().Text = StringTable.StringTable.GetResourceString(878570)
        Me.GetCheckBox8().UseVisualStyleBackColor = True
        Me.GetCheckBox8().Visible = False
        '
        'GetButton3
        '
        Me.GetButton3().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButton3().Location = New System.Drawing.Point(319, 379)
        Me.GetButton3().Name = StringTable.StringTable.GetResourceString(878604)
        Me.GetButton3().Size = New System.Drawing.Size(265, 25)
        Me.GetButton3().TabIndex = 1395
        Me.GetButton3().Text = StringTable.StringTable.GetResourceString(878646)
        Me.GetButton3().UseVisualStyleBackColor = False
        '
        'GetLabel12
        '
        Me.GetLabel12().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetLabel12().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel12().Location = New System.Drawing.Point(319, 428)
        Me.GetLabel12().Name = StringTable.StringTable.GetResourceString(878672)
        Me.GetLabel12().Size = New System.Drawing.Size(82, 23)
        Me.GetLabel12().TabIndex = 1393
        Me.GetLabel12().Text = StringTable.StringTable.GetResourceString(878698)
        Me.GetLabel12().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDriverUsageComboBox
        '
        Me.GetDriverUsageComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetDriverUsageComboBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878710), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDriverUsageComboBox().FormattingEnabled = True
        Me.GetDriverUsageComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(878718), StringTable.StringTable.GetResourceString(878728)})
        Me.GetDriverUsageComboBox().Location = New System.Drawing.Point(402, 429)
        Me.GetDriverUsageComboBox().Name = StringTable.StringTable.GetResourceString(878740)
        Me.GetDriverUsageComboBox().Size = New System.Drawing.Size(182, 21)
        Me.GetDriverUsageComboBox().TabIndex = 1391
        '
        'GetTextBox1
        '
        Me.GetTextBox1().BackColor = System.Drawing.Color.White
        Me.GetTextBox1().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878766), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetTextBox1().ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.GetTextBox1().Location = New System.Drawing.Point(412, 548)
        Me.GetTextBox1().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetTextBox1().Name = StringTable.StringTable.GetResourceString(878780)
        Me.GetTextBox1().Size = New System.Drawing.Size(139, 23)
        Me.GetTextBox1().TabIndex = 1378
        Me.GetTextBox1().Text = StringTable.StringTable.GetResourceString(878820)
        Me.GetTextBox1().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox2
        '
        Me.GetTextBox2().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878826), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetTextBox2().ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.GetTextBox2().Location = New System.Drawing.Point(412, 525)
        Me.GetTextBox2().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetTextBox2().Name = StringTable.StringTable.GetResourceString(878840)
        Me.GetTextBox2().Size = New System.Drawing.Size(139, 23)
        Me.GetTextBox2().TabIndex = 1379
        Me.GetTextBox2().Text = StringTable.StringTable.GetResourceString(878878)
        Me.GetTextBox2().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetDriverCardPaymentComboBox
        '
        Me.GetDriverCardPaymentComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetDriverCardPaymentComboBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878884), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDriverCardPaymentComboBox().FormattingEnabled = True
        Me.GetDriverCardPaymentComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(878892), StringTable.StringTable.GetResourceString(878902)})
        Me.GetDriverCardPaymentComboBox().Location = New System.Drawing.Point(402, 405)
        Me.GetDriverCardPaymentComboBox().Name = StringTable.StringTable.GetResourceString(878914)
        Me.GetDriverCardPaymentComboBox().Size = New System.Drawing.Size(182, 21)
        Me.GetDriverCardPaymentComboBox().TabIndex = 1380
        '
        'GetDriverPenaltyComboBox
        '
        Me.GetDriverPenaltyComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetDriverPenaltyComboBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(878944), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDriverPenaltyComboBox().FormattingEnabled = True
        Me.GetDriverPenaltyComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(878952), StringTable.StringTable.GetResourceString(878964)})
        Me.GetDriverPenaltyComboBox().Location = New System.Drawing.Point(144, 595)
        Me.GetDriverPenaltyComboBox().Name = StringTable.StringTable.GetResourceString(878978)
        Me.GetDriverPenaltyComboBox().Size = New System.Drawing.Size(176, 21)
        Me.GetDriverPenaltyComboBox().TabIndex = 1381
        '
        'GetLabel13
        '
        Me.GetLabel13().BackColor = System.Drawing.Color.White
        Me.GetLabel13().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel13().Location = New System.Drawing.Point(144, 641)
        Me.GetLabel13().Name = StringTable.StringTable.GetResourceString(879014)
        Me.GetLabel13().Size = New System.Drawing.Size(99, 23)
        Me.GetLabel13().TabIndex = 1392
        Me.GetLabel13().Text = StringTable.StringTable.GetResourceString(879042)
        Me.GetLabel13().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel14
        '
        Me.GetLabel14().BackColor = System.Drawing.Color.White
        Me.GetLabel14().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLabel14().Location = New System.Drawing.Point(319, 404)
        Me.GetLabel14().Name = StringTable.StringTable.GetResourceString(879062)
        Me.GetLabel14().Size = New System.Drawing.Size(82, 23)
        Me.GetLabel14().TabIndex = 1382
        Me.GetLabel14().Text = StringTable.StringTable.GetResourceString(879088)
        Me.GetLabel14().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDriverCallCountComboBox
        '
        Me.GetDriverCallCountComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetDriverCallCountComboBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(879104), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDriverCallCountComboBox().FormattingEnabled = True
        Me.GetDriverCallCountComboBox().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(879112), StringTable.StringTable.GetResourceString(879126), StringTable.StringTable.GetResourceString(879138), StringTable.StringTable.GetResourceString(879150), StringTable.StringTable.GetResourceString(879162), StringTable.StringTable.GetResourceString(879174), StringTable.StringTable.GetResourceString(879186), StringTable.StringTable.GetResourceString(879198), StringTable.StringTable.GetResourceString(879210), StringTable.StringTable.GetResourceString(879222), StringTable.StringTable.GetResourceString(879234)})
        Me.GetDriverCallCountComboBox().Location = New System.Drawing.Point(144, 618)
        Me.GetDriverCallCountComboBox().Name = StringTable.StringTable.GetResourceString(879248)
        Me.GetDriverCallCountComboBox().Size = New System.Drawing.Size(176, 21)
        Me.GetDriverCallCountComboBox().TabIndex = 1383
        '
        'GetCallShareDelaySecondsNumberInput
        '
        Me.GetCallShareDelaySecondsNumberInput().AcceptsReturn = True
        Me.GetCallShareDelaySecondsNumberInput().AcceptsTab = True
        Me.GetCallShareDelaySecondsNumberInput().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(879268), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCallShareDelaySecondsNumberInput().Location = New System.Drawing.Point(246, 641)
        Me.GetCallShareDelaySecondsNumberInput().MaxLength = 3
        Me.GetCallShareDelaySecondsNumberInput().Name = StringTable.StringTable.GetResourceString(879276)
        Me.GetCallShareDelaySecondsNumberInput().Size = New System.Drawing.Size(41, 22)
        Me.GetCallShareDelaySecondsNumberInput().TabIndex = 1394
        Me.GetCallShareDelaySecondsNumberInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetCallShareDelaySecondsNumberInput().TextNoComma = ""
        Me.GetCallShareDelaySecondsNumberInput().Use1000Comma = True
        Me.GetCallShareDelaySecondsNumberInput().UseEnterKey = False
        Me.GetCallShareDelaySecondsNumberInput().UseFloatBelowZeroSize = 2
        Me.GetCallShareDelaySecondsNumberInput().UseFloatInput = False
        Me.GetCallShareDelaySecondsNumberInput().UseMinusInput = True
        '
        'GetRejectShopButton
        '
        Me.GetRejectShopButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetRejectShopButton().Location = New System.Drawing.Point(366, 456)
        Me.GetRejectShopButton().Name = StringTable.StringTable.GetResourceString(879312)
        Me.GetRejectShopButton().Size = New System.Drawing.Size(176, 22)
        Me.GetRejectShopButton().TabIndex = 1390
        Me.GetRejectShopButton().Text = StringTable.StringTable.GetResourceString(879338)
        Me.GetRejectShopButton().UseVisualStyleBackColor = False
        '
        'GetPenaltyButton
        '
        Me.GetPenaltyButton().Location = New System.Drawing.Point(541, 332)
        Me.GetPenaltyButton().Name = StringTable.StringTable.GetResourceString(879362)
        Me.GetPenaltyButton().Size = New System.Drawing.Size(51, 45)
        Me.GetPenaltyButton().TabIndex = 1384
        Me.GetPenaltyButton().Text = StringTable.StringTable.GetResourceString(879386)
        Me.GetPenaltyButton().UseVisualStyleBackColor = True
        '
        'GetEl12Label
        '
        Me.GetEl12Label().AutoSize = True
        Me.GetEl12Label().BackColor = System.Drawing.Color.Honeydew
        Me.GetEl12Label().Location = New System.Drawing.Point(555, 554)
        Me.GetEl12Label().Name = StringTable.StringTable.GetResourceString(879396)
        Me.GetEl12Label().Size = New System.Drawing.Size(17, 12)
        Me.GetEl12Label().TabIndex = 1388
        Me.GetEl12Label().Text = StringTable.StringTable.GetResourceString(879422)
        '
        'GetUnit2Label
        '
        Me.GetUnit2Label().AutoSize = True
        Me.GetUnit2Label().BackColor = System.Drawing.Color.Honeydew
        Me.GetUnit2Label().Location = New System.Drawing.Point(555, 532)
        Me.GetUnit2Label().Name = StringTable.StringTable.GetResourceString(879428)
        Me.GetUnit2Label().Size = New System.Drawing.Size(17, 12)
        Me.GetUnit2Label().TabIndex = 1389
        Me.GetUnit2Label().Text = StringTable.StringTable.GetResourceString(879452)
        '
        'GetTimeChangeCombo
        '
        Me.GetTimeChangeCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetTimeChangeCombo().FormattingEnabled = True
        Me.GetTimeChangeCombo().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(879458), StringTable.StringTable.GetResourceString(879490)})
        Me.GetTimeChangeCombo().Location = New System.Drawing.Point(144, 572)
        Me.GetTimeChangeCombo().Name = StringTable.StringTable.GetResourceString(879516)
        Me.GetTimeChangeCombo().Size = New System.Drawing.Size(264, 20)
        Me.GetTimeChangeCombo().TabIndex = 1385
        '
        'GetUnmanagedCallDeductionCombo
        '
        Me.GetUnmanagedCallDeductionCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetUnmanagedCallDeductionCombo().FormattingEnabled = True
        Me.GetUnmanagedCallDeductionCombo().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(879550), StringTable.StringTable.GetResourceString(879574)})
        Me.GetUnmanagedCallDeductionCombo().Location = New System.Drawing.Point(144, 548)
        Me.GetUnmanagedCallDeductionCombo().Name = StringTable.StringTable.GetResourceString(879608)
        Me.GetUnmanagedCallDeductionCombo().Size = New System.Drawing.Size(264, 20)
        Me.GetUnmanagedCallDeductionCombo().TabIndex = 1386
        '
        'GetQuickErrandDeductionTypeCombo
        '
        Me.GetQuickErrandDeductionTypeCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetQuickErrandDeductionTypeCombo().FormattingEnabled = True
        Me.GetQuickErrandDeductionTypeCombo().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(879644), StringTable.StringTable.GetResourceString(879672)})
        Me.GetQuickErrandDeductionTypeCombo().Location = New System.Drawing.Point(144, 525)
        Me.GetQuickErrandDeductionTypeCombo().Name = StringTable.StringTable.GetResourceString(879704)
        Me.GetQuickErrandDeductionTypeCombo().Size = New System.Drawing.Size(264, 20)
        Me.GetQuickErrandDeductionTypeCombo().TabIndex = 1387
        '
        'GetCallDisplayDelayLabel
        '
        Me.GetCallDisplayDelayLabel().BackColor = System.Drawing.Color.White
        Me.GetCallDisplayDelayLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCallDisplayDelayLabel().Location = New System.Drawing.Point(11, 641)
        Me.GetCallDisplayDelayLabel().Name = StringTable.StringTable.GetResourceString(879742)
        Me.GetCallDisplayDelayLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetCallDisplayDelayLabel().TabIndex = 1401
        Me.GetCallDisplayDelayLabel().Text = StringTable.StringTable.GetResourceString(879764)
        Me.GetCallDisplayDelayLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCallCountLabel
        '
        Me.GetCallCountLabel().BackColor = System.Drawing.Color.White
        Me.GetCallCountLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCallCountLabel().ForeColor = System.Drawing.Color.Black
        Me.GetCallCountLabel().Location = New System.Drawing.Point(11, 617)
        Me.GetCallCountLabel().Name = StringTable.StringTable.GetResourceString(879786)
        Me.GetCallCountLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetCallCountLabel().TabIndex = 1400
        Me.GetCallCountLabel().Text = StringTable.StringTable.GetResourceString(879804)
        Me.GetCallCountLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetPenaltyLabel
        '
        Me.GetPenaltyLabel().BackColor = System.Drawing.Color.White
        Me.GetPenaltyLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPenaltyLabel().Location = New System.Drawing.Point(11, 594)
        Me.GetPenaltyLabel().Name = StringTable.StringTable.GetResourceString(879820)
        Me.GetPenaltyLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetPenaltyLabel().TabIndex = 1399
        Me.GetPenaltyLabel().Text = StringTable.StringTable.GetResourceString(879838)
        Me.GetPenaltyLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetTimeChangeLabel
        '
        Me.GetTimeChangeLabel().BackColor = System.Drawing.Color.White
        Me.GetTimeChangeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTimeChangeLabel().Location = New System.Drawing.Point(11, 571)
        Me.GetTimeChangeLabel().Name = StringTable.StringTable.GetResourceString(879854)
        Me.GetTimeChangeLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetTimeChangeLabel().TabIndex = 1398
        Me.GetTimeChangeLabel().Text = StringTable.StringTable.GetResourceString(879874)
        Me.GetTimeChangeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetUnmanagedCallDeductionLabel
        '
        Me.GetUnmanagedCallDeductionLabel().BackColor = System.Drawing.Color.White
        Me.GetUnmanagedCallDeductionLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetUnmanagedCallDeductionLabel().Location = New System.Drawing.Point(11, 548)
        Me.GetUnmanagedCallDeductionLabel().Name = StringTable.StringTable.GetResourceString(879890)
        Me.GetUnmanagedCallDeductionLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetUnmanagedCallDeductionLabel().TabIndex = 1397
        Me.GetUnmanagedCallDeductionLabel().Text = StringTable.StringTable.GetResourceString(879916)
        Me.GetUnmanagedCallDeductionLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDeductionTypeLabel
        '
        Me.GetDeductionTypeLabel().BackColor = System.Drawing.Color.White
        Me.GetDeductionTypeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDeductionTypeLabel().ForeColor = System.Drawing.Color.Black
        Me.GetDeductionTypeLabel().Location = New System.Drawing.Point(11, 525)
        Me.GetDeductionTypeLabel().Name = StringTable.StringTable.GetResourceString(879938)
        Me.GetDeductionTypeLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetDeductionTypeLabel().TabIndex = 1396
        Me.GetDeductionTypeLabel().Text = StringTable.StringTable.GetResourceString(879954)
        Me.GetDeductionTypeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetCallDeductionChangeLabel
        '
        Me.GetCallDeductionChangeLabel().BackColor = System.Drawing.Color.White
        Me.GetCallDeductionChangeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetCallDeductionChangeLabel().Location = New System.Drawing.Point(11, 501)
        Me.GetCallDeductionChangeLabel().Name = StringTable.StringTable.GetResourceString(879978)
        Me.GetCallDeductionChangeLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetCallDeductionChangeLabel().TabIndex = 1408
        Me.GetCallDeductionChangeLabel().Text = StringTable.StringTable.GetResourceString(879996)
        Me.GetCallDeductionChangeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetContractAmountTextBox
        '
        Me.GetContractAmountTextBox().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetContractAmountTextBox().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(880014), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetContractAmountTextBox().ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.GetContractAmountTextBox().Location = New System.Drawing.Point(335, 501)
        Me.GetContractAmountTextBox().Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetContractAmountTextBox().Name = StringTable.StringTable.GetResourceString(880028)
        Me.GetContractAmountTextBox().Size = New System.Drawing.Size(66, 23)
        Me.GetContractAmountTextBox().TabIndex = 1402
        Me.GetContractAmountTextBox().Text = StringTable.StringTable.GetResourceString(880058)
        Me.GetContractAmountTextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetEl15Label
        '
        Me.GetEl15Label().AutoSize = True
        Me.GetEl15Label().BackColor = System.Drawing.Color.Honeydew
        Me.GetEl15Label().Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(880064), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetEl15Label().Location = New System.Drawing.Point(424, 505)
        Me.GetEl15Label().Name = StringTable.StringTable.GetResourceString(880072)
        Me.GetEl15Label().Size = New System.Drawing.Size(16, 15)
        Me.GetEl15Label().TabIndex = 1406
        Me.GetEl15Label().Text = StringTable.StringTable.GetResourceString(880098)
        '
        'GetEl14Label
        '
        Me.GetEl14Label().AutoSize = True
        Me.GetEl14Label().BackColor = System.Drawing.Color.Honeydew
        Me.GetEl14Label().Location = New System.Drawing.Point(516, 508)
        Me.GetEl14Label().Name = StringTable.StringTable.GetResourceString(880104)
        Me.GetEl14Label().Size = New System.Drawing.Size(17, 12)
        Me.GetEl14Label().TabIndex = 1405
        Me.GetEl14Label().Text = StringTable.StringTable.GetResourceString(880130)
        '
        'GetUnit1Label
        '
        Me.GetUnit1Label().AutoSize = True
        Me.GetUnit1Label().BackColor = System.Drawing.Color.Honeydew
        Me.GetUnit1Label().Location = New System.Drawing.Point(403, 506)
        Me.GetUnit1Label().Name = StringTable.StringTable.GetResourceString(880136)
        Me.GetUnit1Label().Size = New System.Drawing.Size(17, 12)
        Me.GetUnit1Label().TabIndex = 1404
        Me.GetUnit1Label().Text = StringTable.StringTable.GetResourceString(880160)
        '
        'GetDeliveryAgencyDeductionTypeCombo
        '
        Me.GetDeliveryAgencyDeductionTypeCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetDeliveryAgencyDeductionTypeCombo().FormattingEnabled = True
        Me.GetDeliveryAgencyDeductionTypeCombo().Items.AddRange(New Object() {StringTable.StringTable.GetResourceString(880166), StringTable.StringTable.GetResourceString(880194)})
        Me.GetDeliveryAgencyDeductionTypeCombo().Location = New System.Drawing.Point(144, 502)
        Me.GetDeliveryAgencyDeductionTypeCombo().Name = StringTable.StringTable.GetResourceString(880228)
        Me.GetDeliveryAgencyDeductionTypeCombo().Size = New System.Drawing.Size(186, 20)
        Me.GetDeliveryAgencyDeductionTypeCombo().TabIndex = 1403
        '
        'GetDailyDeductionTextBox
        '
        Me.GetDailyDeductionTextBox().HintDetails.HintText = StringTable.StringTable.GetResourceString(880266)
        Me.GetDailyDeductionTextBox().Location = New System.Drawing.Point(442, 503)
        Me.GetDailyDeductionTextBox().Name = StringTable.StringTable.GetResourceString(880276)
        Me.GetDailyDeductionTextBox().Size = New System.Drawing.Size(68, 21)
        Me.GetDailyDeductionTextBox().TabIndex = 1407
        Me.GetDailyDeductionTextBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetSecondLabel
        '
        Me.GetSecondLabel().BackColor = System.Drawing.Color.White
        Me.GetSecondLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetSecondLabel().Location = New System.Drawing.Point(11, 664)
        Me.GetSecondLabel().Name = StringTable.StringTable.GetResourceString(880304)
        Me.GetSecondLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetSecondLabel().TabIndex = 1401
        Me.GetSecondLabel().Text = StringTable.StringTable.GetResourceString(880320)
        Me.GetSecondLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDestinationChangeLabel
        '
        Me.GetDestinationChangeLabel().BackColor = System.Drawing.Color.White
        Me.GetDestinationChangeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDestinationChangeLabel().Location = New System.Drawing.Point(235, 666)
        Me.GetDestinationChangeLabel().Name = StringTable.StringTable.GetResourceString(880342)
        Me.GetDestinationChangeLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetDestinationChangeLabel().TabIndex = 1401
        Me.GetDestinationChangeLabel().Text = StringTable.StringTable.GetResourceString(880360)
        Me.GetDestinationChangeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetWithholdingReserveLabel
        '
        Me.GetWithholdingReserveLabel().BackColor = System.Drawing.Color.White
        Me.GetWithholdingReserveLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetWithholdingReserveLabel().Location = New System.Drawing.Point(235, 689)
        Me.GetWithholdingReserveLabel().Name = StringTable.StringTable.GetResourceString(880380)
        Me.GetWithholdingReserveLabel().Size = New System.Drawing.Size(130, 23)
        Me.GetWithholdingReserveLabel().TabIndex = 1401
        Me.GetWithholdingReserveLabel().Text = StringTable.StringTable.GetResourceString(880402)
        Me.GetWithholdingReserveLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_0_설정_대리점_상점관리_일괄설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(604, 716)
        Me.Controls.Add(Me.GetCallDeductionChangeLabel())
        Me.Controls.Add(Me.GetContractAmountTextBox())
        Me.Controls.Add(Me.GetDailyDeductionTextBox())
        Me.Controls.Add(Me.GetEl15Label())
        Me.Controls.Add(Me.GetEl14Label())
        Me.Controls.Add(Me.GetUnit1Label())
        Me.Controls.Add(Me.GetDeliveryAgencyDeductionTypeCombo())
        Me.Controls.Add(Me.GetWithholdingReserveLabel())
        Me.Controls.Add(Me.GetDestinationChangeLabel())
        Me.Controls.Add(Me.GetSecondLabel())
        Me.Controls.Add(Me.GetCallDisplayDelayLabel())
        Me.Controls.Add(Me.GetCallCountLabel())
        Me.Controls.Add(Me.GetPenaltyLabel())
        Me.Controls.Add(Me.GetTimeChangeLabel())
        Me.Controls.Add(Me.GetUnmanagedCallDeductionLabel())
        Me.Controls.Add(Me.GetDeductionTypeLabel())
        Me.Controls.Add(Me.GetButton3())
        Me.Controls.Add(Me.GetLabel12())
        Me.Controls.Add(Me.GetDriverUsageComboBox())
        Me.Controls.Add(Me.GetTextBox1())
        Me.Controls.Add(Me.GetTextBox2())
        Me.Controls.Add(Me.GetDriverCardPaymentComboBox())
        Me.Controls.Add(Me.GetDriverPenaltyComboBox())
        Me.Controls.Add(Me.GetLabel13())
        Me.Controls.Add(Me.GetLabel14())
        Me.Controls.Add(Me.GetDriverCallCountComboBox())
        Me.Controls.Add(Me.GetCallShareDelaySecondsNumberInput())
        Me.Controls.Add(Me.GetRejectShopButton())
        Me.Controls.Add(Me.GetPenaltyButton())
        Me.Controls.Add(Me.GetEl12Label())
        Me.Controls.Add(Me.GetUnit2Label())
        Me.Controls.Add(Me.GetTimeChangeCombo())
        Me.Controls.Add(Me.GetUnmanagedCallDeductionCombo())
        Me.Controls.Add(Me.GetQuickErrandDeductionTypeCombo())
        Me.Controls.Add(Me.GetCheckBox6())
        Me.Controls.Add(Me.GetCheckBox7())
        Me.Controls.Add(Me.GetCheckBox8())
        Me.Controls.Add(Me.GetButton2())
        Me.Controls.Add(Me.GetButton1())
        Me.Controls.Add(Me.GetLabel6())
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.GetPaymentAutoChargeCheckBox())
        Me.Controls.Add(Me.GetNaviFarePlanCheckBox())
        Me.Controls.Add(Me.GetExpenseEvidenceCheckBox())
        Me.Controls.Add(Me.GetPaymentAmountRequiredCheckBox())
        Me.Controls.Add(Me.GetPrepaidAmountRequiredCheckBox())
        Me.Controls.Add(Me.GetLabel1())
        Me.Controls.Add(Me.GetLabel11())
        Me.Controls.Add(Me.GetLabel2())
        Me.Controls.Add(Me.GetLabel3())
        Me.Controls.Add(Me.GetLabel10())
        Me.Controls.Add(Me.GetLabel9())
        Me.Controls.Add(Me.GetLabel8())
        Me.Controls.Add(Me.GetLabel7())
        Me.Controls.Add(Me.GetLabel4())
        Me.Controls.Add(Me.GetLabel5())
        Me.Controls.Add(Me.GetStoreDestinationChangeComboBox())
        Me.Controls.Add(Me.GetStoreTimeChangeComboBox())
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumberInput1)
        Me.Controls.Add(Me.Label3)
        Me.Name = StringTable.StringTable.GetResourceString(880422)
        Me.Text = StringTable.StringTable.GetResourceString(880464)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
