Namespace ZENNENO
Partial Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_지연시간_전체설정))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.HoverPicture01 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture02 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture03 = New System.Windows.Forms.PictureBox()
        Me.CaptionLabel1 = New System.Windows.Forms.Label()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.HoverPicture04 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture05 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture06 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture07 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture08 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture09 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture10 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture11 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture12 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture13 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture14 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture15 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture16 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture17 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture18 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture19 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture20 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture21 = New System.Windows.Forms.PictureBox()
        Me.HoverPicture22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox01 = New System.Windows.Forms.PictureBox()
        Me.PictureBox02 = New System.Windows.Forms.PictureBox()
        Me.PictureBox03 = New System.Windows.Forms.PictureBox()
        Me.PictureBox04 = New System.Windows.Forms.PictureBox()
        Me.PictureBox05 = New System.Windows.Forms.PictureBox()
        Me.PictureBox06 = New System.Windows.Forms.PictureBox()
        Me.PictureBox07 = New System.Windows.Forms.PictureBox()
        Me.PictureBox08 = New System.Windows.Forms.PictureBox()
        Me.PictureBox09 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay30Unselected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay30Pressed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay30Hover = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay20Selected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay20Unselected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay20Pressed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay20Hover = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay15Selected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay15Unselected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay15Pressed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay15Hover = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay10Selected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay10Unselected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay10Pressed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay10Hover = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay05Selected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay05Unselected = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay05Pressed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDelay05Hover = New System.Windows.Forms.PictureBox()
        Me.PanelDeliveryOptions = New System.Windows.Forms.Panel()
        Me.PictureBoxFrame = New System.Windows.Forms.PictureBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PictureBoxNotice = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDivider = New System.Windows.Forms.PictureBox()
        Me.PictureBoxHighlight = New System.Windows.Forms.PictureBox()
        Me.PictureBoxShadow = New System.Windows.Forms.PictureBox()
        Me.DataGridViewAgencyList = New System.Windows.Forms.DataGridView()
        Me.CheckBoxColumnSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TextColumnAgencyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextColumnAgencyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSelectAll = New System.Windows.Forms.Button()
        Me.LabelCount = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        CType(Me.HoverPicture01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay30Unselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay30Pressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay30Hover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay20Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay20Unselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay20Pressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay20Hover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay15Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay15Unselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay15Pressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay15Hover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay10Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay10Unselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay10Pressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay10Hover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay05Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay05Unselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay05Pressed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDelay05Hover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDeliveryOptions.SuspendLayout()
        CType(Me.PictureBoxFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNotice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDivider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewAgencyList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.ButtonClose)
        Me.MainPanel.Controls.Add(Me.HoverPicture01)
        Me.MainPanel.Controls.Add(Me.HoverPicture02)
        Me.MainPanel.Controls.Add(Me.HoverPicture03)
        Me.MainPanel.Controls.Add(Me.CaptionLabel1)
        Me.MainPanel.Controls.Add(Me.CaptionLabel2)
        Me.MainPanel.Controls.Add(Me.HoverPicture04)
        Me.MainPanel.Controls.Add(Me.HoverPicture05)
        Me.MainPanel.Controls.Add(Me.HoverPicture06)
        Me.MainPanel.Controls.Add(Me.HoverPicture07)
        Me.MainPanel.Controls.Add(Me.HoverPicture08)
        Me.MainPanel.Controls.Add(Me.HoverPicture09)
        Me.MainPanel.Controls.Add(Me.HoverPicture10)
        Me.MainPanel.Controls.Add(Me.HoverPicture11)
        Me.MainPanel.Location = New System.Drawing.Point(368, 31)
        Me.MainPanel.Name = "통신"
        Me.MainPanel.Size = New System.Drawing.Size(332, 341)
        Me.MainPanel.TabIndex = 148
        '
        'ButtonClose
        '
        Me.ButtonClose.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonClose.Location = New System.Drawing.Point(243, 188)
        Me.ButtonClose.Name = "Button1"
        Me.ButtonClose.Size = New System.Drawing.Size(77, 70)
        Me.ButtonClose.TabIndex = 165
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'HoverPicture01
        '
        Me.HoverPicture01.Image = CType(resources.GetObject("PictureBox258.Image"), System.Drawing.Image)
        Me.HoverPicture01.Location = New System.Drawing.Point(10, 84)
        Me.HoverPicture01.Name = "PictureBox258"
        Me.HoverPicture01.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture01.TabIndex = 155
        Me.HoverPicture01.TabStop = False
        '
        'HoverPicture02
        '
        Me.HoverPicture02.Image = CType(resources.GetObject("PictureBox259.Image"), System.Drawing.Image)
        Me.HoverPicture02.Location = New System.Drawing.Point(86, 84)
        Me.HoverPicture02.Name = "PictureBox259"
        Me.HoverPicture02.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture02.TabIndex = 156
        Me.HoverPicture02.TabStop = False
        '
        'HoverPicture03
        '
        Me.HoverPicture03.Image = CType(resources.GetObject("PictureBox260.Image"), System.Drawing.Image)
        Me.HoverPicture03.Location = New System.Drawing.Point(162, 84)
        Me.HoverPicture03.Name = "PictureBox260"
        Me.HoverPicture03.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture03.TabIndex = 159
        Me.HoverPicture03.TabStop = False
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CaptionLabel1.Location = New System.Drawing.Point(12, 172)
        Me.CaptionLabel1.Name = "Label102"
        Me.CaptionLabel1.Size = New System.Drawing.Size(302, 1)
        Me.CaptionLabel1.TabIndex = 164
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.AutoSize = True
        Me.CaptionLabel2.BackColor = System.Drawing.Color.White
        Me.CaptionLabel2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CaptionLabel2.ForeColor = System.Drawing.Color.DarkGray
        Me.CaptionLabel2.Location = New System.Drawing.Point(125, 249)
        Me.CaptionLabel2.Name = "Label93"
        Me.CaptionLabel2.Size = New System.Drawing.Size(171, 17)
        Me.CaptionLabel2.TabIndex = 163
        Me.CaptionLabel2.Text = "입력후 프로그램 재 시작!!"
        Me.CaptionLabel2.Visible = False
        '
        'HoverPicture04
        '
        Me.HoverPicture04.Image = CType(resources.GetObject("PictureBox268.Image"), System.Drawing.Image)
        Me.HoverPicture04.Location = New System.Drawing.Point(71, 291)
        Me.HoverPicture04.Name = "PictureBox268"
        Me.HoverPicture04.Size = New System.Drawing.Size(112, 28)
        Me.HoverPicture04.TabIndex = 162
        Me.HoverPicture04.TabStop = False
        Me.HoverPicture04.Visible = False
        '
        'HoverPicture05
        '
        Me.HoverPicture05.Image = CType(resources.GetObject("PictureBox267.Image"), System.Drawing.Image)
        Me.HoverPicture05.Location = New System.Drawing.Point(93, 207)
        Me.HoverPicture05.Name = "PictureBox267"
        Me.HoverPicture05.Size = New System.Drawing.Size(112, 28)
        Me.HoverPicture05.TabIndex = 161
        Me.HoverPicture05.TabStop = False
        Me.HoverPicture05.Visible = False
        '
        'HoverPicture06
        '
        Me.HoverPicture06.Image = CType(resources.GetObject("PictureBox266.Image"), System.Drawing.Image)
        Me.HoverPicture06.Location = New System.Drawing.Point(10, 191)
        Me.HoverPicture06.Name = "PictureBox266"
        Me.HoverPicture06.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture06.TabIndex = 160
        Me.HoverPicture06.TabStop = False
        '
        'HoverPicture07
        '
        Me.HoverPicture07.Image = CType(resources.GetObject("PictureBox265.Image"), System.Drawing.Image)
        Me.HoverPicture07.Location = New System.Drawing.Point(238, 84)
        Me.HoverPicture07.Name = "PictureBox265"
        Me.HoverPicture07.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture07.TabIndex = 157
        Me.HoverPicture07.TabStop = False
        '
        'HoverPicture08
        '
        Me.HoverPicture08.Image = CType(resources.GetObject("PictureBox264.Image"), System.Drawing.Image)
        Me.HoverPicture08.Location = New System.Drawing.Point(10, 11)
        Me.HoverPicture08.Name = "PictureBox264"
        Me.HoverPicture08.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture08.TabIndex = 158
        Me.HoverPicture08.TabStop = False
        '
        'HoverPicture09
        '
        Me.HoverPicture09.Image = CType(resources.GetObject("PictureBox263.Image"), System.Drawing.Image)
        Me.HoverPicture09.Location = New System.Drawing.Point(86, 11)
        Me.HoverPicture09.Name = "PictureBox263"
        Me.HoverPicture09.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture09.TabIndex = 152
        Me.HoverPicture09.TabStop = False
        '
        'HoverPicture10
        '
        Me.HoverPicture10.Image = CType(resources.GetObject("PictureBox262.Image"), System.Drawing.Image)
        Me.HoverPicture10.Location = New System.Drawing.Point(162, 11)
        Me.HoverPicture10.Name = "PictureBox262"
        Me.HoverPicture10.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture10.TabIndex = 153
        Me.HoverPicture10.TabStop = False
        '
        'HoverPicture11
        '
        Me.HoverPicture11.Image = CType(resources.GetObject("PictureBox269.Image"), System.Drawing.Image)
        Me.HoverPicture11.Location = New System.Drawing.Point(238, 11)
        Me.HoverPicture11.Name = "PictureBox269"
        Me.HoverPicture11.Size = New System.Drawing.Size(77, 70)
        Me.HoverPicture11.TabIndex = 154
        Me.HoverPicture11.TabStop = False
        '
        'HoverPicture12
        '
        Me.HoverPicture12.Image = CType(resources.GetObject("PictureBox287.Image"), System.Drawing.Image)
        Me.HoverPicture12.Location = New System.Drawing.Point(1210, 182)
        Me.HoverPicture12.Name = "PictureBox287"
        Me.HoverPicture12.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture12.TabIndex = 300
        Me.HoverPicture12.TabStop = False
        '
        'HoverPicture13
        '
        Me.HoverPicture13.Image = CType(resources.GetObject("PictureBox284.Image"), System.Drawing.Image)
        Me.HoverPicture13.Location = New System.Drawing.Point(1136, 182)
        Me.HoverPicture13.Name = "PictureBox284"
        Me.HoverPicture13.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture13.TabIndex = 301
        Me.HoverPicture13.TabStop = False
        '
        'HoverPicture14
        '
        Me.HoverPicture14.Image = CType(resources.GetObject("PictureBox285.Image"), System.Drawing.Image)
        Me.HoverPicture14.Location = New System.Drawing.Point(1210, 146)
        Me.HoverPicture14.Name = "PictureBox285"
        Me.HoverPicture14.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture14.TabIndex = 302
        Me.HoverPicture14.TabStop = False
        '
        'HoverPicture15
        '
        Me.HoverPicture15.Image = CType(resources.GetObject("PictureBox286.Image"), System.Drawing.Image)
        Me.HoverPicture15.Location = New System.Drawing.Point(1136, 146)
        Me.HoverPicture15.Name = "PictureBox286"
        Me.HoverPicture15.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture15.TabIndex = 297
        Me.HoverPicture15.TabStop = False
        '
        'HoverPicture16
        '
        Me.HoverPicture16.Image = CType(resources.GetObject("PictureBox250.Image"), System.Drawing.Image)
        Me.HoverPicture16.Location = New System.Drawing.Point(1210, 110)
        Me.HoverPicture16.Name = "PictureBox250"
        Me.HoverPicture16.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture16.TabIndex = 298
        Me.HoverPicture16.TabStop = False
        '
        'HoverPicture17
        '
        Me.HoverPicture17.Image = CType(resources.GetObject("PictureBox249.Image"), System.Drawing.Image)
        Me.HoverPicture17.Location = New System.Drawing.Point(1136, 110)
        Me.HoverPicture17.Name = "PictureBox249"
        Me.HoverPicture17.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture17.TabIndex = 299
        Me.HoverPicture17.TabStop = False
        '
        'HoverPicture18
        '
        Me.HoverPicture18.Image = CType(resources.GetObject("PictureBox252.Image"), System.Drawing.Image)
        Me.HoverPicture18.Location = New System.Drawing.Point(1210, 74)
        Me.HoverPicture18.Name = "PictureBox252"
        Me.HoverPicture18.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture18.TabIndex = 306
        Me.HoverPicture18.TabStop = False
        '
        'HoverPicture19
        '
        Me.HoverPicture19.Image = CType(resources.GetObject("PictureBox251.Image"), System.Drawing.Image)
        Me.HoverPicture19.Location = New System.Drawing.Point(1208, 3)
        Me.HoverPicture19.Name = "PictureBox251"
        Me.HoverPicture19.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture19.TabIndex = 307
        Me.HoverPicture19.TabStop = False
        '
        'HoverPicture20
        '
        Me.HoverPicture20.Image = CType(resources.GetObject("PictureBox255.Image"), System.Drawing.Image)
        Me.HoverPicture20.Location = New System.Drawing.Point(1136, 74)
        Me.HoverPicture20.Name = "PictureBox255"
        Me.HoverPicture20.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture20.TabIndex = 308
        Me.HoverPicture20.TabStop = False
        '
        'HoverPicture21
        '
        Me.HoverPicture21.Image = CType(resources.GetObject("PictureBox254.Image"), System.Drawing.Image)
        Me.HoverPicture21.Location = New System.Drawing.Point(1210, 38)
        Me.HoverPicture21.Name = "PictureBox254"
        Me.HoverPicture21.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture21.TabIndex = 303
        Me.HoverPicture21.TabStop = False
        '
        'HoverPicture22
        '
        Me.HoverPicture22.Image = CType(resources.GetObject("PictureBox256.Image"), System.Drawing.Image)
        Me.HoverPicture22.Location = New System.Drawing.Point(1134, 3)
        Me.HoverPicture22.Name = "PictureBox256"
        Me.HoverPicture22.Size = New System.Drawing.Size(68, 30)
        Me.HoverPicture22.TabIndex = 304
        Me.HoverPicture22.TabStop = False
        '
        'PictureBox01
        '
        Me.PictureBox01.Image = CType(resources.GetObject("PictureBox257.Image"), System.Drawing.Image)
        Me.PictureBox01.Location = New System.Drawing.Point(1136, 38)
        Me.PictureBox01.Name = "PictureBox257"
        Me.PictureBox01.Size = New System.Drawing.Size(68, 30)
        Me.PictureBox01.TabIndex = 305
        Me.PictureBox01.TabStop = False
        '
        'PictureBox02
        '
        Me.PictureBox02.Image = CType(resources.GetObject("PictureBox244.Image"), System.Drawing.Image)
        Me.PictureBox02.Location = New System.Drawing.Point(950, 134)
        Me.PictureBox02.Name = "PictureBox244"
        Me.PictureBox02.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox02.TabIndex = 296
        Me.PictureBox02.TabStop = False
        '
        'PictureBox03
        '
        Me.PictureBox03.Image = CType(resources.GetObject("PictureBox243.Image"), System.Drawing.Image)
        Me.PictureBox03.Location = New System.Drawing.Point(950, 34)
        Me.PictureBox03.Name = "PictureBox243"
        Me.PictureBox03.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox03.TabIndex = 295
        Me.PictureBox03.TabStop = False
        '
        'PictureBox04
        '
        Me.PictureBox04.Image = CType(resources.GetObject("PictureBox246.Image"), System.Drawing.Image)
        Me.PictureBox04.Location = New System.Drawing.Point(1043, 128)
        Me.PictureBox04.Name = "PictureBox246"
        Me.PictureBox04.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox04.TabIndex = 294
        Me.PictureBox04.TabStop = False
        '
        'PictureBox05
        '
        Me.PictureBox05.Image = CType(resources.GetObject("PictureBox245.Image"), System.Drawing.Image)
        Me.PictureBox05.Location = New System.Drawing.Point(1043, 34)
        Me.PictureBox05.Name = "PictureBox245"
        Me.PictureBox05.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox05.TabIndex = 293
        Me.PictureBox05.TabStop = False
        '
        'PictureBox06
        '
        Me.PictureBox06.Image = CType(resources.GetObject("PictureBox248.Image"), System.Drawing.Image)
        Me.PictureBox06.Location = New System.Drawing.Point(869, 228)
        Me.PictureBox06.Name = "PictureBox248"
        Me.PictureBox06.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox06.TabIndex = 290
        Me.PictureBox06.TabStop = False
        '
        'PictureBox07
        '
        Me.PictureBox07.Image = CType(resources.GetObject("PictureBox247.Image"), System.Drawing.Image)
        Me.PictureBox07.Location = New System.Drawing.Point(869, 304)
        Me.PictureBox07.Name = "PictureBox247"
        Me.PictureBox07.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox07.TabIndex = 291
        Me.PictureBox07.TabStop = False
        '
        'PictureBox08
        '
        Me.PictureBox08.Image = CType(resources.GetObject("PictureBox239.Image"), System.Drawing.Image)
        Me.PictureBox08.Location = New System.Drawing.Point(867, 152)
        Me.PictureBox08.Name = "PictureBox239"
        Me.PictureBox08.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox08.TabIndex = 292
        Me.PictureBox08.TabStop = False
        '
        'PictureBox09
        '
        Me.PictureBox09.Image = CType(resources.GetObject("PictureBox240.Image"), System.Drawing.Image)
        Me.PictureBox09.Location = New System.Drawing.Point(869, 76)
        Me.PictureBox09.Name = "PictureBox240"
        Me.PictureBox09.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox09.TabIndex = 289
        Me.PictureBox09.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox241.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(867, 0)
        Me.PictureBox10.Name = "PictureBox241"
        Me.PictureBox10.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox10.TabIndex = 288
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox242.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(1043, 154)
        Me.PictureBox11.Name = "PictureBox242"
        Me.PictureBox11.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox11.TabIndex = 285
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox235.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(950, 172)
        Me.PictureBox12.Name = "PictureBox235"
        Me.PictureBox12.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox12.TabIndex = 284
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox236.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(1043, 102)
        Me.PictureBox13.Name = "PictureBox236"
        Me.PictureBox13.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox13.TabIndex = 287
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox237.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(950, 102)
        Me.PictureBox14.Name = "PictureBox237"
        Me.PictureBox14.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox14.TabIndex = 286
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox238.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(1043, 68)
        Me.PictureBox15.Name = "PictureBox238"
        Me.PictureBox15.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox15.TabIndex = 281
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox230.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(950, 68)
        Me.PictureBox16.Name = "PictureBox230"
        Me.PictureBox16.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox16.TabIndex = 280
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox231.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(1041, 3)
        Me.PictureBox17.Name = "PictureBox231"
        Me.PictureBox17.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox17.TabIndex = 283
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox232.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(948, 3)
        Me.PictureBox18.Name = "PictureBox232"
        Me.PictureBox18.Size = New System.Drawing.Size(87, 28)
        Me.PictureBox18.TabIndex = 282
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox233.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(421, 231)
        Me.PictureBox19.Name = "PictureBox233"
        Me.PictureBox19.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox19.TabIndex = 278
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox234.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(421, 155)
        Me.PictureBox20.Name = "PictureBox234"
        Me.PictureBox20.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox20.TabIndex = 279
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox225.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(421, 79)
        Me.PictureBox21.Name = "PictureBox225"
        Me.PictureBox21.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox21.TabIndex = 277
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox226.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(421, 3)
        Me.PictureBox22.Name = "PictureBox226"
        Me.PictureBox22.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox22.TabIndex = 276
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox227.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(784, 228)
        Me.PictureBox23.Name = "PictureBox227"
        Me.PictureBox23.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox23.TabIndex = 274
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox228.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(784, 152)
        Me.PictureBox24.Name = "PictureBox228"
        Me.PictureBox24.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox24.TabIndex = 275
        Me.PictureBox24.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox229.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(784, 76)
        Me.PictureBox25.Name = "PictureBox229"
        Me.PictureBox25.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox25.TabIndex = 273
        Me.PictureBox25.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox220.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(784, 0)
        Me.PictureBox26.Name = "PictureBox220"
        Me.PictureBox26.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox26.TabIndex = 272
        Me.PictureBox26.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox221.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(701, 228)
        Me.PictureBox27.Name = "PictureBox221"
        Me.PictureBox27.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox27.TabIndex = 270
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox222.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(701, 152)
        Me.PictureBox28.Name = "PictureBox222"
        Me.PictureBox28.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox28.TabIndex = 271
        Me.PictureBox28.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox291.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(701, 76)
        Me.PictureBox29.Name = "PictureBox291"
        Me.PictureBox29.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox29.TabIndex = 269
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox290.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(701, 0)
        Me.PictureBox30.Name = "PictureBox290"
        Me.PictureBox30.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox30.TabIndex = 268
        Me.PictureBox30.TabStop = False
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.Location = New System.Drawing.Point(792, 309)
        Me.Label01.Name = StringTable.StringTable.GetResourceString(1401244)
        Me.Label01.Size = New System.Drawing.Size(65, 12)
        Me.Label01.TabIndex = 265
        Me.Label01.Text = StringTable.StringTable.GetResourceString(1401260)
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(709, 309)
        Me.Label02.Name = StringTable.StringTable.GetResourceString(1401276)
        Me.Label02.Size = New System.Drawing.Size(69, 12)
        Me.Label02.TabIndex = 266
        Me.Label02.Text = StringTable.StringTable.GetResourceString(1401292)
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Location = New System.Drawing.Point(619, 309)
        Me.Label03.Name = StringTable.StringTable.GetResourceString(1401310)
        Me.Label03.Size = New System.Drawing.Size(93, 12)
        Me.Label03.TabIndex = 267
        Me.Label03.Text = StringTable.StringTable.GetResourceString(1401326)
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox280.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(618, 228)
        Me.PictureBox31.Name = "PictureBox280"
        Me.PictureBox31.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox31.TabIndex = 263
        Me.PictureBox31.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox281.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(618, 152)
        Me.PictureBox32.Name = "PictureBox281"
        Me.PictureBox32.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox32.TabIndex = 264
        Me.PictureBox32.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox282.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(618, 76)
        Me.PictureBox33.Name = "PictureBox282"
        Me.PictureBox33.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox33.TabIndex = 262
        Me.PictureBox33.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox283.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(618, 0)
        Me.PictureBox34.Name = "PictureBox283"
        Me.PictureBox34.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox34.TabIndex = 261
        Me.PictureBox34.TabStop = False
        '
        'PictureBox35
        '
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox275.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(338, 231)
        Me.PictureBox35.Name = "PictureBox275"
        Me.PictureBox35.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox35.TabIndex = 259
        Me.PictureBox35.TabStop = False
        '
        'PictureBoxDelay30Unselected
        '
        Me.PictureBoxDelay30Unselected.Image = CType(resources.GetObject("PictureBox276.Image"), System.Drawing.Image)
        Me.PictureBoxDelay30Unselected.Location = New System.Drawing.Point(338, 155)
        Me.PictureBoxDelay30Unselected.Name = "PictureBox276"
        Me.PictureBoxDelay30Unselected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay30Unselected.TabIndex = 260
        Me.PictureBoxDelay30Unselected.TabStop = False
        '
        'PictureBoxDelay30Pressed
        '
        Me.PictureBoxDelay30Pressed.Image = CType(resources.GetObject("PictureBox277.Image"), System.Drawing.Image)
        Me.PictureBoxDelay30Pressed.Location = New System.Drawing.Point(338, 79)
        Me.PictureBoxDelay30Pressed.Name = "PictureBox277"
        Me.PictureBoxDelay30Pressed.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay30Pressed.TabIndex = 258
        Me.PictureBoxDelay30Pressed.TabStop = False
        '
        'PictureBoxDelay30Hover
        '
        Me.PictureBoxDelay30Hover.Image = CType(resources.GetObject("PictureBox278.Image"), System.Drawing.Image)
        Me.PictureBoxDelay30Hover.Location = New System.Drawing.Point(338, 3)
        Me.PictureBoxDelay30Hover.Name = "PictureBox278"
        Me.PictureBoxDelay30Hover.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay30Hover.TabIndex = 257
        Me.PictureBoxDelay30Hover.TabStop = False
        '
        'PictureBoxDelay20Selected
        '
        Me.PictureBoxDelay20Selected.Image = CType(resources.GetObject("PictureBox279.Image"), System.Drawing.Image)
        Me.PictureBoxDelay20Selected.Location = New System.Drawing.Point(255, 231)
        Me.PictureBoxDelay20Selected.Name = "PictureBox279"
        Me.PictureBoxDelay20Selected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay20Selected.TabIndex = 255
        Me.PictureBoxDelay20Selected.TabStop = False
        '
        'PictureBoxDelay20Unselected
        '
        Me.PictureBoxDelay20Unselected.Image = CType(resources.GetObject("PictureBox270.Image"), System.Drawing.Image)
        Me.PictureBoxDelay20Unselected.Location = New System.Drawing.Point(255, 155)
        Me.PictureBoxDelay20Unselected.Name = "PictureBox270"
        Me.PictureBoxDelay20Unselected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay20Unselected.TabIndex = 256
        Me.PictureBoxDelay20Unselected.TabStop = False
        '
        'PictureBoxDelay20Pressed
        '
        Me.PictureBoxDelay20Pressed.Image = CType(resources.GetObject("PictureBox271.Image"), System.Drawing.Image)
        Me.PictureBoxDelay20Pressed.Location = New System.Drawing.Point(255, 79)
        Me.PictureBoxDelay20Pressed.Name = "PictureBox271"
        Me.PictureBoxDelay20Pressed.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay20Pressed.TabIndex = 254
        Me.PictureBoxDelay20Pressed.TabStop = False
        '
        'PictureBoxDelay20Hover
        '
        Me.PictureBoxDelay20Hover.Image = CType(resources.GetObject("PictureBox272.Image"), System.Drawing.Image)
        Me.PictureBoxDelay20Hover.Location = New System.Drawing.Point(255, 3)
        Me.PictureBoxDelay20Hover.Name = "PictureBox272"
        Me.PictureBoxDelay20Hover.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay20Hover.TabIndex = 253
        Me.PictureBoxDelay20Hover.TabStop = False
        '
        'PictureBoxDelay15Selected
        '
        Me.PictureBoxDelay15Selected.Image = CType(resources.GetObject("PictureBox273.Image"), System.Drawing.Image)
        Me.PictureBoxDelay15Selected.Location = New System.Drawing.Point(172, 231)
        Me.PictureBoxDelay15Selected.Name = "PictureBox273"
        Me.PictureBoxDelay15Selected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay15Selected.TabIndex = 251
        Me.PictureBoxDelay15Selected.TabStop = False
        '
        'PictureBoxDelay15Unselected
        '
        Me.PictureBoxDelay15Unselected.Image = CType(resources.GetObject("PictureBox274.Image"), System.Drawing.Image)
        Me.PictureBoxDelay15Unselected.Location = New System.Drawing.Point(172, 155)
        Me.PictureBoxDelay15Unselected.Name = "PictureBox274"
        Me.PictureBoxDelay15Unselected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay15Unselected.TabIndex = 252
        Me.PictureBoxDelay15Unselected.TabStop = False
        '
        'PictureBoxDelay15Pressed
        '
        Me.PictureBoxDelay15Pressed.Image = CType(resources.GetObject("PictureBox213.Image"), System.Drawing.Image)
        Me.PictureBoxDelay15Pressed.Location = New System.Drawing.Point(172, 79)
        Me.PictureBoxDelay15Pressed.Name = "PictureBox213"
        Me.PictureBoxDelay15Pressed.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay15Pressed.TabIndex = 250
        Me.PictureBoxDelay15Pressed.TabStop = False
        '
        'PictureBoxDelay15Hover
        '
        Me.PictureBoxDelay15Hover.Image = CType(resources.GetObject("PictureBox212.Image"), System.Drawing.Image)
        Me.PictureBoxDelay15Hover.Location = New System.Drawing.Point(172, 3)
        Me.PictureBoxDelay15Hover.Name = "PictureBox212"
        Me.PictureBoxDelay15Hover.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay15Hover.TabIndex = 249
        Me.PictureBoxDelay15Hover.TabStop = False
        '
        'PictureBoxDelay10Selected
        '
        Me.PictureBoxDelay10Selected.Image = CType(resources.GetObject("PictureBox214.Image"), System.Drawing.Image)
        Me.PictureBoxDelay10Selected.Location = New System.Drawing.Point(89, 231)
        Me.PictureBoxDelay10Selected.Name = "PictureBox214"
        Me.PictureBoxDelay10Selected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay10Selected.TabIndex = 247
        Me.PictureBoxDelay10Selected.TabStop = False
        '
        'PictureBoxDelay10Unselected
        '
        Me.PictureBoxDelay10Unselected.Image = CType(resources.GetObject("PictureBox215.Image"), System.Drawing.Image)
        Me.PictureBoxDelay10Unselected.Location = New System.Drawing.Point(89, 155)
        Me.PictureBoxDelay10Unselected.Name = "PictureBox215"
        Me.PictureBoxDelay10Unselected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay10Unselected.TabIndex = 248
        Me.PictureBoxDelay10Unselected.TabStop = False
        '
        'PictureBoxDelay10Pressed
        '
        Me.PictureBoxDelay10Pressed.Image = CType(resources.GetObject("PictureBox216.Image"), System.Drawing.Image)
        Me.PictureBoxDelay10Pressed.Location = New System.Drawing.Point(89, 79)
        Me.PictureBoxDelay10Pressed.Name = "PictureBox216"
        Me.PictureBoxDelay10Pressed.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay10Pressed.TabIndex = 246
        Me.PictureBoxDelay10Pressed.TabStop = False
        '
        'PictureBoxDelay10Hover
        '
        Me.PictureBoxDelay10Hover.Image = CType(resources.GetObject("PictureBox217.Image"), System.Drawing.Image)
        Me.PictureBoxDelay10Hover.Location = New System.Drawing.Point(89, 3)
        Me.PictureBoxDelay10Hover.Name = "PictureBox217"
        Me.PictureBoxDelay10Hover.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay10Hover.TabIndex = 245
        Me.PictureBoxDelay10Hover.TabStop = False
        '
        'PictureBoxDelay05Selected
        '
        Me.PictureBoxDelay05Selected.Image = CType(resources.GetObject("PictureBox218.Image"), System.Drawing.Image)
        Me.PictureBoxDelay05Selected.Location = New System.Drawing.Point(6, 231)
        Me.PictureBoxDelay05Selected.Name = "PictureBox218"
        Me.PictureBoxDelay05Selected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay05Selected.TabIndex = 242
        Me.PictureBoxDelay05Selected.TabStop = False
        '
        'PictureBoxDelay05Unselected
        '
        Me.PictureBoxDelay05Unselected.Image = CType(resources.GetObject("PictureBox219.Image"), System.Drawing.Image)
        Me.PictureBoxDelay05Unselected.Location = New System.Drawing.Point(6, 155)
        Me.PictureBoxDelay05Unselected.Name = "PictureBox219"
        Me.PictureBoxDelay05Unselected.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay05Unselected.TabIndex = 241
        Me.PictureBoxDelay05Unselected.TabStop = False
        '
        'PictureBoxDelay05Pressed
        '
        Me.PictureBoxDelay05Pressed.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1403108)), System.Drawing.Image)
        Me.PictureBoxDelay05Pressed.Location = New System.Drawing.Point(6, 79)
        Me.PictureBoxDelay05Pressed.Name = StringTable.StringTable.GetResourceString(1403154)
        Me.PictureBoxDelay05Pressed.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay05Pressed.TabIndex = 244
        Me.PictureBoxDelay05Pressed.TabStop = False
        '
        'PictureBoxDelay05Hover
        '
        Me.PictureBoxDelay05Hover.Image = CType(resources.GetObject(StringTable.StringTable.GetResourceString(1403188)), System.Drawing.Image)
        Me.PictureBoxDelay05Hover.Location = New System.Drawing.Point(6, 3)
        Me.PictureBoxDelay05Hover.Name = StringTable.StringTable.GetResourceString(1403234)
        Me.PictureBoxDelay05Hover.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDelay05Hover.TabIndex = 243
        Me.PictureBoxDelay05Hover.TabStop = False
        '
        'PanelDeliveryOptions
        '
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxFrame)
        Me.PanelDeliveryOptions.Controls.Add(Me.LabelTitle)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox04)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxNotice)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture12)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDivider)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox06)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxHighlight)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture14)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxShadow)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture13)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture16)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox07)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture18)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox08)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture19)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture21)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture15)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox09)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox10)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture17)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox19)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox20)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox11)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture20)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox21)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox22)
        Me.PanelDeliveryOptions.Controls.Add(Me.HoverPicture22)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox01)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox13)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox23)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox24)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox15)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox25)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox26)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox27)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox28)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox29)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox30)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox05)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox02)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox17)
        Me.PanelDeliveryOptions.Controls.Add(Me.Label01)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox03)
        Me.PanelDeliveryOptions.Controls.Add(Me.Label02)
        Me.PanelDeliveryOptions.Controls.Add(Me.Label03)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox12)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox31)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox14)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox32)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox16)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox33)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox34)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox18)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBox35)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay30Unselected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay30Pressed)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay30Hover)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay20Selected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay20Unselected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay20Pressed)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay20Hover)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay15Selected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay15Unselected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay15Pressed)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay15Hover)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay10Selected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay10Unselected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay10Pressed)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay10Hover)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay05Selected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay05Unselected)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay05Pressed)
        Me.PanelDeliveryOptions.Controls.Add(Me.PictureBoxDelay05Hover)
        Me.PanelDeliveryOptions.Location = New System.Drawing.Point(372, 400)
        Me.PanelDeliveryOptions.Name = "Panel1"
        Me.PanelDeliveryOptions.Size = New System.Drawing.Size(1295, 390)
        Me.PanelDeliveryOptions.TabIndex = 309
        Me.PanelDeliveryOptions.Visible = False
        '
        'PictureBoxFrame
        '
        Me.PictureBoxFrame.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBoxFrame.Location = New System.Drawing.Point(952, 231)
        Me.PictureBoxFrame.Name = "PictureBox1"
        Me.PictureBoxFrame.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxFrame.TabIndex = 420
        Me.PictureBoxFrame.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Location = New System.Drawing.Point(524, 313)
        Me.LabelTitle.Name = "Label101"
        Me.LabelTitle.Size = New System.Drawing.Size(77, 12)
        Me.LabelTitle.TabIndex = 316
        Me.LabelTitle.Text = "적외선센서 4"
        '
        'PictureBoxNotice
        '
        Me.PictureBoxNotice.Image = CType(resources.GetObject("PICTUREBOX104.Image"), System.Drawing.Image)
        Me.PictureBoxNotice.Location = New System.Drawing.Point(524, 231)
        Me.PictureBoxNotice.Name = "PICTUREBOX104"
        Me.PictureBoxNotice.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxNotice.TabIndex = 314
        Me.PictureBoxNotice.TabStop = False
        '
        'PictureBoxDivider
        '
        Me.PictureBoxDivider.Image = CType(resources.GetObject("PictureBox105.Image"), System.Drawing.Image)
        Me.PictureBoxDivider.Location = New System.Drawing.Point(524, 155)
        Me.PictureBoxDivider.Name = "PictureBox105"
        Me.PictureBoxDivider.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxDivider.TabIndex = 315
        Me.PictureBoxDivider.TabStop = False
        '
        'PictureBoxHighlight
        '
        Me.PictureBoxHighlight.Image = CType(resources.GetObject("PictureBox106.Image"), System.Drawing.Image)
        Me.PictureBoxHighlight.Location = New System.Drawing.Point(524, 79)
        Me.PictureBoxHighlight.Name = "PictureBox106"
        Me.PictureBoxHighlight.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxHighlight.TabIndex = 313
        Me.PictureBoxHighlight.TabStop = False
        '
        'PictureBoxShadow
        '
        Me.PictureBoxShadow.Image = CType(resources.GetObject("PictureBox328.Image"), System.Drawing.Image)
        Me.PictureBoxShadow.Location = New System.Drawing.Point(524, 3)
        Me.PictureBoxShadow.Name = "PictureBox328"
        Me.PictureBoxShadow.Size = New System.Drawing.Size(77, 70)
        Me.PictureBoxShadow.TabIndex = 312
        Me.PictureBoxShadow.TabStop = False
        '
        'DataGridViewAgencyList
        '
        Me.DataGridViewAgencyList.AllowUserToAddRows = False
        Me.DataGridViewAgencyList.AllowUserToResizeRows = False
        Me.DataGridViewAgencyList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewAgencyList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewAgencyList.ColumnHeadersHeight = 28
        Me.DataGridViewAgencyList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckBoxColumnSelect, Me.TextColumnAgencyName, Me.TextColumnAgencyId})
        Me.DataGridViewAgencyList.Location = New System.Drawing.Point(9, 30)
        Me.DataGridViewAgencyList.Name = "dgv8Ch"
        Me.DataGridViewAgencyList.RowHeadersVisible = False
        Me.DataGridViewAgencyList.RowTemplate.Height = 23
        Me.DataGridViewAgencyList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewAgencyList.Size = New System.Drawing.Size(342, 668)
        Me.DataGridViewAgencyList.TabIndex = 310
        '
        'CheckBoxColumnSelect
        '
        Me.CheckBoxColumnSelect.HeaderText = "사용"
        Me.CheckBoxColumnSelect.Name = "Column12"
        Me.CheckBoxColumnSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CheckBoxColumnSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckBoxColumnSelect.Width = 70
        '
        'TextColumnAgencyName
        '
        Me.TextColumnAgencyName.HeaderText = "적외선센서"
        Me.TextColumnAgencyName.Name = "Column13"
        Me.TextColumnAgencyName.Width = 250
        '
        'TextColumnAgencyId
        '
        Me.TextColumnAgencyId.HeaderText = "권역번호"
        Me.TextColumnAgencyId.Name = "Column14"
        Me.TextColumnAgencyId.Visible = False
        Me.TextColumnAgencyId.Width = 70
        '
        'ButtonSelectAll
        '
        Me.ButtonSelectAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonSelectAll.Location = New System.Drawing.Point(9, 32)
        Me.ButtonSelectAll.Name = "Btn입력_8ch"
        Me.ButtonSelectAll.Size = New System.Drawing.Size(71, 26)
        Me.ButtonSelectAll.TabIndex = 311
        Me.ButtonSelectAll.Text = "입력(&E)"
        Me.ButtonSelectAll.UseVisualStyleBackColor = False
        '
        'LabelCount
        '
        Me.LabelCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelCount.Location = New System.Drawing.Point(9, 5)
        Me.LabelCount.Name = "TTitle"
        Me.LabelCount.Size = New System.Drawing.Size(691, 25)
        Me.LabelCount.TabIndex = 312
        Me.LabelCount.Text = "적외선센서"
        Me.LabelCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_지연시간_전체설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 706)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelCount)
        Me.Controls.Add(Me.ButtonSelectAll)
        Me.Controls.Add(Me.DataGridViewAgencyList)
        Me.Controls.Add(Me.PanelDeliveryOptions)
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "Frm_지연시간_전체설정"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "선택권역 지연시간"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.HoverPicture01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay30Unselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay30Pressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay30Hover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay20Selected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay20Unselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay20Pressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay20Hover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay15Selected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay15Unselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay15Pressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay15Hover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay10Selected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay10Unselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay10Pressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay10Hover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay05Selected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay05Unselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay05Pressed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDelay05Hover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDeliveryOptions.ResumeLayout(False)
        Me.PanelDeliveryOptions.PerformLayout()
        CType(Me.PictureBoxFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNotice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDivider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewAgencyList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
