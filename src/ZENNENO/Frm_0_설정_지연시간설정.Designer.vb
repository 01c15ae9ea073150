Namespace ZENNENO
Partial Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_0_설정_지연시간설정))
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.DelayValueInput = New System.Windows.Forms.NumericUpDown()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.DelayLabel2 = New System.Windows.Forms.Label()
        Me.PlusDirectionPicture = New System.Windows.Forms.PictureBox()
        Me.PlayPicture = New System.Windows.Forms.PictureBox()
        Me.PausePicture = New System.Windows.Forms.PictureBox()
        Me.PreviewPicture = New System.Windows.Forms.PictureBox()
        Me.MinusDirectionPicture = New System.Windows.Forms.PictureBox()
        Me.FiveMinuteStepPicture = New System.Windows.Forms.PictureBox()
        Me.TenMinuteStepPicture = New System.Windows.Forms.PictureBox()
        Me.OneMinuteStepPicture = New System.Windows.Forms.PictureBox()
        Me.DelayValueLabel = New System.Windows.Forms.Label()
        Me.HoverPicture = New System.Windows.Forms.PictureBox()
        Me.ActivePicture = New System.Windows.Forms.PictureBox()
        Me.ReservationMarkPicture = New System.Windows.Forms.PictureBox()
        Me.ReservationTogglePicture = New System.Windows.Forms.PictureBox()
        Me.DelayOption07 = New System.Windows.Forms.PictureBox()
        Me.DelayOption08 = New System.Windows.Forms.PictureBox()
        Me.DelayOption09 = New System.Windows.Forms.PictureBox()
        Me.DelayOption10 = New System.Windows.Forms.PictureBox()
        Me.DelayOption11 = New System.Windows.Forms.PictureBox()
        Me.DelayOption12 = New System.Windows.Forms.PictureBox()
        Me.DelayOption13 = New System.Windows.Forms.PictureBox()
        Me.DelayOption14 = New System.Windows.Forms.PictureBox()
        Me.DelayOption15 = New System.Windows.Forms.PictureBox()
        Me.DelayOption16 = New System.Windows.Forms.PictureBox()
        Me.DelayOption17 = New System.Windows.Forms.PictureBox()
        Me.DelayOption18 = New System.Windows.Forms.PictureBox()
        Me.DelayOption19 = New System.Windows.Forms.PictureBox()
        Me.DelayOption20 = New System.Windows.Forms.PictureBox()
        Me.DelayOption21 = New System.Windows.Forms.PictureBox()
        Me.DelayOption22 = New System.Windows.Forms.PictureBox()
        Me.DelayOption23 = New System.Windows.Forms.PictureBox()
        Me.DelayOption24 = New System.Windows.Forms.PictureBox()
        Me.DelayOption25 = New System.Windows.Forms.PictureBox()
        Me.DelayOption26 = New System.Windows.Forms.PictureBox()
        Me.DelayOption27 = New System.Windows.Forms.PictureBox()
        Me.DelayOption28 = New System.Windows.Forms.PictureBox()
        Me.DelayOption29 = New System.Windows.Forms.PictureBox()
        Me.DisplayPicture = New System.Windows.Forms.PictureBox()
        Me.ReservationOnMarkPicture = New System.Windows.Forms.PictureBox()
        Me.ReservationOffMarkPicture = New System.Windows.Forms.PictureBox()
        Me.PlusSignPicture = New System.Windows.Forms.PictureBox()
        Me.MinusSignPicture = New System.Windows.Forms.PictureBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ScalePicture = New System.Windows.Forms.PictureBox()
        Me.BorderPicture = New System.Windows.Forms.PictureBox()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.HeaderPicture = New System.Windows.Forms.PictureBox()
        Me.ShadowPicture = New System.Windows.Forms.PictureBox()
        Me.GridPicture = New System.Windows.Forms.PictureBox()
        Me.StatusPicture = New System.Windows.Forms.PictureBox()
        Me.MarkerPicture = New System.Windows.Forms.PictureBox()
        Me.TitlePicture = New System.Windows.Forms.PictureBox()
        Me.FramePicture = New System.Windows.Forms.PictureBox()
        Me.CursorPicture = New System.Windows.Forms.PictureBox()
        Me.SelectionPicture = New System.Windows.Forms.PictureBox()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ArrivalRadioButton = New System.Windows.Forms.RadioButton()
        Me.AssignRadio = New System.Windows.Forms.RadioButton()
        Me.R_상점표시배정 = Me.AssignRadio
        Me.DelayLabel = New System.Windows.Forms.Label()
        Me.OptionPanel = New System.Windows.Forms.Panel()
        Me.SaveAssignArrivalButton = New System.Windows.Forms.Button()
        Me.ContentPanel.SuspendLayout()
        CType(Me.DelayValueInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlusDirectionPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PausePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinusDirectionPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiveMinuteStepPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenMinuteStepPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OneMinuteStepPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservationMarkPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservationTogglePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayOption29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservationOnMarkPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservationOffMarkPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlusSignPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinusSignPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScalePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShadowPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarkerPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FramePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CursorPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectionPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ContentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContentPanel.Controls.Add(Me.OptionPanel)
        Me.ContentPanel.Controls.Add(Me.OkButton)
        Me.ContentPanel.Controls.Add(Me.ResetButton)
        Me.ContentPanel.Controls.Add(Me.HelpButton)
        Me.ContentPanel.Controls.Add(Me.DelayValueInput)
        Me.ContentPanel.Controls.Add(Me.ApplyButton)
        Me.ContentPanel.Controls.Add(Me.CancelButton)
        Me.ContentPanel.Controls.Add(Me.DelayLabel2)
        Me.ContentPanel.Controls.Add(Me.PlusDirectionPicture)
        Me.ContentPanel.Controls.Add(Me.PlayPicture)
        Me.ContentPanel.Controls.Add(Me.PausePicture)
        Me.ContentPanel.Controls.Add(Me.PreviewPicture)
        Me.ContentPanel.Controls.Add(Me.MinusDirectionPicture)
        Me.ContentPanel.Controls.Add(Me.FiveMinuteStepPicture)
        Me.ContentPanel.Controls.Add(Me.TenMinuteStepPicture)
        Me.ContentPanel.Controls.Add(Me.OneMinuteStepPicture)
        Me.ContentPanel.Controls.Add(Me.DelayValueLabel)
        Me.ContentPanel.Location = New System.Drawing.Point(12, 4)
        Me.ContentPanel.Name = "Panel1"
        Me.ContentPanel.Size = New System.Drawing.Size(650, 226)
        Me.ContentPanel.TabIndex = 0
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OkButton.Font = New System.Drawing.Font("맑은 고딕", 14.25!)
        Me.OkButton.Location = New System.Drawing.Point(497, 132)
        Me.OkButton.Name = "Btn_MCstop"
        Me.OkButton.Size = New System.Drawing.Size(151, 37)
        Me.OkButton.TabIndex = 124
        Me.OkButton.Text = "STOP"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton.Font = New System.Drawing.Font("맑은 고딕", 14.25!)
        Me.ResetButton.Location = New System.Drawing.Point(497, 95)
        Me.ResetButton.Name = "Btn_MCpause"
        Me.ResetButton.Size = New System.Drawing.Size(151, 37)
        Me.ResetButton.TabIndex = 123
        Me.ResetButton.Text = "PAUSE"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.HelpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpButton.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HelpButton.Location = New System.Drawing.Point(497, 58)
        Me.HelpButton.Name = "Btn_MCstart"
        Me.HelpButton.Size = New System.Drawing.Size(151, 37)
        Me.HelpButton.TabIndex = 122
        Me.HelpButton.Text = "START"
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'DelayValueInput
        '
        Me.DelayValueInput.Font = New System.Drawing.Font("맑은 고딕", 26.0!)
        Me.DelayValueInput.Location = New System.Drawing.Point(0, 175)
        Me.DelayValueInput.Name = "NumericUpDown1"
        Me.DelayValueInput.Size = New System.Drawing.Size(198, 47)
        Me.DelayValueInput.TabIndex = 120
        Me.DelayValueInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ApplyButton.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ApplyButton.Location = New System.Drawing.Point(199, 173)
        Me.ApplyButton.Name = "Btn_주기종료"
        Me.ApplyButton.Size = New System.Drawing.Size(126, 48)
        Me.ApplyButton.TabIndex = 119
        Me.ApplyButton.Text = "주기종료"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(495, 173)
        Me.CancelButton.Name = "Btn_주기준비"
        Me.CancelButton.Size = New System.Drawing.Size(153, 48)
        Me.CancelButton.TabIndex = 118
        Me.CancelButton.Text = "주기준비"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'DelayLabel2
        '
        Me.DelayLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DelayLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelayLabel2.Font = New System.Drawing.Font("맑은 고딕", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DelayLabel2.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.DelayLabel2.Location = New System.Drawing.Point(0, 0)
        Me.DelayLabel2.Name = "Label60"
        Me.DelayLabel2.Size = New System.Drawing.Size(649, 57)
        Me.DelayLabel2.TabIndex = 2
        Me.DelayLabel2.Text = "FFC  HOT MELTING MACHINE"
        Me.DelayLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlusDirectionPicture
        '
        Me.PlusDirectionPicture.BackgroundImage = CType(resources.GetObject("TbMANUFACTURER.BackgroundImage"), System.Drawing.Image)
        Me.PlusDirectionPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PlusDirectionPicture.Location = New System.Drawing.Point(199, 58)
        Me.PlusDirectionPicture.Name = "Command_00"
        Me.PlusDirectionPicture.Size = New System.Drawing.Size(57, 55)
        Me.PlusDirectionPicture.TabIndex = 1
        Me.PlusDirectionPicture.TabStop = False
        '
        'PlayPicture
        '
        Me.PlayPicture.BackgroundImage = CType(resources.GetObject("390qCeh6qy.BackgroundImage"), System.Drawing.Image)
        Me.PlayPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PlayPicture.Location = New System.Drawing.Point(471, 61)
        Me.PlayPicture.Name = "390qCeh6qy"
        Me.PlayPicture.Size = New System.Drawing.Size(25, 25)
        Me.PlayPicture.TabIndex = 1
        Me.PlayPicture.TabStop = False
        '
        'PausePicture
        '
        Me.PausePicture.BackgroundImage = CType(resources.GetObject("7Yde4wb2n4.BackgroundImage"), System.Drawing.Image)
        Me.PausePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PausePicture.Location = New System.Drawing.Point(391, 61)
        Me.PausePicture.Name = "7Yde4wb2n4"
        Me.PausePicture.Size = New System.Drawing.Size(25, 25)
        Me.PausePicture.TabIndex = 1
        Me.PausePicture.TabStop = False
        '
        'PreviewPicture
        '
        Me.PreviewPicture.BackgroundImage = CType(resources.GetObject("KLS7ktCGBB.BackgroundImage"), System.Drawing.Image)
        Me.PreviewPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PreviewPicture.Location = New System.Drawing.Point(312, 61)
        Me.PreviewPicture.Name = "KLS7ktCGBB"
        Me.PreviewPicture.Size = New System.Drawing.Size(25, 25)
        Me.PreviewPicture.TabIndex = 1
        Me.PreviewPicture.TabStop = False
        '
        'MinusDirectionPicture
        '
        Me.MinusDirectionPicture.BackgroundImage = CType(resources.GetObject("PcqUP6ShDq.BackgroundImage"), System.Drawing.Image)
        Me.MinusDirectionPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MinusDirectionPicture.Location = New System.Drawing.Point(199, 113)
        Me.MinusDirectionPicture.Name = "MODE_00"
        Me.MinusDirectionPicture.Size = New System.Drawing.Size(57, 55)
        Me.MinusDirectionPicture.TabIndex = 1
        Me.MinusDirectionPicture.TabStop = False
        '
        'FiveMinuteStepPicture
        '
        Me.FiveMinuteStepPicture.BackgroundImage = CType(resources.GetObject("ubcmF8YhY6.BackgroundImage"), System.Drawing.Image)
        Me.FiveMinuteStepPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FiveMinuteStepPicture.Location = New System.Drawing.Point(337, 58)
        Me.FiveMinuteStepPicture.Name = "Command2"
        Me.FiveMinuteStepPicture.Size = New System.Drawing.Size(80, 110)
        Me.FiveMinuteStepPicture.TabIndex = 1
        Me.FiveMinuteStepPicture.TabStop = False
        '
        'TenMinuteStepPicture
        '
        Me.TenMinuteStepPicture.BackgroundImage = CType(resources.GetObject("ZUPlP5N1Bb.BackgroundImage"), System.Drawing.Image)
        Me.TenMinuteStepPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TenMinuteStepPicture.Location = New System.Drawing.Point(417, 58)
        Me.TenMinuteStepPicture.Name = "Command0"
        Me.TenMinuteStepPicture.Size = New System.Drawing.Size(80, 110)
        Me.TenMinuteStepPicture.TabIndex = 1
        Me.TenMinuteStepPicture.TabStop = False
        '
        'OneMinuteStepPicture
        '
        Me.OneMinuteStepPicture.BackgroundImage = CType(resources.GetObject("3D1FF2vcC3.BackgroundImage"), System.Drawing.Image)
        Me.OneMinuteStepPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OneMinuteStepPicture.Location = New System.Drawing.Point(257, 58)
        Me.OneMinuteStepPicture.Name = "Command1"
        Me.OneMinuteStepPicture.Size = New System.Drawing.Size(80, 110)
        Me.OneMinuteStepPicture.TabIndex = 1
        Me.OneMinuteStepPicture.TabStop = False
        '
        'DelayValueLabel
        '
        Me.DelayValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelayValueLabel.Font = New System.Drawing.Font("맑은 고딕", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelayValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DelayValueLabel.Location = New System.Drawing.Point(0, 57)
        Me.DelayValueLabel.Name = "DTG3RfTPc1"
        Me.DelayValueLabel.Size = New System.Drawing.Size(198, 111)
        Me.DelayValueLabel.TabIndex = 0
        Me.DelayValueLabel.Text = "Label61"
        Me.DelayValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HoverPicture
        '
        Me.HoverPicture.BackgroundImage = CType(resources.GetObject("Label62.BackgroundImage"), System.Drawing.Image)
        Me.HoverPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.HoverPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HoverPicture.Location = New System.Drawing.Point(615, 349)
        Me.HoverPicture.Name = "Label62"
        Me.HoverPicture.Size = New System.Drawing.Size(153, 50)
        Me.HoverPicture.TabIndex = 1
        Me.HoverPicture.TabStop = False
        '
        'ActivePicture
        '
        Me.ActivePicture.BackgroundImage = CType(resources.GetObject("uOEcRA4qs5.BackgroundImage"), System.Drawing.Image)
        Me.ActivePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ActivePicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ActivePicture.Location = New System.Drawing.Point(615, 293)
        Me.ActivePicture.Name = "uOEcRA4qs5"
        Me.ActivePicture.Size = New System.Drawing.Size(153, 50)
        Me.ActivePicture.TabIndex = 1
        Me.ActivePicture.TabStop = False
        '
        'ReservationMarkPicture
        '
        Me.ReservationMarkPicture.BackgroundImage = CType(resources.GetObject("mjsh7gt8xr.BackgroundImage"), System.Drawing.Image)
        Me.ReservationMarkPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ReservationMarkPicture.Location = New System.Drawing.Point(25, 558)
        Me.ReservationMarkPicture.Name = "mjsh7gt8xr"
        Me.ReservationMarkPicture.Size = New System.Drawing.Size(15, 16)
        Me.ReservationMarkPicture.TabIndex = 1
        Me.ReservationMarkPicture.TabStop = False
        '
        'ReservationTogglePicture
        '
        Me.ReservationTogglePicture.BackgroundImage = CType(resources.GetObject("6eLjt6CjdR.BackgroundImage"), System.Drawing.Image)
        Me.ReservationTogglePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ReservationTogglePicture.Location = New System.Drawing.Point(126, 788)
        Me.ReservationTogglePicture.Name = "GB_예약선택"
        Me.ReservationTogglePicture.Size = New System.Drawing.Size(150, 50)
        Me.ReservationTogglePicture.TabIndex = 1
        Me.ReservationTogglePicture.TabStop = False
        '
        'DelayOption07
        '
        Me.DelayOption07.BackgroundImage = CType(resources.GetObject("ekIeRxrfTz.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption07.Location = New System.Drawing.Point(335, 518)
        Me.DelayOption07.Name = "ekIeRxrfTz"
        Me.DelayOption07.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption07.TabIndex = 1
        Me.DelayOption07.TabStop = False
        '
        'DelayOption08
        '
        Me.DelayOption08.BackgroundImage = CType(resources.GetObject("I04GxHSN6n.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption08.Location = New System.Drawing.Point(538, 279)
        Me.DelayOption08.Name = "I04GxHSN6n"
        Me.DelayOption08.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption08.TabIndex = 1
        Me.DelayOption08.TabStop = False
        '
        'DelayOption09
        '
        Me.DelayOption09.BackgroundImage = CType(resources.GetObject("qYGiBzlEBC.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption09.Location = New System.Drawing.Point(489, 518)
        Me.DelayOption09.Name = "qYGiBzlEBC"
        Me.DelayOption09.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption09.TabIndex = 1
        Me.DelayOption09.TabStop = False
        '
        'DelayOption10
        '
        Me.DelayOption10.BackgroundImage = CType(resources.GetObject("jklC2pclOP.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption10.Location = New System.Drawing.Point(25, 278)
        Me.DelayOption10.Name = "jklC2pclOP"
        Me.DelayOption10.Size = New System.Drawing.Size(150, 55)
        Me.DelayOption10.TabIndex = 1
        Me.DelayOption10.TabStop = False
        '
        'DelayOption11
        '
        Me.DelayOption11.BackgroundImage = CType(resources.GetObject("zlhwfpVxxM.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption11.Location = New System.Drawing.Point(416, 518)
        Me.DelayOption11.Name = "zlhwfpVxxM"
        Me.DelayOption11.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption11.TabIndex = 1
        Me.DelayOption11.TabStop = False
        '
        'DelayOption12
        '
        Me.DelayOption12.BackgroundImage = CType(resources.GetObject("cy63bAmKWT.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption12.Location = New System.Drawing.Point(475, 279)
        Me.DelayOption12.Name = "cy63bAmKWT"
        Me.DelayOption12.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption12.TabIndex = 1
        Me.DelayOption12.TabStop = False
        '
        'DelayOption13
        '
        Me.DelayOption13.BackgroundImage = CType(resources.GetObject("FZaw71NyFE.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption13.Location = New System.Drawing.Point(538, 339)
        Me.DelayOption13.Name = "FZaw71NyFE"
        Me.DelayOption13.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption13.TabIndex = 1
        Me.DelayOption13.TabStop = False
        '
        'DelayOption14
        '
        Me.DelayOption14.BackgroundImage = CType(resources.GetObject("CGe1egBjGd.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption14.Location = New System.Drawing.Point(489, 612)
        Me.DelayOption14.Name = "CGe1egBjGd"
        Me.DelayOption14.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption14.TabIndex = 1
        Me.DelayOption14.TabStop = False
        '
        'DelayOption15
        '
        Me.DelayOption15.BackgroundImage = CType(resources.GetObject("A06wNnmraz.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption15.Location = New System.Drawing.Point(335, 612)
        Me.DelayOption15.Name = "A06wNnmraz"
        Me.DelayOption15.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption15.TabIndex = 1
        Me.DelayOption15.TabStop = False
        '
        'DelayOption16
        '
        Me.DelayOption16.BackgroundImage = CType(resources.GetObject("5HPx97XJ4Z.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption16.Location = New System.Drawing.Point(25, 338)
        Me.DelayOption16.Name = "5HPx97XJ4Z"
        Me.DelayOption16.Size = New System.Drawing.Size(150, 55)
        Me.DelayOption16.TabIndex = 1
        Me.DelayOption16.TabStop = False
        '
        'DelayOption17
        '
        Me.DelayOption17.BackgroundImage = CType(resources.GetObject("SBZ5xvKFew.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption17.Location = New System.Drawing.Point(416, 612)
        Me.DelayOption17.Name = "SBZ5xvKFew"
        Me.DelayOption17.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption17.TabIndex = 1
        Me.DelayOption17.TabStop = False
        '
        'DelayOption18
        '
        Me.DelayOption18.BackgroundImage = CType(resources.GetObject("0U5cbsECln.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption18.Location = New System.Drawing.Point(475, 339)
        Me.DelayOption18.Name = "0U5cbsECln"
        Me.DelayOption18.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption18.TabIndex = 1
        Me.DelayOption18.TabStop = False
        '
        'DelayOption19
        '
        Me.DelayOption19.BackgroundImage = CType(resources.GetObject("d4kyPJTv0e.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption19.Location = New System.Drawing.Point(538, 400)
        Me.DelayOption19.Name = "d4kyPJTv0e"
        Me.DelayOption19.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption19.TabIndex = 1
        Me.DelayOption19.TabStop = False
        '
        'DelayOption20
        '
        Me.DelayOption20.BackgroundImage = CType(resources.GetObject("5TYxGYhBLD.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption20.Location = New System.Drawing.Point(489, 718)
        Me.DelayOption20.Name = "5TYxGYhBLD"
        Me.DelayOption20.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption20.TabIndex = 1
        Me.DelayOption20.TabStop = False
        '
        'DelayOption21
        '
        Me.DelayOption21.BackgroundImage = CType(resources.GetObject("sTCbMfwymZ.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption21.Location = New System.Drawing.Point(335, 718)
        Me.DelayOption21.Name = "sTCbMfwymZ"
        Me.DelayOption21.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption21.TabIndex = 1
        Me.DelayOption21.TabStop = False
        '
        'DelayOption22
        '
        Me.DelayOption22.BackgroundImage = CType(resources.GetObject("mljkTn9PoO.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption22.Location = New System.Drawing.Point(25, 399)
        Me.DelayOption22.Name = "mljkTn9PoO"
        Me.DelayOption22.Size = New System.Drawing.Size(150, 55)
        Me.DelayOption22.TabIndex = 1
        Me.DelayOption22.TabStop = False
        '
        'DelayOption23
        '
        Me.DelayOption23.BackgroundImage = CType(resources.GetObject("NO0wfMM2sA.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption23.Location = New System.Drawing.Point(416, 718)
        Me.DelayOption23.Name = "NO0wfMM2sA"
        Me.DelayOption23.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption23.TabIndex = 1
        Me.DelayOption23.TabStop = False
        '
        'DelayOption24
        '
        Me.DelayOption24.BackgroundImage = CType(resources.GetObject("vMBwFbAPV4.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption24.Location = New System.Drawing.Point(475, 400)
        Me.DelayOption24.Name = "vMBwFbAPV4"
        Me.DelayOption24.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption24.TabIndex = 1
        Me.DelayOption24.TabStop = False
        '
        'DelayOption25
        '
        Me.DelayOption25.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption25.Location = New System.Drawing.Point(538, 461)
        Me.DelayOption25.Name = "PictureBox4"
        Me.DelayOption25.Size = New System.Drawing.Size(57, 55)
        Me.DelayOption25.TabIndex = 1
        Me.DelayOption25.TabStop = False
        '
        'DelayOption26
        '
        Me.DelayOption26.BackgroundImage = CType(resources.GetObject("QRD10wCDkF.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption26.Location = New System.Drawing.Point(489, 824)
        Me.DelayOption26.Name = "QRD10wCDkF"
        Me.DelayOption26.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption26.TabIndex = 1
        Me.DelayOption26.TabStop = False
        '
        'DelayOption27
        '
        Me.DelayOption27.BackgroundImage = CType(resources.GetObject("zPMrXWZaov.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption27.Location = New System.Drawing.Point(335, 824)
        Me.DelayOption27.Name = "zPMrXWZaov"
        Me.DelayOption27.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption27.TabIndex = 1
        Me.DelayOption27.TabStop = False
        '
        'DelayOption28
        '
        Me.DelayOption28.BackgroundImage = CType(resources.GetObject("tr6nkI9ctl.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption28.Location = New System.Drawing.Point(25, 460)
        Me.DelayOption28.Name = "tr6nkI9ctl"
        Me.DelayOption28.Size = New System.Drawing.Size(150, 55)
        Me.DelayOption28.TabIndex = 1
        Me.DelayOption28.TabStop = False
        '
        'DelayOption29
        '
        Me.DelayOption29.BackgroundImage = CType(resources.GetObject("kIAT3bteHx.BackgroundImage"), System.Drawing.Image)
        Me.DelayOption29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelayOption29.Location = New System.Drawing.Point(416, 824)
        Me.DelayOption29.Name = "kIAT3bteHx"
        Me.DelayOption29.Size = New System.Drawing.Size(80, 100)
        Me.DelayOption29.TabIndex = 1
        Me.DelayOption29.TabStop = False
        '
        'DisplayPicture
        '
        Me.DisplayPicture.BackgroundImage = CType(resources.GetObject("fP3ZKOGmEJ.BackgroundImage"), System.Drawing.Image)
        Me.DisplayPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DisplayPicture.Location = New System.Drawing.Point(475, 461)
        Me.DisplayPicture.Name = "fP3ZKOGmEJ"
        Me.DisplayPicture.Size = New System.Drawing.Size(57, 55)
        Me.DisplayPicture.TabIndex = 1
        Me.DisplayPicture.TabStop = False
        '
        'ReservationOnMarkPicture
        '
        Me.ReservationOnMarkPicture.BackgroundImage = CType(resources.GetObject("bdEqadejT1.BackgroundImage"), System.Drawing.Image)
        Me.ReservationOnMarkPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ReservationOnMarkPicture.Location = New System.Drawing.Point(25, 527)
        Me.ReservationOnMarkPicture.Name = "bdEqadejT1"
        Me.ReservationOnMarkPicture.Size = New System.Drawing.Size(15, 16)
        Me.ReservationOnMarkPicture.TabIndex = 1
        Me.ReservationOnMarkPicture.TabStop = False
        '
        'ReservationOffMarkPicture
        '
        Me.ReservationOffMarkPicture.BackgroundImage = CType(resources.GetObject("0KncbwXA8Y.BackgroundImage"), System.Drawing.Image)
        Me.ReservationOffMarkPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ReservationOffMarkPicture.Location = New System.Drawing.Point(62, 558)
        Me.ReservationOffMarkPicture.Name = "0KncbwXA8Y"
        Me.ReservationOffMarkPicture.Size = New System.Drawing.Size(15, 16)
        Me.ReservationOffMarkPicture.TabIndex = 1
        Me.ReservationOffMarkPicture.TabStop = False
        '
        'PlusSignPicture
        '
        Me.PlusSignPicture.BackgroundImage = CType(resources.GetObject("L8pvnvoLmh.BackgroundImage"), System.Drawing.Image)
        Me.PlusSignPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PlusSignPicture.Location = New System.Drawing.Point(101, 527)
        Me.PlusSignPicture.Name = "L8pvnvoLmh"
        Me.PlusSignPicture.Size = New System.Drawing.Size(25, 26)
        Me.PlusSignPicture.TabIndex = 1
        Me.PlusSignPicture.TabStop = False
        '
        'MinusSignPicture
        '
        Me.MinusSignPicture.BackgroundImage = CType(resources.GetObject("W3H2x7mL26.BackgroundImage"), System.Drawing.Image)
        Me.MinusSignPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MinusSignPicture.Location = New System.Drawing.Point(142, 527)
        Me.MinusSignPicture.Name = "W3H2x7mL26"
        Me.MinusSignPicture.Size = New System.Drawing.Size(25, 25)
        Me.MinusSignPicture.TabIndex = 1
        Me.MinusSignPicture.TabStop = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Location = New System.Drawing.Point(10, 656)
        Me.ButtonPanel.Name = "bOLczw6P9h"
        Me.ButtonPanel.Size = New System.Drawing.Size(320, 56)
        Me.ButtonPanel.TabIndex = 2
        '
        'ScalePicture
        '
        Me.ScalePicture.BackgroundImage = CType(resources.GetObject("7JeCSMqvx6.BackgroundImage"), System.Drawing.Image)
        Me.ScalePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ScalePicture.InitialImage = Nothing
        Me.ScalePicture.Location = New System.Drawing.Point(12, 587)
        Me.ScalePicture.Name = "7JeCSMqvx6"
        Me.ScalePicture.Size = New System.Drawing.Size(83, 63)
        Me.ScalePicture.TabIndex = 1
        Me.ScalePicture.TabStop = False
        '
        'BorderPicture
        '
        Me.BorderPicture.BackgroundImage = CType(resources.GetObject("KIASUamU5I.BackgroundImage"), System.Drawing.Image)
        Me.BorderPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BorderPicture.Location = New System.Drawing.Point(101, 587)
        Me.BorderPicture.Name = "KIASUamU5I"
        Me.BorderPicture.Size = New System.Drawing.Size(77, 63)
        Me.BorderPicture.TabIndex = 1
        Me.BorderPicture.TabStop = False
        '
        'LogoPicture
        '
        Me.LogoPicture.BackgroundImage = CType(resources.GetObject("4EvS3T1YGS.BackgroundImage"), System.Drawing.Image)
        Me.LogoPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LogoPicture.Location = New System.Drawing.Point(184, 587)
        Me.LogoPicture.Name = "4EvS3T1YGS"
        Me.LogoPicture.Size = New System.Drawing.Size(66, 63)
        Me.LogoPicture.TabIndex = 1
        Me.LogoPicture.TabStop = False
        '
        'HeaderPicture
        '
        Me.HeaderPicture.BackgroundImage = CType(resources.GetObject("xaifveSkYK.BackgroundImage"), System.Drawing.Image)
        Me.HeaderPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.HeaderPicture.Location = New System.Drawing.Point(256, 587)
        Me.HeaderPicture.Name = "xaifveSkYK"
        Me.HeaderPicture.Size = New System.Drawing.Size(73, 63)
        Me.HeaderPicture.TabIndex = 1
        Me.HeaderPicture.TabStop = False
        '
        'ShadowPicture
        '
        Me.ShadowPicture.BackgroundImage = CType(resources.GetObject("g7tpLIXopw.BackgroundImage"), System.Drawing.Image)
        Me.ShadowPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShadowPicture.Location = New System.Drawing.Point(177, 279)
        Me.ShadowPicture.Name = "g7tpLIXopw"
        Me.ShadowPicture.Size = New System.Drawing.Size(150, 55)
        Me.ShadowPicture.TabIndex = 1
        Me.ShadowPicture.TabStop = False
        '
        'GridPicture
        '
        Me.GridPicture.BackgroundImage = CType(resources.GetObject("UGAEzc9J3y.BackgroundImage"), System.Drawing.Image)
        Me.GridPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GridPicture.Location = New System.Drawing.Point(177, 339)
        Me.GridPicture.Name = "UGAEzc9J3y"
        Me.GridPicture.Size = New System.Drawing.Size(150, 55)
        Me.GridPicture.TabIndex = 1
        Me.GridPicture.TabStop = False
        '
        'StatusPicture
        '
        Me.StatusPicture.BackgroundImage = CType(resources.GetObject("02n5Ej8Kr4.BackgroundImage"), System.Drawing.Image)
        Me.StatusPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.StatusPicture.Location = New System.Drawing.Point(177, 400)
        Me.StatusPicture.Name = "02n5Ej8Kr4"
        Me.StatusPicture.Size = New System.Drawing.Size(150, 55)
        Me.StatusPicture.TabIndex = 1
        Me.StatusPicture.TabStop = False
        '
        'MarkerPicture
        '
        Me.MarkerPicture.BackgroundImage = CType(resources.GetObject("8BJVjfkvtF.BackgroundImage"), System.Drawing.Image)
        Me.MarkerPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MarkerPicture.Location = New System.Drawing.Point(177, 461)
        Me.MarkerPicture.Name = "8BJVjfkvtF"
        Me.MarkerPicture.Size = New System.Drawing.Size(150, 55)
        Me.MarkerPicture.TabIndex = 1
        Me.MarkerPicture.TabStop = False
        '
        'TitlePicture
        '
        Me.TitlePicture.BackgroundImage = CType(resources.GetObject("8jam1eSxfo.BackgroundImage"), System.Drawing.Image)
        Me.TitlePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TitlePicture.Location = New System.Drawing.Point(319, 277)
        Me.TitlePicture.Name = "8jam1eSxfo"
        Me.TitlePicture.Size = New System.Drawing.Size(150, 55)
        Me.TitlePicture.TabIndex = 1
        Me.TitlePicture.TabStop = False
        '
        'FramePicture
        '
        Me.FramePicture.BackgroundImage = CType(resources.GetObject("6YqErkjbmv.BackgroundImage"), System.Drawing.Image)
        Me.FramePicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FramePicture.Location = New System.Drawing.Point(319, 337)
        Me.FramePicture.Name = "6YqErkjbmv"
        Me.FramePicture.Size = New System.Drawing.Size(150, 55)
        Me.FramePicture.TabIndex = 1
        Me.FramePicture.TabStop = False
        '
        'CursorPicture
        '
        Me.CursorPicture.BackgroundImage = CType(resources.GetObject("PCB1xnQKFq.BackgroundImage"), System.Drawing.Image)
        Me.CursorPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CursorPicture.Location = New System.Drawing.Point(319, 398)
        Me.CursorPicture.Name = "PCB1xnQKFq"
        Me.CursorPicture.Size = New System.Drawing.Size(150, 55)
        Me.CursorPicture.TabIndex = 1
        Me.CursorPicture.TabStop = False
        '
        'SelectionPicture
        '
        Me.SelectionPicture.BackgroundImage = CType(resources.GetObject("tGor2u9rU6.BackgroundImage"), System.Drawing.Image)
        Me.SelectionPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SelectionPicture.Location = New System.Drawing.Point(319, 459)
        Me.SelectionPicture.Name = "tGor2u9rU6"
        Me.SelectionPicture.Size = New System.Drawing.Size(150, 55)
        Me.SelectionPicture.TabIndex = 1
        Me.SelectionPicture.TabStop = False
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.ForeColor = System.Drawing.Color.Green
        Me.ValueLabel.Location = New System.Drawing.Point(35, 749)
        Me.ValueLabel.Name = "qVKpYPJN67"
        Me.ValueLabel.Size = New System.Drawing.Size(42, 12)
        Me.ValueLabel.TabIndex = 3
        Me.ValueLabel.Text = "completed"
        '
        'ArrivalRadioButton
        '
        Me.ArrivalRadioButton.AutoSize = True
        Me.ArrivalRadioButton.Checked = True
        Me.ArrivalRadioButton.Location = New System.Drawing.Point(8, 18)
        Me.ArrivalRadioButton.Name = "yOBpSTYtEv"
        Me.ArrivalRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.ArrivalRadioButton.TabIndex = 125
        Me.ArrivalRadioButton.TabStop = True
        Me.ArrivalRadioButton.Text = "양품"
        Me.ArrivalRadioButton.UseVisualStyleBackColor = True
        '
        'AssignRadio
        '
        Me.AssignRadio.AutoSize = True
        Me.AssignRadio.Location = New System.Drawing.Point(8, 36)
        Me.AssignRadio.Name = "MwS53x8rc3"
        Me.AssignRadio.Size = New System.Drawing.Size(47, 16)
        Me.AssignRadio.TabIndex = 125
        Me.AssignRadio.Text = "개량"
        Me.AssignRadio.UseVisualStyleBackColor = True
        '
        'DelayLabel
        '
        Me.DelayLabel.AutoSize = True
        Me.DelayLabel.Location = New System.Drawing.Point(4, 4)
        Me.DelayLabel.Name = "Label236"
        Me.DelayLabel.Size = New System.Drawing.Size(53, 12)
        Me.DelayLabel.TabIndex = 126
        Me.DelayLabel.Text = "제품유형"
        '
        'OptionPanel
        '
        Me.OptionPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptionPanel.Controls.Add(Me.SaveAssignArrivalButton)
        Me.OptionPanel.Controls.Add(Me.AssignRadio)
        Me.OptionPanel.Controls.Add(Me.DelayLabel)
        Me.OptionPanel.Controls.Add(Me.ArrivalRadioButton)
        Me.OptionPanel.Location = New System.Drawing.Point(336, 170)
        Me.OptionPanel.Name = "D8JNvzq5ny"
        Me.OptionPanel.Size = New System.Drawing.Size(120, 53)
        Me.OptionPanel.TabIndex = 4
        '
        'SaveAssignArrivalButton
        '
        Me.SaveAssignArrivalButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveAssignArrivalButton.Location = New System.Drawing.Point(67, 16)
        Me.SaveAssignArrivalButton.Name = "t6Dv7FxL4H"
        Me.SaveAssignArrivalButton.Size = New System.Drawing.Size(38, 35)
        Me.SaveAssignArrivalButton.TabIndex = 127
        Me.SaveAssignArrivalButton.Text = "1"
        Me.SaveAssignArrivalButton.UseVisualStyleBackColor = False
        '
        'Frm_0_설정_지연시간설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 970)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.ReservationMarkPicture)
        Me.Controls.Add(Me.MinusSignPicture)
        Me.Controls.Add(Me.PlusSignPicture)
        Me.Controls.Add(Me.ReservationOffMarkPicture)
        Me.Controls.Add(Me.ReservationOnMarkPicture)
        Me.Controls.Add(Me.DisplayPicture)
        Me.Controls.Add(Me.DelayOption24)
        Me.Controls.Add(Me.ReservationTogglePicture)
        Me.Controls.Add(Me.DelayOption18)
        Me.Controls.Add(Me.HoverPicture)
        Me.Controls.Add(Me.DelayOption12)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.ActivePicture)
        Me.Controls.Add(Me.DelayOption29)
        Me.Controls.Add(Me.DelayOption23)
        Me.Controls.Add(Me.DelayOption17)
        Me.Controls.Add(Me.DelayOption11)
        Me.Controls.Add(Me.HeaderPicture)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.BorderPicture)
        Me.Controls.Add(Me.ScalePicture)
        Me.Controls.Add(Me.SelectionPicture)
        Me.Controls.Add(Me.MarkerPicture)
        Me.Controls.Add(Me.DelayOption28)
        Me.Controls.Add(Me.DelayOption27)
        Me.Controls.Add(Me.CursorPicture)
        Me.Controls.Add(Me.StatusPicture)
        Me.Controls.Add(Me.DelayOption22)
        Me.Controls.Add(Me.DelayOption21)
        Me.Controls.Add(Me.FramePicture)
        Me.Controls.Add(Me.GridPicture)
        Me.Controls.Add(Me.DelayOption16)
        Me.Controls.Add(Me.DelayOption26)
        Me.Controls.Add(Me.DelayOption15)
        Me.Controls.Add(Me.DelayOption20)
        Me.Controls.Add(Me.TitlePicture)
        Me.Controls.Add(Me.ShadowPicture)
        Me.Controls.Add(Me.DelayOption10)
        Me.Controls.Add(Me.DelayOption25)
        Me.Controls.Add(Me.DelayOption14)
        Me.Controls.Add(Me.DelayOption19)
        Me.Controls.Add(Me.DelayOption07)
        Me.Controls.Add(Me.DelayOption13)
        Me.Controls.Add(Me.DelayOption09)
        Me.Controls.Add(Me.DelayOption08)
        Me.Name = "Frm_0_설정_지연시간설정"
        Me.Text = "설정 > 양품중량"
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.DelayValueInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlusDirectionPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PausePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinusDirectionPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiveMinuteStepPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenMinuteStepPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OneMinuteStepPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservationMarkPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservationTogglePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayOption29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservationOnMarkPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservationOffMarkPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlusSignPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinusSignPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScalePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShadowPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarkerPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FramePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CursorPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectionPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
