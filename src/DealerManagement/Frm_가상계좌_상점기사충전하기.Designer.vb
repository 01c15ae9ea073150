Namespace ZENNENO
Partial Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Manager_Code = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.mebChargeMoneyVol_Ed = New NumberInputControl.NumberInput
        Me.btnsendMoneyVol_Ed = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBoxMiddleCat = New System.Windows.Forms.ComboBox
        Me.dgr_CenterHistory = New System.Windows.Forms.DataGridView
        Me.cfMiddleMenu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cfSmallMenu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cf = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSaveBuyReady = New System.Windows.Forms.Button
        Me.dgr_SaleHistory = New System.Windows.Forms.DataGridView
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn_late_move_e = New System.Windows.Forms.Button
        Me.txtdate2_KeyNo = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtComCompanyTax_RS = New System.Windows.Forms.MaskedTextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnInset = New System.Windows.Forms.Button
        Me.lbl_FirstMsg = New System.Windows.Forms.Label
        Me.lbl_SecondMsg = New System.Windows.Forms.Label
        Me.dgr_Complete = New System.Windows.Forms.DataGridView
        Me.dgr_Ready3 = New System.Windows.Forms.DataGridView
        Me.dgr_Ready2 = New System.Windows.Forms.DataGridView
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnUp = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.CheckBox
        Me.Label64 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.Label17 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.Button
        Me.Panel6.SuspendLayout()
        CType(Me.dgr_CenterHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr_SaleHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr_Complete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr_Ready3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr_Ready2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.txt_Manager_Code)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.mebChargeMoneyVol_Ed)
        Me.Panel6.Controls.Add(Me.btnsendMoneyVol_Ed)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Location = New System.Drawing.Point(746, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(493, 63)
        Me.Panel6.TabIndex = 99
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(191, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 21)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "매니저"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Manager_Code
        '
        Me.txt_Manager_Code.Location = New System.Drawing.Point(78, 36)
        Me.txt_Manager_Code.Name = "txt_Manager_Code"
        Me.txt_Manager_Code.Size = New System.Drawing.Size(254, 21)
        Me.txt_Manager_Code.TabIndex = 55
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 21)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "노드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(4, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 21)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "크레딧 회원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mebChargeMoneyVol_Ed
        '
        Me.mebChargeMoneyVol_Ed.AcceptsReturn = True
        Me.mebChargeMoneyVol_Ed.AcceptsTab = True
        Me.mebChargeMoneyVol_Ed.Location = New System.Drawing.Point(255, 9)
        Me.mebChargeMoneyVol_Ed.MaxLength = 12
        Me.mebChargeMoneyVol_Ed.Name = "mebChargeMoneyVol_Ed"
        Me.mebChargeMoneyVol_Ed.Size = New System.Drawing.Size(77, 21)
        Me.mebChargeMoneyVol_Ed.TabIndex = 53
        Me.mebChargeMoneyVol_Ed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mebChargeMoneyVol_Ed.TextNoComma = ""
        Me.mebChargeMoneyVol_Ed.Use1000Comma = True
        Me.mebChargeMoneyVol_Ed.UseEnterKey = False
        Me.mebChargeMoneyVol_Ed.UseFloatBelowZeroSize = 2
        Me.mebChargeMoneyVol_Ed.UseFloatInput = False
        Me.mebChargeMoneyVol_Ed.UseMinusInput = True
        '
        'btnsendMoneyVol_Ed
        '
        Me.btnsendMoneyVol_Ed.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnsendMoneyVol_Ed.Location = New System.Drawing.Point(407, 6)
        Me.btnsendMoneyVol_Ed.Name = "btnsendMoneyVol_Ed"
        Me.btnsendMoneyVol_Ed.Size = New System.Drawing.Size(83, 49)
        Me.btnsendMoneyVol_Ed.TabIndex = 54
        Me.btnsendMoneyVol_Ed.Text = "Enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전송"
        Me.btnsendMoneyVol_Ed.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(78, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 21)
        Me.Label3.TabIndex = 88
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxMiddleCat
        '
        Me.ComboBoxMiddleCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMiddleCat.FormattingEnabled = True
        Me.ComboBoxMiddleCat.Items.AddRange(New Object() {"쪽지발송", "사무실호출", "일반쪽지"})
        Me.ComboBoxMiddleCat.Location = New System.Drawing.Point(784, 475)
        Me.ComboBoxMiddleCat.Name = "ComboBoxMiddleCat"
        Me.ComboBoxMiddleCat.Size = New System.Drawing.Size(75, 20)
        Me.ComboBoxMiddleCat.TabIndex = 134
        Me.ComboBoxMiddleCat.Visible = False
        '
        'dgr_CenterHistory
        '
        Me.dgr_CenterHistory.AllowUserToAddRows = False
        Me.dgr_CenterHistory.AllowUserToResizeRows = False
        Me.dgr_CenterHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgr_CenterHistory.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgr_CenterHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgr_CenterHistory.ColumnHeadersHeight = 26
        Me.dgr_CenterHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgr_CenterHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cfMiddleMenu, Me.cfSmallMenu, Me.cf})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgr_CenterHistory.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgr_CenterHistory.Location = New System.Drawing.Point(8, 93)
        Me.dgr_CenterHistory.Name = "dgr_CenterHistory"
        Me.dgr_CenterHistory.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgr_CenterHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgr_CenterHistory.RowHeadersVisible = False
        Me.dgr_CenterHistory.RowTemplate.Height = 23
        Me.dgr_CenterHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgr_CenterHistory.Size = New System.Drawing.Size(283, 531)
        Me.dgr_CenterHistory.TabIndex = 98
        '
        'cfMiddleMenu
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cfMiddleMenu.DefaultCellStyle = DataGridViewCellStyle3
        Me.cfMiddleMenu.HeaderText = "코스트이름"
        Me.cfMiddleMenu.Name = "cfMiddleMenu"
        Me.cfMiddleMenu.ReadOnly = True
        Me.cfMiddleMenu.Width = 150
        '
        'cfSmallMenu
        '
        Me.cfSmallMenu.HeaderText = "작업시간"
        Me.cfSmallMenu.Name = "cfSmallMenu"
        Me.cfSmallMenu.ReadOnly = True
        '
        'cf
        '
        Me.cf.HeaderText = "시작"
        Me.cf.Name = "cf"
        Me.cf.ReadOnly = True
        Me.cf.Visible = False
        Me.cf.Width = 70
        '
        'btnSaveBuyReady
        '
        Me.btnSaveBuyReady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveBuyReady.Location = New System.Drawing.Point(335, 411)
        Me.btnSaveBuyReady.Name = "btnSaveBuyReady"
        Me.btnSaveBuyReady.Size = New System.Drawing.Size(104, 27)
        Me.btnSaveBuyReady.TabIndex = 97
        Me.btnSaveBuyReady.Text = "판매보류로"
        Me.btnSaveBuyReady.UseVisualStyleBackColor = True
        Me.btnSaveBuyReady.Visible = False
        '
        'dgr_SaleHistory
        '
        Me.dgr_SaleHistory.AllowUserToAddRows = False
        Me.dgr_SaleHistory.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgr_SaleHistory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgr_SaleHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgr_SaleHistory.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgr_SaleHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgr_SaleHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgr_SaleHistory.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgr_SaleHistory.Location = New System.Drawing.Point(297, 78)
        Me.dgr_SaleHistory.Name = "dgr_SaleHistory"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("한컴 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgr_SaleHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgr_SaleHistory.RowHeadersVisible = False
        Me.dgr_SaleHistory.RowTemplate.Height = 23
        Me.dgr_SaleHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgr_SaleHistory.Size = New System.Drawing.Size(945, 546)
        Me.dgr_SaleHistory.TabIndex = 96
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(700, 614)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(204, 21)
        Me.Label21.TabIndex = 85
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.Visible = False
        '
        'btn_late_move_e
        '
        Me.btn_late_move_e.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_late_move_e.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_late_move_e.Location = New System.Drawing.Point(859, 631)
        Me.btn_late_move_e.Name = "btn_late_move_e"
        Me.btn_late_move_e.Size = New System.Drawing.Size(92, 27)
        Me.btn_late_move_e.TabIndex = 95
        Me.btn_late_move_e.Text = "판매완료"
        Me.btn_late_move_e.UseVisualStyleBackColor = False
        '
        'txtdate2_KeyNo
        '
        Me.txtdate2_KeyNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtdate2_KeyNo.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtdate2_KeyNo.Location = New System.Drawing.Point(314, 631)
        Me.txtdate2_KeyNo.Mask = "0000년 00월 00일"
        Me.txtdate2_KeyNo.Name = "txtdate2_KeyNo"
        Me.txtdate2_KeyNo.Size = New System.Drawing.Size(95, 25)
        Me.txtdate2_KeyNo.TabIndex = 91
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(410, 639)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "부터"
        '
        'txtComCompanyTax_RS
        '
        Me.txtComCompanyTax_RS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtComCompanyTax_RS.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtComCompanyTax_RS.Location = New System.Drawing.Point(442, 631)
        Me.txtComCompanyTax_RS.Mask = "0000년 00월 00일"
        Me.txtComCompanyTax_RS.Name = "txtComCompanyTax_RS"
        Me.txtComCompanyTax_RS.Size = New System.Drawing.Size(91, 25)
        Me.txtComCompanyTax_RS.TabIndex = 93
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(606, 614)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 21)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = "진행대기"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(12, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 22)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "배차팀 토탈"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(12, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 27)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "본사미수"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(103, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 23)
        Me.Label5.TabIndex = 100
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInset
        '
        Me.btnInset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInset.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnInset.Location = New System.Drawing.Point(1135, 631)
        Me.btnInset.Name = "btnInset"
        Me.btnInset.Size = New System.Drawing.Size(104, 27)
        Me.btnInset.TabIndex = 101
        Me.btnInset.Text = "보류추가"
        Me.btnInset.UseVisualStyleBackColor = False
        '
        'lbl_FirstMsg
        '
        Me.lbl_FirstMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lbl_FirstMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_FirstMsg.Location = New System.Drawing.Point(850, 550)
        Me.lbl_FirstMsg.Name = "lbl_FirstMsg"
        Me.lbl_FirstMsg.Size = New System.Drawing.Size(101, 21)
        Me.lbl_FirstMsg.TabIndex = 107
        Me.lbl_FirstMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_FirstMsg.Visible = False
        '
        'lbl_SecondMsg
        '
        Me.lbl_SecondMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lbl_SecondMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SecondMsg.Location = New System.Drawing.Point(742, 550)
        Me.lbl_SecondMsg.Name = "lbl_SecondMsg"
        Me.lbl_SecondMsg.Size = New System.Drawing.Size(102, 21)
        Me.lbl_SecondMsg.TabIndex = 108
        Me.lbl_SecondMsg.Text = "알림"
        Me.lbl_SecondMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_SecondMsg.Visible = False
        '
        'dgr_Complete
        '
        Me.dgr_Complete.AllowUserToAddRows = False
        Me.dgr_Complete.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgr_Complete.Location = New System.Drawing.Point(675, 93)
        Me.dgr_Complete.Name = "dgr_Complete"
        Me.dgr_Complete.RowHeadersVisible = False
        Me.dgr_Complete.RowTemplate.Height = 23
        Me.dgr_Complete.Size = New System.Drawing.Size(264, 290)
        Me.dgr_Complete.TabIndex = 135
        Me.dgr_Complete.Visible = False
        '
        'dgr_Ready3
        '
        Me.dgr_Ready3.AllowUserToAddRows = False
        Me.dgr_Ready3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgr_Ready3.Location = New System.Drawing.Point(351, 93)
        Me.dgr_Ready3.Name = "dgr_Ready3"
        Me.dgr_Ready3.RowHeadersVisible = False
        Me.dgr_Ready3.RowTemplate.Height = 23
        Me.dgr_Ready3.Size = New System.Drawing.Size(264, 290)
        Me.dgr_Ready3.TabIndex = 134
        Me.dgr_Ready3.Visible = False
        '
        'dgr_Ready2
        '
        Me.dgr_Ready2.AllowUserToAddRows = False
        Me.dgr_Ready2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgr_Ready2.Location = New System.Drawing.Point(494, 400)
        Me.dgr_Ready2.Name = "dgr_Ready2"
        Me.dgr_Ready2.RowHeadersVisible = False
        Me.dgr_Ready2.RowTemplate.Height = 23
        Me.dgr_Ready2.Size = New System.Drawing.Size(228, 211)
        Me.dgr_Ready2.TabIndex = 137
        Me.dgr_Ready2.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(103, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(188, 22)
        Me.Label6.TabIndex = 88
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUp.Location = New System.Drawing.Point(8, 629)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(83, 27)
        Me.btnUp.TabIndex = 101
        Me.btnUp.Text = "위로올려"
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Button3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button3.Location = New System.Drawing.Point(297, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 28)
        Me.Button3.TabIndex = 89
        Me.Button3.Text = "접수데이터"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(297, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 28)
        Me.Label7.TabIndex = 88
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(396, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 28)
        Me.Label12.TabIndex = 88
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Location = New System.Drawing.Point(631, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(113, 28)
        Me.Label59.TabIndex = 89
        Me.Label59.Text = "본사 토탈미수"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(631, 36)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(113, 28)
        Me.Label60.TabIndex = 88
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(177, 630)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(111, 23)
        Me.Label61.TabIndex = 100
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(95, 628)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(80, 27)
        Me.Label62.TabIndex = 89
        Me.Label62.Text = "이월추가"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(641, 639)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 16)
        Me.Label30.TabIndex = 138
        Me.Label30.Text = "배차팀 석"
        Me.Label30.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(723, 638)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(76, 16)
        Me.Label64.TabIndex = 138
        Me.Label64.Text = "본사배차 석"
        Me.Label64.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(549, 641)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 12)
        Me.CheckBox1.TabIndex = 139
        Me.CheckBox1.Text = "관리효과표시"
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CheckBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckBox2.Font = New System.Drawing.Font("한컴 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox2.Location = New System.Drawing.Point(519, 37)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(106, 28)
        Me.CheckBox2.TabIndex = 88
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(519, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 28)
        Me.Label28.TabIndex = 89
        Me.Label28.Text = "오늘매출"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label17.Location = New System.Drawing.Point(396, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 27)
        Me.Label17.TabIndex = 140
        Me.Label17.Text = "미수금 청구하기"
        Me.Label17.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button1.Location = New System.Drawing.Point(12, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 23)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "미수금 신청"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("한컴 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.Location = New System.Drawing.Point(104, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(127, 22)
        Me.Label18.TabIndex = 141
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(231, 63)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(58, 25)
        Me.TextBox6.TabIndex = 142
        Me.TextBox6.Text = "수정"
        Me.TextBox6.UseVisualStyleBackColor = False
        '
        'Frm_가상계좌_상점기사충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1249, 664)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxMiddleCat)
        Me.Controls.Add(Me.dgr_Ready2)
        Me.Controls.Add(Me.dgr_Complete)
        Me.Controls.Add(Me.dgr_Ready3)
        Me.Controls.Add(Me.lbl_FirstMsg)
        Me.Controls.Add(Me.lbl_SecondMsg)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.btnInset)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.dgr_CenterHistory)
        Me.Controls.Add(Me.btnSaveBuyReady)
        Me.Controls.Add(Me.dgr_SaleHistory)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btn_late_move_e)
        Me.Controls.Add(Me.txtdate2_KeyNo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtComCompanyTax_RS)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button3)
        Me.Name = "Frm_가상계좌_상점기사충전하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "상점 기사 가상계좌 충전 하기"
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dgr_CenterHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr_SaleHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr_Complete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr_Ready3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr_Ready2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
