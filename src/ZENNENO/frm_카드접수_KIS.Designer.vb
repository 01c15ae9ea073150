Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_카드접수_KIS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_카드접수_KIS))
        Me.tab_접수방법_선택 = New System.Windows.Forms.TabControl()
        Me.CARD_VAN = New System.Windows.Forms.TabPage()
        Me.TXT_이메일_KIS = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ChK_법인번호 = New System.Windows.Forms.CheckBox()
        Me.chk_주민번호 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lab_법인줄 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.msk사업자번호3_V = New System.Windows.Forms.TextBox()
        Me.msk사업자번호2_V = New System.Windows.Forms.TextBox()
        Me.msk핸드폰3_V = New System.Windows.Forms.TextBox()
        Me.msk전화번호3_V = New System.Windows.Forms.TextBox()
        Me.msk핸드폰2_V = New System.Windows.Forms.TextBox()
        Me.msk전화번호2_V = New System.Windows.Forms.TextBox()
        Me.txt_법인번호뒤 = New System.Windows.Forms.TextBox()
        Me.msk주민번호1_V = New System.Windows.Forms.TextBox()
        Me.msk핸드폰1_V = New System.Windows.Forms.TextBox()
        Me.msk전화번호1_V = New System.Windows.Forms.TextBox()
        Me.msk사업자번호1_V = New System.Windows.Forms.TextBox()
        Me.chk동의_V = New System.Windows.Forms.CheckBox()
        Me.Label1_V = New System.Windows.Forms.Label()
        Me.Panel1_V = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.rch동의서2_V = New System.Windows.Forms.RichTextBox()
        Me.rch동의서1_V = New System.Windows.Forms.RichTextBox()
        Me.lab상점명_V = New System.Windows.Forms.Label()
        Me.btn나가기_V = New System.Windows.Forms.Button()
        Me.btn신청하기_V = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt대표자성명_V = New System.Windows.Forms.TextBox()
        Me.txt사업장주소_V = New System.Windows.Forms.TextBox()
        Me.txt사업자명_V = New System.Windows.Forms.TextBox()
        Me.lab상점ID_V = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label5_V = New System.Windows.Forms.Label()
        Me.IconLIST = New System.Windows.Forms.ImageList(Me.components)
        Me.P_카드등록횟수 = New System.Windows.Forms.Panel()
        Me.lab_카드등록횟수 = New System.Windows.Forms.Label()
        Me.lab_주민번호입력필 = New System.Windows.Forms.Label()
        Me.tab_접수방법_선택.SuspendLayout()
        Me.CARD_VAN.SuspendLayout()
        Me.Panel1_V.SuspendLayout()
        Me.P_카드등록횟수.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_접수방법_선택
        '
        Me.tab_접수방법_선택.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab_접수방법_선택.Controls.Add(Me.CARD_VAN)
        Me.tab_접수방법_선택.ImageList = Me.IconLIST
        Me.tab_접수방법_선택.Location = New System.Drawing.Point(4, 6)
        Me.tab_접수방법_선택.Name = "tab_접수방법_선택"
        Me.tab_접수방법_선택.SelectedIndex = 0
        Me.tab_접수방법_선택.Size = New System.Drawing.Size(673, 619)
        Me.tab_접수방법_선택.TabIndex = 34
        '
        'CARD_VAN
        '
        Me.CARD_VAN.BackColor = System.Drawing.Color.Ivory
        Me.CARD_VAN.Controls.Add(Me.lab_주민번호입력필)
        Me.CARD_VAN.Controls.Add(Me.TXT_이메일_KIS)
        Me.CARD_VAN.Controls.Add(Me.Label34)
        Me.CARD_VAN.Controls.Add(Me.ChK_법인번호)
        Me.CARD_VAN.Controls.Add(Me.chk_주민번호)
        Me.CARD_VAN.Controls.Add(Me.Label26)
        Me.CARD_VAN.Controls.Add(Me.Label27)
        Me.CARD_VAN.Controls.Add(Me.Label28)
        Me.CARD_VAN.Controls.Add(Me.Label29)
        Me.CARD_VAN.Controls.Add(Me.lab_법인줄)
        Me.CARD_VAN.Controls.Add(Me.Label30)
        Me.CARD_VAN.Controls.Add(Me.Label31)
        Me.CARD_VAN.Controls.Add(Me.msk사업자번호3_V)
        Me.CARD_VAN.Controls.Add(Me.msk사업자번호2_V)
        Me.CARD_VAN.Controls.Add(Me.msk핸드폰3_V)
        Me.CARD_VAN.Controls.Add(Me.msk전화번호3_V)
        Me.CARD_VAN.Controls.Add(Me.msk핸드폰2_V)
        Me.CARD_VAN.Controls.Add(Me.msk전화번호2_V)
        Me.CARD_VAN.Controls.Add(Me.txt_법인번호뒤)
        Me.CARD_VAN.Controls.Add(Me.msk주민번호1_V)
        Me.CARD_VAN.Controls.Add(Me.msk핸드폰1_V)
        Me.CARD_VAN.Controls.Add(Me.msk전화번호1_V)
        Me.CARD_VAN.Controls.Add(Me.msk사업자번호1_V)
        Me.CARD_VAN.Controls.Add(Me.chk동의_V)
        Me.CARD_VAN.Controls.Add(Me.Label1_V)
        Me.CARD_VAN.Controls.Add(Me.Panel1_V)
        Me.CARD_VAN.Controls.Add(Me.lab상점명_V)
        Me.CARD_VAN.Controls.Add(Me.btn나가기_V)
        Me.CARD_VAN.Controls.Add(Me.btn신청하기_V)
        Me.CARD_VAN.Controls.Add(Me.Label36)
        Me.CARD_VAN.Controls.Add(Me.Label37)
        Me.CARD_VAN.Controls.Add(Me.txt대표자성명_V)
        Me.CARD_VAN.Controls.Add(Me.txt사업장주소_V)
        Me.CARD_VAN.Controls.Add(Me.txt사업자명_V)
        Me.CARD_VAN.Controls.Add(Me.lab상점ID_V)
        Me.CARD_VAN.Controls.Add(Me.Label38)
        Me.CARD_VAN.Controls.Add(Me.Label39)
        Me.CARD_VAN.Controls.Add(Me.Label40)
        Me.CARD_VAN.Controls.Add(Me.Label41)
        Me.CARD_VAN.Controls.Add(Me.Label42)
        Me.CARD_VAN.Controls.Add(Me.Label43)
        Me.CARD_VAN.Controls.Add(Me.Label5_V)
        Me.CARD_VAN.Location = New System.Drawing.Point(4, 39)
        Me.CARD_VAN.Name = "CARD_VAN"
        Me.CARD_VAN.Size = New System.Drawing.Size(665, 576)
        Me.CARD_VAN.TabIndex = 2
        Me.CARD_VAN.Text = ""
        Me.CARD_VAN.UseVisualStyleBackColor = True
        '
        'TXT_이메일_KIS
        '
        Me.TXT_이메일_KIS.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TXT_이메일_KIS.Location = New System.Drawing.Point(461, 56)
        Me.TXT_이메일_KIS.Name = "TXT_이메일_KIS"
        Me.TXT_이메일_KIS.Size = New System.Drawing.Size(196, 21)
        Me.TXT_이메일_KIS.TabIndex = 76
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(394, 55)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 23)
        Me.Label34.TabIndex = 75
        Me.Label34.Text = ""
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChK_법인번호
        '
        Me.ChK_법인번호.AutoSize = True
        Me.ChK_법인번호.Location = New System.Drawing.Point(261, 557)
        Me.ChK_법인번호.Name = "ChK_법인번호"
        Me.ChK_법인번호.Size = New System.Drawing.Size(72, 16)
        Me.ChK_법인번호.TabIndex = 72
        Me.ChK_법인번호.Text = ""
        Me.ChK_법인번호.UseVisualStyleBackColor = True
        Me.ChK_법인번호.Visible = False
        '
        'chk_주민번호
        '
        Me.chk_주민번호.AutoSize = True
        Me.chk_주민번호.Checked = True
        Me.chk_주민번호.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_주민번호.Location = New System.Drawing.Point(261, 538)
        Me.chk_주민번호.Name = "chk_주민번호"
        Me.chk_주민번호.Size = New System.Drawing.Size(72, 16)
        Me.chk_주민번호.TabIndex = 71
        Me.chk_주민번호.Text = ""
        Me.chk_주민번호.UseVisualStyleBackColor = True
        Me.chk_주민번호.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(242, 125)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 12)
        Me.Label26.TabIndex = 64
        Me.Label26.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(281, 190)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 12)
        Me.Label27.TabIndex = 68
        Me.Label27.Text = ""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(282, 223)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(11, 12)
        Me.Label28.TabIndex = 69
        Me.Label28.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(191, 223)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(11, 12)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = ""
        '
        'lab_법인줄
        '
        Me.lab_법인줄.AutoSize = True
        Me.lab_법인줄.Location = New System.Drawing.Point(259, 542)
        Me.lab_법인줄.Name = "lab_법인줄"
        Me.lab_법인줄.Size = New System.Drawing.Size(11, 12)
        Me.lab_법인줄.TabIndex = 65
        Me.lab_법인줄.Text = ""
        Me.lab_법인줄.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(190, 190)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(11, 12)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(179, 125)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = ""
        '
        'msk사업자번호3_V
        '
        Me.msk사업자번호3_V.Location = New System.Drawing.Point(261, 121)
        Me.msk사업자번호3_V.Name = "msk사업자번호3_V"
        Me.msk사업자번호3_V.Size = New System.Drawing.Size(129, 21)
        Me.msk사업자번호3_V.TabIndex = 37
        Me.msk사업자번호3_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk사업자번호2_V
        '
        Me.msk사업자번호2_V.Location = New System.Drawing.Point(195, 120)
        Me.msk사업자번호2_V.Name = "msk사업자번호2_V"
        Me.msk사업자번호2_V.Size = New System.Drawing.Size(42, 21)
        Me.msk사업자번호2_V.TabIndex = 36
        Me.msk사업자번호2_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk핸드폰3_V
        '
        Me.msk핸드폰3_V.Location = New System.Drawing.Point(296, 217)
        Me.msk핸드폰3_V.Name = "msk핸드폰3_V"
        Me.msk핸드폰3_V.Size = New System.Drawing.Size(94, 21)
        Me.msk핸드폰3_V.TabIndex = 44
        Me.msk핸드폰3_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk전화번호3_V
        '
        Me.msk전화번호3_V.Location = New System.Drawing.Point(296, 185)
        Me.msk전화번호3_V.Name = "msk전화번호3_V"
        Me.msk전화번호3_V.Size = New System.Drawing.Size(94, 21)
        Me.msk전화번호3_V.TabIndex = 41
        Me.msk전화번호3_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk핸드폰2_V
        '
        Me.msk핸드폰2_V.Location = New System.Drawing.Point(203, 217)
        Me.msk핸드폰2_V.Name = "msk핸드폰2_V"
        Me.msk핸드폰2_V.Size = New System.Drawing.Size(76, 21)
        Me.msk핸드폰2_V.TabIndex = 43
        Me.msk핸드폰2_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk전화번호2_V
        '
        Me.msk전화번호2_V.Location = New System.Drawing.Point(203, 185)
        Me.msk전화번호2_V.Name = "msk전화번호2_V"
        Me.msk전화번호2_V.Size = New System.Drawing.Size(75, 21)
        Me.msk전화번호2_V.TabIndex = 40
        Me.msk전화번호2_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_법인번호뒤
        '
        Me.txt_법인번호뒤.Location = New System.Drawing.Point(296, 538)
        Me.txt_법인번호뒤.MaxLength = 7
        Me.txt_법인번호뒤.Name = "txt_법인번호뒤"
        Me.txt_법인번호뒤.Size = New System.Drawing.Size(71, 21)
        Me.txt_법인번호뒤.TabIndex = 47
        Me.txt_법인번호뒤.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_법인번호뒤.Visible = False
        '
        'msk주민번호1_V
        '
        Me.msk주민번호1_V.Location = New System.Drawing.Point(132, 280)
        Me.msk주민번호1_V.MaxLength = 15
        Me.msk주민번호1_V.Name = "msk주민번호1_V"
        Me.msk주민번호1_V.Size = New System.Drawing.Size(147, 21)
        Me.msk주민번호1_V.TabIndex = 46
        Me.msk주민번호1_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk핸드폰1_V
        '
        Me.msk핸드폰1_V.Location = New System.Drawing.Point(132, 217)
        Me.msk핸드폰1_V.Name = "msk핸드폰1_V"
        Me.msk핸드폰1_V.Size = New System.Drawing.Size(57, 21)
        Me.msk핸드폰1_V.TabIndex = 42
        Me.msk핸드폰1_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk전화번호1_V
        '
        Me.msk전화번호1_V.Location = New System.Drawing.Point(132, 185)
        Me.msk전화번호1_V.Name = "msk전화번호1_V"
        Me.msk전화번호1_V.Size = New System.Drawing.Size(57, 21)
        Me.msk전화번호1_V.TabIndex = 39
        Me.msk전화번호1_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'msk사업자번호1_V
        '
        Me.msk사업자번호1_V.Location = New System.Drawing.Point(132, 120)
        Me.msk사업자번호1_V.Name = "msk사업자번호1_V"
        Me.msk사업자번호1_V.Size = New System.Drawing.Size(46, 21)
        Me.msk사업자번호1_V.TabIndex = 35
        Me.msk사업자번호1_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk동의_V
        '
        Me.chk동의_V.AutoSize = True
        Me.chk동의_V.Font = New System.Drawing.Font("", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk동의_V.ForeColor = System.Drawing.Color.Red
        Me.chk동의_V.Location = New System.Drawing.Point(9, 543)
        Me.chk동의_V.Name = "chk동의_V"
        Me.chk동의_V.Size = New System.Drawing.Size(232, 19)
        Me.chk동의_V.TabIndex = 63
        Me.chk동의_V.Text = ""
        Me.chk동의_V.UseVisualStyleBackColor = True
        '
        'Label1_V
        '
        Me.Label1_V.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1_V.Location = New System.Drawing.Point(9, 55)
        Me.Label1_V.Name = "Label1_V"
        Me.Label1_V.Size = New System.Drawing.Size(117, 23)
        Me.Label1_V.TabIndex = 53
        Me.Label1_V.Text = ""
        Me.Label1_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1_V
        '
        Me.Panel1_V.BackColor = System.Drawing.Color.White
        Me.Panel1_V.Controls.Add(Me.Label32)
        Me.Panel1_V.Controls.Add(Me.Label33)
        Me.Panel1_V.Controls.Add(Me.rch동의서2_V)
        Me.Panel1_V.Controls.Add(Me.rch동의서1_V)
        Me.Panel1_V.Location = New System.Drawing.Point(-1, 318)
        Me.Panel1_V.Name = "Panel1_V"
        Me.Panel1_V.Size = New System.Drawing.Size(658, 214)
        Me.Panel1_V.TabIndex = 62
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(227, 109)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(188, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = ""
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(259, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(132, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = ""
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rch동의서2_V
        '
        Me.rch동의서2_V.BackColor = System.Drawing.Color.White
        Me.rch동의서2_V.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rch동의서2_V.Location = New System.Drawing.Point(3, 125)
        Me.rch동의서2_V.Name = "rch동의서2_V"
        Me.rch동의서2_V.ReadOnly = True
        Me.rch동의서2_V.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rch동의서2_V.Size = New System.Drawing.Size(650, 85)
        Me.rch동의서2_V.TabIndex = 0
        Me.rch동의서2_V.Text = ""
        '
        'rch동의서1_V
        '
        Me.rch동의서1_V.BackColor = System.Drawing.Color.White
        Me.rch동의서1_V.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rch동의서1_V.Location = New System.Drawing.Point(3, 21)
        Me.rch동의서1_V.Name = "rch동의서1_V"
        Me.rch동의서1_V.ReadOnly = True
        Me.rch동의서1_V.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rch동의서1_V.Size = New System.Drawing.Size(650, 85)
        Me.rch동의서1_V.TabIndex = 0
        Me.rch동의서1_V.Text = ""
        '
        'lab상점명_V
        '
        Me.lab상점명_V.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab상점명_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lab상점명_V.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab상점명_V.Location = New System.Drawing.Point(2, 3)
        Me.lab상점명_V.Name = "lab상점명_V"
        Me.lab상점명_V.Size = New System.Drawing.Size(661, 46)
        Me.lab상점명_V.TabIndex = 61
        Me.lab상점명_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn나가기_V
        '
        Me.btn나가기_V.Location = New System.Drawing.Point(534, 538)
        Me.btn나가기_V.Name = "btn나가기_V"
        Me.btn나가기_V.Size = New System.Drawing.Size(124, 31)
        Me.btn나가기_V.TabIndex = 49
        Me.btn나가기_V.Text = ""
        Me.btn나가기_V.UseVisualStyleBackColor = True
        '
        'btn신청하기_V
        '
        Me.btn신청하기_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn신청하기_V.Location = New System.Drawing.Point(398, 538)
        Me.btn신청하기_V.Name = "btn신청하기_V"
        Me.btn신청하기_V.Size = New System.Drawing.Size(127, 31)
        Me.btn신청하기_V.TabIndex = 48
        Me.btn신청하기_V.Text = ""
        Me.btn신청하기_V.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(396, 254)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(217, 12)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(396, 94)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(173, 12)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = ""
        '
        'txt대표자성명_V
        '
        Me.txt대표자성명_V.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt대표자성명_V.Location = New System.Drawing.Point(132, 248)
        Me.txt대표자성명_V.Name = "txt대표자성명_V"
        Me.txt대표자성명_V.Size = New System.Drawing.Size(258, 21)
        Me.txt대표자성명_V.TabIndex = 45
        '
        'txt사업장주소_V
        '
        Me.txt사업장주소_V.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt사업장주소_V.Location = New System.Drawing.Point(132, 152)
        Me.txt사업장주소_V.Name = "txt사업장주소_V"
        Me.txt사업장주소_V.Size = New System.Drawing.Size(258, 21)
        Me.txt사업장주소_V.TabIndex = 38
        '
        'txt사업자명_V
        '
        Me.txt사업자명_V.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt사업자명_V.Location = New System.Drawing.Point(132, 89)
        Me.txt사업자명_V.Name = "txt사업자명_V"
        Me.txt사업자명_V.Size = New System.Drawing.Size(258, 21)
        Me.txt사업자명_V.TabIndex = 34
        '
        'lab상점ID_V
        '
        Me.lab상점ID_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab상점ID_V.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab상점ID_V.Location = New System.Drawing.Point(132, 55)
        Me.lab상점ID_V.Name = "lab상점ID_V"
        Me.lab상점ID_V.Size = New System.Drawing.Size(258, 23)
        Me.lab상점ID_V.TabIndex = 33
        Me.lab상점ID_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(9, 279)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(117, 23)
        Me.Label38.TabIndex = 60
        Me.Label38.Text = ""
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(9, 247)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 23)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = ""
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(9, 151)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 23)
        Me.Label40.TabIndex = 56
        Me.Label40.Text = ""
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(9, 215)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 23)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = ""
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(9, 183)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 23)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = ""
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(9, 119)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(117, 23)
        Me.Label43.TabIndex = 55
        Me.Label43.Text = ""
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5_V
        '
        Me.Label5_V.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5_V.Location = New System.Drawing.Point(9, 87)
        Me.Label5_V.Name = "Label5_V"
        Me.Label5_V.Size = New System.Drawing.Size(117, 23)
        Me.Label5_V.TabIndex = 54
        Me.Label5_V.Text = ""
        Me.Label5_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconLIST
        '
        Me.IconLIST.ImageStream = CType(resources.GetObject("IconLIST.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconLIST.TransparentColor = System.Drawing.Color.Transparent
        Me.IconLIST.Images.SetKeyName(0, "")
        Me.IconLIST.Images.SetKeyName(1, "")
        Me.IconLIST.Images.SetKeyName(2, "")
        Me.IconLIST.Images.SetKeyName(3, "")
        '
        'P_카드등록횟수
        '
        Me.P_카드등록횟수.Controls.Add(Me.lab_카드등록횟수)
        Me.P_카드등록횟수.Location = New System.Drawing.Point(291, 8)
        Me.P_카드등록횟수.Name = "P_카드등록횟수"
        Me.P_카드등록횟수.Size = New System.Drawing.Size(350, 34)
        Me.P_카드등록횟수.TabIndex = 71
        '
        'lab_카드등록횟수
        '
        Me.lab_카드등록횟수.Font = New System.Drawing.Font("", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab_카드등록횟수.ForeColor = System.Drawing.Color.Red
        Me.lab_카드등록횟수.Location = New System.Drawing.Point(8, 6)
        Me.lab_카드등록횟수.Name = "lab_카드등록횟수"
        Me.lab_카드등록횟수.Size = New System.Drawing.Size(337, 24)
        Me.lab_카드등록횟수.TabIndex = 0
        Me.lab_카드등록횟수.Text = ""
        Me.lab_카드등록횟수.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_주민번호입력필
        '
        Me.lab_주민번호입력필.AutoSize = True
        Me.lab_주민번호입력필.ForeColor = System.Drawing.Color.Red
        Me.lab_주민번호입력필.Location = New System.Drawing.Point(400, 287)
        Me.lab_주민번호입력필.Name = "lab_주민번호입력필"
        Me.lab_주민번호입력필.Size = New System.Drawing.Size(213, 12)
        Me.lab_주민번호입력필.TabIndex = 77
        Me.lab_주민번호입력필.Text = ""
        '
        'frm_카드접수_KIS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 626)
        Me.Controls.Add(Me.P_카드등록횟수)
        Me.Controls.Add(Me.tab_접수방법_선택)
        Me.KeyPreview = True
        Me.Name = "frm_카드접수_KIS"
        Me.Text = ""
        Me.tab_접수방법_선택.ResumeLayout(False)
        Me.CARD_VAN.ResumeLayout(False)
        Me.CARD_VAN.PerformLayout()
        Me.Panel1_V.ResumeLayout(False)
        Me.Panel1_V.PerformLayout()
        Me.P_카드등록횟수.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tab_접수방법_선택 As System.Windows.Forms.TabControl
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents CARD_VAN As System.Windows.Forms.TabPage
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents msk사업자번호3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk주민번호1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호1_V As System.Windows.Forms.TextBox
    Friend WithEvents chk동의_V As System.Windows.Forms.CheckBox
    Friend WithEvents Label1_V As System.Windows.Forms.Label
    Friend WithEvents Panel1_V As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents rch동의서2_V As System.Windows.Forms.RichTextBox
    Friend WithEvents rch동의서1_V As System.Windows.Forms.RichTextBox
    Friend WithEvents lab상점명_V As System.Windows.Forms.Label
    Friend WithEvents btn나가기_V As System.Windows.Forms.Button
    Friend WithEvents btn신청하기_V As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt대표자성명_V As System.Windows.Forms.TextBox
    Friend WithEvents txt사업장주소_V As System.Windows.Forms.TextBox
    Friend WithEvents txt사업자명_V As System.Windows.Forms.TextBox
    Friend WithEvents lab상점ID_V As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label5_V As System.Windows.Forms.Label
    Friend WithEvents P_카드등록횟수 As System.Windows.Forms.Panel
    Friend WithEvents lab_카드등록횟수 As System.Windows.Forms.Label
    Friend WithEvents ChK_법인번호 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_주민번호 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_법인번호뒤 As System.Windows.Forms.TextBox
    Friend WithEvents lab_법인줄 As System.Windows.Forms.Label
    Friend WithEvents TXT_이메일_KIS As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lab_주민번호입력필 As System.Windows.Forms.Label
End Class
End Namespace
