Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_환경설정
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
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.SecondButton = New System.Windows.Forms.Button()
        Me.ThirdButton = New System.Windows.Forms.Button()
        Me.UserNameTextBox = New System.Windows.Forms.TextBox()
        Me.DbNameTextBox = New System.Windows.Forms.TextBox()
        Me.ServerIpComboBox = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.RememberPasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.SixthButton = New System.Windows.Forms.Button()
        Me.DefaultPhoneNumberTextBox = New System.Windows.Forms.TextBox()
        Me.UserPathLabel = New System.Windows.Forms.Label()
        Me.SeventhButton = New System.Windows.Forms.Button()
        Me.TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.CallStarCheckBox = New System.Windows.Forms.CheckBox()
        Me.SoundGroupBox = New System.Windows.Forms.GroupBox()
        Me.SilentCheckBox = New System.Windows.Forms.CheckBox()
        Me.SoundAlertCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShareAreaCheckBox = New System.Windows.Forms.CheckBox()
        Me.OrderTimeCheckBox = New System.Windows.Forms.CheckBox()
        Me.DeliveryOperationGroupBox = New System.Windows.Forms.GroupBox()
        Me.DeliveryTimeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Minute2Label = New System.Windows.Forms.Label()
        Me.Minute1Label = New System.Windows.Forms.Label()
        Me.EndMinuteNumeric = New System.Windows.Forms.NumericUpDown()
        Me.StartMinuteNumeric = New System.Windows.Forms.NumericUpDown()
        Me.Hour2Label = New System.Windows.Forms.Label()
        Me.Hour1Label = New System.Windows.Forms.Label()
        Me.EndHourNumeric = New System.Windows.Forms.NumericUpDown()
        Me.StartHourNumeric = New System.Windows.Forms.NumericUpDown()
        Me.ServerTypeButton = New System.Windows.Forms.Button()
        Me.ServerTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.CallTimeSyncCheckBox = New System.Windows.Forms.CheckBox()
        Me.BankLabel1 = New System.Windows.Forms.Label()
        Me.AgencyPhoneTextBox = New System.Windows.Forms.TextBox()
        Me.AccountNumberTextBox = New System.Windows.Forms.TextBox()
        Me.DepositHolderTextBox = New System.Windows.Forms.TextBox()
        Me.BankNameTextBox = New System.Windows.Forms.TextBox()
        Me.AccountNumberLabel = New System.Windows.Forms.Label()
        Me.DepositHolderLabel = New System.Windows.Forms.Label()
        Me.BankNameLabel = New System.Windows.Forms.Label()
        Me.AgencyPhoneLabel = New System.Windows.Forms.Label()
        Me.ShowAccountCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondInfoLabel = New System.Windows.Forms.Label()
        Me.VirtualBankNameLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.VirtualAccountPanel = New System.Windows.Forms.Panel()
        Me.VirtualAccountTitleLabel = New System.Windows.Forms.Label()
        Me.WithdrawDepositorCaptionLabel = New System.Windows.Forms.Label()
        Me.VirtualAccountUsageCaptionLabel = New System.Windows.Forms.Label()
        Me.VirtualAccountNumberLabel = New System.Windows.Forms.Label()
        Me.WithdrawAccountLabel = New System.Windows.Forms.Label()
        Me.VirtualAccountUsageLabel = New System.Windows.Forms.Label()
        Me.WithdrawBankLabel = New System.Windows.Forms.Label()
        Me.WithdrawBankCaptionLabel = New System.Windows.Forms.Label()
        Me.BankSettingsPanel = New System.Windows.Forms.Panel()
        Me.AgencyContactTextBox = New System.Windows.Forms.TextBox()
        Me.AgencyContactLabel = New System.Windows.Forms.Label()
        Me.SoundGroupBox.SuspendLayout()
        Me.DeliveryOperationGroupBox.SuspendLayout()
        CType(Me.EndMinuteNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartMinuteNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndHourNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartHourNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VirtualAccountPanel.SuspendLayout()
        Me.BankSettingsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(14, 17)
        Me.FirstButton.Name = "Button1"
        Me.FirstButton.Size = New System.Drawing.Size(113, 24)
        Me.FirstButton.TabIndex = 0
        Me.FirstButton.Text = "프로그램 종료"
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'SecondButton
        '
        Me.SecondButton.Location = New System.Drawing.Point(329, 19)
        Me.SecondButton.Name = "Button2"
        Me.SecondButton.Size = New System.Drawing.Size(113, 24)
        Me.SecondButton.TabIndex = 1
        Me.SecondButton.Text = "서버 변경"
        Me.SecondButton.UseVisualStyleBackColor = True
        Me.SecondButton.Visible = False
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(329, 48)
        Me.ThirdButton.Name = "Button3"
        Me.ThirdButton.Size = New System.Drawing.Size(113, 24)
        Me.ThirdButton.TabIndex = 2
        Me.ThirdButton.Text = "DB 변경"
        Me.ThirdButton.UseVisualStyleBackColor = True
        Me.ThirdButton.Visible = False
        '
        'UserNameTextBox
        '
        Me.UserNameTextBox.Location = New System.Drawing.Point(129, 19)
        Me.UserNameTextBox.Name = "txt사용자명"
        Me.UserNameTextBox.Size = New System.Drawing.Size(173, 21)
        Me.UserNameTextBox.TabIndex = 3
        '
        'DbNameTextBox
        '
        Me.DbNameTextBox.Enabled = False
        Me.DbNameTextBox.Location = New System.Drawing.Point(444, 22)
        Me.DbNameTextBox.Name = "txtDBname"
        Me.DbNameTextBox.Size = New System.Drawing.Size(173, 21)
        Me.DbNameTextBox.TabIndex = 4
        Me.DbNameTextBox.Text = "D_BEF_VELDETRO_CEN"
        Me.DbNameTextBox.Visible = False
        '
        'ServerIpComboBox
        '
        Me.ServerIpComboBox.Enabled = False
        Me.ServerIpComboBox.FormattingEnabled = True
        Me.ServerIpComboBox.Items.AddRange(New Object() {"사용안함"})
        Me.ServerIpComboBox.Location = New System.Drawing.Point(445, 51)
        Me.ServerIpComboBox.Name = "cmbIP주소"
        Me.ServerIpComboBox.Size = New System.Drawing.Size(171, 20)
        Me.ServerIpComboBox.TabIndex = 5
        Me.ServerIpComboBox.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.Location = New System.Drawing.Point(12, 455)
        Me.SaveButton.Name = "Button4"
        Me.SaveButton.Size = New System.Drawing.Size(104, 27)
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "서버 연결 설정"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReloadButton.Location = New System.Drawing.Point(195, 455)
        Me.ReloadButton.Name = "Button5"
        Me.ReloadButton.Size = New System.Drawing.Size(106, 27)
        Me.ReloadButton.TabIndex = 7
        Me.ReloadButton.Text = "환경설정 저장"
        Me.ReloadButton.UseVisualStyleBackColor = False
        Me.ReloadButton.Visible = False
        '
        'RememberPasswordCheckBox
        '
        Me.RememberPasswordCheckBox.AutoSize = True
        Me.RememberPasswordCheckBox.Checked = True
        Me.RememberPasswordCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RememberPasswordCheckBox.Location = New System.Drawing.Point(25, 112)
        Me.RememberPasswordCheckBox.Name = "chk암호기억"
        Me.RememberPasswordCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.RememberPasswordCheckBox.TabIndex = 8
        Me.RememberPasswordCheckBox.Text = "암호기억"
        Me.RememberPasswordCheckBox.UseVisualStyleBackColor = True
        Me.RememberPasswordCheckBox.Visible = False
        '
        'SixthButton
        '
        Me.SixthButton.Location = New System.Drawing.Point(14, 77)
        Me.SixthButton.Name = "Button6"
        Me.SixthButton.Size = New System.Drawing.Size(113, 24)
        Me.SixthButton.TabIndex = 9
        Me.SixthButton.Text = "통합구분코드변경"
        Me.SixthButton.UseVisualStyleBackColor = True
        '
        'DefaultPhoneNumberTextBox
        '
        Me.DefaultPhoneNumberTextBox.Location = New System.Drawing.Point(130, 80)
        Me.DefaultPhoneNumberTextBox.Name = "txt입력암호"
        Me.DefaultPhoneNumberTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DefaultPhoneNumberTextBox.Size = New System.Drawing.Size(173, 21)
        Me.DefaultPhoneNumberTextBox.TabIndex = 10
        '
        'UserPathLabel
        '
        Me.UserPathLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserPathLabel.AutoSize = True
        Me.UserPathLabel.Location = New System.Drawing.Point(6, 489)
        Me.UserPathLabel.Name = "lab사용자경로"
        Me.UserPathLabel.Size = New System.Drawing.Size(295, 12)
        Me.UserPathLabel.TabIndex = 11
        Me.UserPathLabel.Text = "사용자경로 : C:\Documents and Settings\Administrator\바탕 화면"
        Me.UserPathLabel.Visible = False
        '
        'SeventhButton
        '
        Me.SeventhButton.Location = New System.Drawing.Point(14, 47)
        Me.SeventhButton.Name = "Button7"
        Me.SeventhButton.Size = New System.Drawing.Size(113, 24)
        Me.SeventhButton.TabIndex = 2
        Me.SeventhButton.Text = "매장구분코드변경"
        Me.SeventhButton.UseVisualStyleBackColor = True
        '
        'TypeComboBox
        '
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Items.AddRange(New Object() {"음식점", "학교", "기업전용"})
        Me.TypeComboBox.Location = New System.Drawing.Point(130, 50)
        Me.TypeComboBox.Name = "CMB유형"
        Me.TypeComboBox.Size = New System.Drawing.Size(171, 20)
        Me.TypeComboBox.TabIndex = 5
        '
        'CallStarCheckBox
        '
        Me.CallStarCheckBox.AutoSize = True
        Me.CallStarCheckBox.Location = New System.Drawing.Point(167, 112)
        Me.CallStarCheckBox.Name = "CHKCallStar"
        Me.CallStarCheckBox.Size = New System.Drawing.Size(117, 16)
        Me.CallStarCheckBox.TabIndex = 8
        Me.CallStarCheckBox.Text = "콜스타 집계확인"
        Me.CallStarCheckBox.UseVisualStyleBackColor = True
        Me.CallStarCheckBox.Visible = False
        '
        'SoundGroupBox
        '
        Me.SoundGroupBox.Controls.Add(Me.SilentCheckBox)
        Me.SoundGroupBox.Controls.Add(Me.SoundAlertCheckBox)
        Me.SoundGroupBox.Location = New System.Drawing.Point(5, 106)
        Me.SoundGroupBox.Name = "GroupBox2"
        Me.SoundGroupBox.Size = New System.Drawing.Size(322, 50)
        Me.SoundGroupBox.TabIndex = 12
        Me.SoundGroupBox.TabStop = False
        Me.SoundGroupBox.Text = "사운드 "
        '
        'SilentCheckBox
        '
        Me.SilentCheckBox.AutoSize = True
        Me.SilentCheckBox.Location = New System.Drawing.Point(162, 20)
        Me.SilentCheckBox.Name = "chk소리없음"
        Me.SilentCheckBox.Size = New System.Drawing.Size(76, 16)
        Me.SilentCheckBox.TabIndex = 0
        Me.SilentCheckBox.Text = "소리없음"
        Me.SilentCheckBox.UseVisualStyleBackColor = True
        '
        'SoundAlertCheckBox
        '
        Me.SoundAlertCheckBox.AutoSize = True
        Me.SoundAlertCheckBox.Checked = True
        Me.SoundAlertCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SoundAlertCheckBox.Location = New System.Drawing.Point(14, 20)
        Me.SoundAlertCheckBox.Name = "chk소리알림"
        Me.SoundAlertCheckBox.Size = New System.Drawing.Size(76, 16)
        Me.SoundAlertCheckBox.TabIndex = 0
        Me.SoundAlertCheckBox.Text = "소리알림"
        Me.SoundAlertCheckBox.UseVisualStyleBackColor = True
        '
        'ShareAreaCheckBox
        '
        Me.ShareAreaCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShareAreaCheckBox.AutoSize = True
        Me.ShareAreaCheckBox.Location = New System.Drawing.Point(535, 443)
        Me.ShareAreaCheckBox.Name = "chk배달지역공유"
        Me.ShareAreaCheckBox.Size = New System.Drawing.Size(124, 16)
        Me.ShareAreaCheckBox.TabIndex = 8
        Me.ShareAreaCheckBox.Text = "배달지역정보 공유"
        Me.ShareAreaCheckBox.UseVisualStyleBackColor = True
        Me.ShareAreaCheckBox.Visible = False
        '
        'OrderTimeCheckBox
        '
        Me.OrderTimeCheckBox.AutoSize = True
        Me.OrderTimeCheckBox.Location = New System.Drawing.Point(-113, 192)
        Me.OrderTimeCheckBox.Name = "CHK주문시간설정"
        Me.OrderTimeCheckBox.Size = New System.Drawing.Size(96, 16)
        Me.OrderTimeCheckBox.TabIndex = 279
        Me.OrderTimeCheckBox.Text = "주문시간설정"
        Me.OrderTimeCheckBox.UseVisualStyleBackColor = True
        '
        'DeliveryOperationGroupBox
        '
        Me.DeliveryOperationGroupBox.BackColor = System.Drawing.SystemColors.Control
        Me.DeliveryOperationGroupBox.Controls.Add(Me.DeliveryTimeCheckBox)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.Minute2Label)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.Minute1Label)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.EndMinuteNumeric)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.StartMinuteNumeric)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.Hour2Label)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.Hour1Label)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.EndHourNumeric)
        Me.DeliveryOperationGroupBox.Controls.Add(Me.StartHourNumeric)
        Me.DeliveryOperationGroupBox.Location = New System.Drawing.Point(3, 373)
        Me.DeliveryOperationGroupBox.Name = "배달운영설정"
        Me.DeliveryOperationGroupBox.Size = New System.Drawing.Size(322, 72)
        Me.DeliveryOperationGroupBox.TabIndex = 280
        Me.DeliveryOperationGroupBox.TabStop = False
        '
        'DeliveryTimeCheckBox
        '
        Me.DeliveryTimeCheckBox.AutoSize = True
        Me.DeliveryTimeCheckBox.ForeColor = System.Drawing.Color.Navy
        Me.DeliveryTimeCheckBox.Location = New System.Drawing.Point(15, 14)
        Me.DeliveryTimeCheckBox.Name = "chk배달시간설정"
        Me.DeliveryTimeCheckBox.Size = New System.Drawing.Size(188, 16)
        Me.DeliveryTimeCheckBox.TabIndex = 297
        Me.DeliveryTimeCheckBox.Text = "시간 설정 사용(한시간 기준)"
        Me.DeliveryTimeCheckBox.UseVisualStyleBackColor = True
        '
        'Minute2Label
        '
        Me.Minute2Label.AutoSize = True
        Me.Minute2Label.Enabled = False
        Me.Minute2Label.Location = New System.Drawing.Point(268, 44)
        Me.Minute2Label.Name = "분2"
        Me.Minute2Label.Size = New System.Drawing.Size(41, 12)
        Me.Minute2Label.TabIndex = 293
        Me.Minute2Label.Text = "분 까지"
        '
        'Minute1Label
        '
        Me.Minute1Label.AutoSize = True
        Me.Minute1Label.Enabled = False
        Me.Minute1Label.Location = New System.Drawing.Point(119, 43)
        Me.Minute1Label.Name = "분1"
        Me.Minute1Label.Size = New System.Drawing.Size(41, 12)
        Me.Minute1Label.TabIndex = 294
        Me.Minute1Label.Text = "분 부터"
        '
        'EndMinuteNumeric
        '
        Me.EndMinuteNumeric.Enabled = False
        Me.EndMinuteNumeric.Font = New System.Drawing.Font("바탕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndMinuteNumeric.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.EndMinuteNumeric.Location = New System.Drawing.Point(222, 39)
        Me.EndMinuteNumeric.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.EndMinuteNumeric.Name = "n주문종료시간분"
        Me.EndMinuteNumeric.Size = New System.Drawing.Size(44, 22)
        Me.EndMinuteNumeric.TabIndex = 292
        '
        'StartMinuteNumeric
        '
        Me.StartMinuteNumeric.Enabled = False
        Me.StartMinuteNumeric.Font = New System.Drawing.Font("바탕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartMinuteNumeric.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.StartMinuteNumeric.Location = New System.Drawing.Point(74, 38)
        Me.StartMinuteNumeric.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.StartMinuteNumeric.Name = "n주문시간시작분"
        Me.StartMinuteNumeric.Size = New System.Drawing.Size(44, 22)
        Me.StartMinuteNumeric.TabIndex = 291
        '
        'Hour2Label
        '
        Me.Hour2Label.AutoSize = True
        Me.Hour2Label.Enabled = False
        Me.Hour2Label.Location = New System.Drawing.Point(206, 44)
        Me.Hour2Label.Name = "시간2"
        Me.Hour2Label.Size = New System.Drawing.Size(17, 12)
        Me.Hour2Label.TabIndex = 295
        Me.Hour2Label.Text = "시"
        '
        'Hour1Label
        '
        Me.Hour1Label.AutoSize = True
        Me.Hour1Label.Enabled = False
        Me.Hour1Label.Location = New System.Drawing.Point(57, 42)
        Me.Hour1Label.Name = "시간1"
        Me.Hour1Label.Size = New System.Drawing.Size(17, 12)
        Me.Hour1Label.TabIndex = 296
        Me.Hour1Label.Text = "시"
        '
        'EndHourNumeric
        '
        Me.EndHourNumeric.Enabled = False
        Me.EndHourNumeric.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndHourNumeric.Location = New System.Drawing.Point(162, 38)
        Me.EndHourNumeric.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.EndHourNumeric.Name = "n주문종료시간시"
        Me.EndHourNumeric.Size = New System.Drawing.Size(44, 22)
        Me.EndHourNumeric.TabIndex = 290
        Me.EndHourNumeric.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'StartHourNumeric
        '
        Me.StartHourNumeric.Enabled = False
        Me.StartHourNumeric.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartHourNumeric.Location = New System.Drawing.Point(15, 38)
        Me.StartHourNumeric.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.StartHourNumeric.Name = "N주문시간시작시"
        Me.StartHourNumeric.Size = New System.Drawing.Size(41, 22)
        Me.StartHourNumeric.TabIndex = 289
        Me.StartHourNumeric.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ServerTypeButton
        '
        Me.ServerTypeButton.Location = New System.Drawing.Point(301, 451)
        Me.ServerTypeButton.Name = "btn서버구분"
        Me.ServerTypeButton.Size = New System.Drawing.Size(113, 24)
        Me.ServerTypeButton.TabIndex = 2
        Me.ServerTypeButton.Text = "서버구분변경"
        Me.ServerTypeButton.UseVisualStyleBackColor = True
        Me.ServerTypeButton.Visible = False
        '
        'ServerTypeComboBox
        '
        Me.ServerTypeComboBox.FormattingEnabled = True
        Me.ServerTypeComboBox.Items.AddRange(New Object() {"오프라인홀", "자동배차사용", "자동배차미사용", "메뉴얼배차"})
        Me.ServerTypeComboBox.Location = New System.Drawing.Point(417, 454)
        Me.ServerTypeComboBox.Name = "cmb서버구분"
        Me.ServerTypeComboBox.Size = New System.Drawing.Size(171, 20)
        Me.ServerTypeComboBox.TabIndex = 5
        Me.ServerTypeComboBox.Visible = False
        '
        'CallTimeSyncCheckBox
        '
        Me.CallTimeSyncCheckBox.AutoSize = True
        Me.CallTimeSyncCheckBox.Location = New System.Drawing.Point(506, 447)
        Me.CallTimeSyncCheckBox.Name = "chk호출시간동기화"
        Me.CallTimeSyncCheckBox.Size = New System.Drawing.Size(108, 16)
        Me.CallTimeSyncCheckBox.TabIndex = 281
        Me.CallTimeSyncCheckBox.Text = "호출시간동기화"
        Me.CallTimeSyncCheckBox.UseVisualStyleBackColor = True
        Me.CallTimeSyncCheckBox.Visible = False
        '
        'BankLabel1
        '
        Me.BankLabel1.Enabled = False
        Me.BankLabel1.Location = New System.Drawing.Point(268, 43)
        Me.BankLabel1.Name = "txt은행"
        Me.BankLabel1.Size = New System.Drawing.Size(34, 21)
        Me.BankLabel1.TabIndex = 3
        Me.BankLabel1.Text = "은행"
        Me.BankLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyPhoneTextBox
        '
        Me.AgencyPhoneTextBox.Location = New System.Drawing.Point(129, 124)
        Me.AgencyPhoneTextBox.Name = "lab계좌번호"
        Me.AgencyPhoneTextBox.Size = New System.Drawing.Size(170, 21)
        Me.AgencyPhoneTextBox.TabIndex = 2
        '
        'AccountNumberTextBox
        '
        Me.AccountNumberTextBox.Enabled = False
        Me.AccountNumberTextBox.Location = New System.Drawing.Point(129, 96)
        Me.AccountNumberTextBox.Name = "lab얘금주"
        Me.AccountNumberTextBox.Size = New System.Drawing.Size(171, 21)
        Me.AccountNumberTextBox.TabIndex = 2
        '
        'DepositHolderTextBox
        '
        Me.DepositHolderTextBox.Enabled = False
        Me.DepositHolderTextBox.Location = New System.Drawing.Point(129, 69)
        Me.DepositHolderTextBox.Name = "lab은행명"
        Me.DepositHolderTextBox.Size = New System.Drawing.Size(171, 21)
        Me.DepositHolderTextBox.TabIndex = 2
        '
        'BankNameTextBox
        '
        Me.BankNameTextBox.Enabled = False
        Me.BankNameTextBox.Location = New System.Drawing.Point(129, 42)
        Me.BankNameTextBox.Name = "chk계좌정보표시하기"
        Me.BankNameTextBox.Size = New System.Drawing.Size(136, 21)
        Me.BankNameTextBox.TabIndex = 2
        '
        'AccountNumberLabel
        '
        Me.AccountNumberLabel.Location = New System.Drawing.Point(16, 124)
        Me.AccountNumberLabel.Name = "lab은행1"
        Me.AccountNumberLabel.Size = New System.Drawing.Size(110, 21)
        Me.AccountNumberLabel.TabIndex = 1
        Me.AccountNumberLabel.Text = "계좌번호"
        Me.AccountNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepositHolderLabel
        '
        Me.DepositHolderLabel.Enabled = False
        Me.DepositHolderLabel.Location = New System.Drawing.Point(16, 96)
        Me.DepositHolderLabel.Name = "txt계좌번호"
        Me.DepositHolderLabel.Size = New System.Drawing.Size(110, 21)
        Me.DepositHolderLabel.TabIndex = 1
        Me.DepositHolderLabel.Text = "예금주"
        Me.DepositHolderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankNameLabel
        '
        Me.BankNameLabel.Enabled = False
        Me.BankNameLabel.Location = New System.Drawing.Point(16, 69)
        Me.BankNameLabel.Name = "txt얘금주"
        Me.BankNameLabel.Size = New System.Drawing.Size(110, 21)
        Me.BankNameLabel.TabIndex = 1
        Me.BankNameLabel.Text = "은행명"
        Me.BankNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgencyPhoneLabel
        '
        Me.AgencyPhoneLabel.Enabled = False
        Me.AgencyPhoneLabel.Location = New System.Drawing.Point(16, 42)
        Me.AgencyPhoneLabel.Name = "txt_대리점전화번호"
        Me.AgencyPhoneLabel.Size = New System.Drawing.Size(110, 21)
        Me.AgencyPhoneLabel.TabIndex = 1
        Me.AgencyPhoneLabel.Text = "대리점전화번호"
        Me.AgencyPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShowAccountCheckBox
        '
        Me.ShowAccountCheckBox.AutoSize = True
        Me.ShowAccountCheckBox.Location = New System.Drawing.Point(19, 12)
        Me.ShowAccountCheckBox.Name = "Label1"
        Me.ShowAccountCheckBox.Size = New System.Drawing.Size(164, 16)
        Me.ShowAccountCheckBox.TabIndex = 0
        Me.ShowAccountCheckBox.Text = "가상계좌 정보표시하기"
        Me.ShowAccountCheckBox.UseVisualStyleBackColor = True
        '
        'SecondInfoLabel
        '
        Me.SecondInfoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SecondInfoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondInfoLabel.Location = New System.Drawing.Point(13, 32)
        Me.SecondInfoLabel.Name = "Label2"
        Me.SecondInfoLabel.Size = New System.Drawing.Size(81, 26)
        Me.SecondInfoLabel.TabIndex = 0
        Me.SecondInfoLabel.Text = "사용여부"
        Me.SecondInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VirtualBankNameLabel
        '
        Me.VirtualBankNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VirtualBankNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualBankNameLabel.Location = New System.Drawing.Point(93, 32)
        Me.VirtualBankNameLabel.Name = "LAB_가상계좌은행명"
        Me.VirtualBankNameLabel.Size = New System.Drawing.Size(213, 26)
        Me.VirtualBankNameLabel.TabIndex = 0
        Me.VirtualBankNameLabel.Text = "가상계좌은행명"
        Me.VirtualBankNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Font = New System.Drawing.Font("굴림체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(-1, -1)
        Me.HeaderLabel.Name = "Label3"
        Me.HeaderLabel.Size = New System.Drawing.Size(322, 27)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "가상계좌 정보"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VirtualAccountPanel
        '
        Me.VirtualAccountPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.VirtualAccountPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualAccountPanel.Controls.Add(Me.HeaderLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.VirtualAccountTitleLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.WithdrawDepositorCaptionLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.VirtualAccountUsageCaptionLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.VirtualAccountNumberLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.WithdrawAccountLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.VirtualAccountUsageLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.WithdrawBankLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.VirtualBankNameLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.WithdrawBankCaptionLabel)
        Me.VirtualAccountPanel.Controls.Add(Me.SecondInfoLabel)
        Me.VirtualAccountPanel.Location = New System.Drawing.Point(5, 193)
        Me.VirtualAccountPanel.Name = "P_가상계좌정보"
        Me.VirtualAccountPanel.Size = New System.Drawing.Size(320, 174)
        Me.VirtualAccountPanel.TabIndex = 283
        '
        'VirtualAccountTitleLabel
        '
        Me.VirtualAccountTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.VirtualAccountTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualAccountTitleLabel.Location = New System.Drawing.Point(13, 139)
        Me.VirtualAccountTitleLabel.Name = "Label4"
        Me.VirtualAccountTitleLabel.Size = New System.Drawing.Size(81, 26)
        Me.VirtualAccountTitleLabel.TabIndex = 0
        Me.VirtualAccountTitleLabel.Text = "가상계좌번호"
        Me.VirtualAccountTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WithdrawDepositorCaptionLabel
        '
        Me.WithdrawDepositorCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.WithdrawDepositorCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WithdrawDepositorCaptionLabel.Location = New System.Drawing.Point(13, 114)
        Me.WithdrawDepositorCaptionLabel.Name = "lab_출금예금주"
        Me.WithdrawDepositorCaptionLabel.Size = New System.Drawing.Size(81, 26)
        Me.WithdrawDepositorCaptionLabel.TabIndex = 0
        Me.WithdrawDepositorCaptionLabel.Text = "출금예금주"
        Me.WithdrawDepositorCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VirtualAccountUsageCaptionLabel
        '
        Me.VirtualAccountUsageCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VirtualAccountUsageCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualAccountUsageCaptionLabel.Location = New System.Drawing.Point(13, 57)
        Me.VirtualAccountUsageCaptionLabel.Name = "lab_출금계좌번호"
        Me.VirtualAccountUsageCaptionLabel.Size = New System.Drawing.Size(81, 26)
        Me.VirtualAccountUsageCaptionLabel.TabIndex = 0
        Me.VirtualAccountUsageCaptionLabel.Text = "사용여부"
        Me.VirtualAccountUsageCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VirtualAccountNumberLabel
        '
        Me.VirtualAccountNumberLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.VirtualAccountNumberLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualAccountNumberLabel.Location = New System.Drawing.Point(93, 139)
        Me.VirtualAccountNumberLabel.Name = "Lab_가상계좌_계좌번호"
        Me.VirtualAccountNumberLabel.Size = New System.Drawing.Size(213, 26)
        Me.VirtualAccountNumberLabel.TabIndex = 0
        Me.VirtualAccountNumberLabel.Text = ""
        Me.VirtualAccountNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WithdrawAccountLabel
        '
        Me.WithdrawAccountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.WithdrawAccountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WithdrawAccountLabel.Location = New System.Drawing.Point(93, 114)
        Me.WithdrawAccountLabel.Name = "Label8"
        Me.WithdrawAccountLabel.Size = New System.Drawing.Size(213, 26)
        Me.WithdrawAccountLabel.TabIndex = 0
        Me.WithdrawAccountLabel.Text = "출금계좌번호"
        Me.WithdrawAccountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VirtualAccountUsageLabel
        '
        Me.VirtualAccountUsageLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VirtualAccountUsageLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VirtualAccountUsageLabel.Location = New System.Drawing.Point(93, 57)
        Me.VirtualAccountUsageLabel.Name = "Label10"
        Me.VirtualAccountUsageLabel.Size = New System.Drawing.Size(213, 26)
        Me.VirtualAccountUsageLabel.TabIndex = 0
        Me.VirtualAccountUsageLabel.Text = "사용여부설정 : 가상계좌 사용 사용안함"
        Me.VirtualAccountUsageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WithdrawBankLabel
        '
        Me.WithdrawBankLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.WithdrawBankLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WithdrawBankLabel.Location = New System.Drawing.Point(93, 89)
        Me.WithdrawBankLabel.Name = "lab_출금은행"
        Me.WithdrawBankLabel.Size = New System.Drawing.Size(213, 26)
        Me.WithdrawBankLabel.TabIndex = 0
        Me.WithdrawBankLabel.Text = "출금은행"
        Me.WithdrawBankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WithdrawBankCaptionLabel
        '
        Me.WithdrawBankCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.WithdrawBankCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WithdrawBankCaptionLabel.Location = New System.Drawing.Point(13, 89)
        Me.WithdrawBankCaptionLabel.Name = "Label5"
        Me.WithdrawBankCaptionLabel.Size = New System.Drawing.Size(81, 26)
        Me.WithdrawBankCaptionLabel.TabIndex = 0
        Me.WithdrawBankCaptionLabel.Text = "출금은행"
        Me.WithdrawBankCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankSettingsPanel
        '
        Me.BankSettingsPanel.Controls.Add(Me.BankLabel1)
        Me.BankSettingsPanel.Controls.Add(Me.ShowAccountCheckBox)
        Me.BankSettingsPanel.Controls.Add(Me.AgencyPhoneTextBox)
        Me.BankSettingsPanel.Controls.Add(Me.AgencyPhoneLabel)
        Me.BankSettingsPanel.Controls.Add(Me.AccountNumberTextBox)
        Me.BankSettingsPanel.Controls.Add(Me.BankNameLabel)
        Me.BankSettingsPanel.Controls.Add(Me.DepositHolderTextBox)
        Me.BankSettingsPanel.Controls.Add(Me.DepositHolderLabel)
        Me.BankSettingsPanel.Controls.Add(Me.BankNameTextBox)
        Me.BankSettingsPanel.Controls.Add(Me.AccountNumberLabel)
        Me.BankSettingsPanel.Location = New System.Drawing.Point(333, 159)
        Me.BankSettingsPanel.Name = "GP은행설정"
        Me.BankSettingsPanel.Size = New System.Drawing.Size(318, 208)
        Me.BankSettingsPanel.TabIndex = 284
        Me.BankSettingsPanel.Visible = False
        '
        'AgencyContactTextBox
        '
        Me.AgencyContactTextBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyContactTextBox.Location = New System.Drawing.Point(90, 162)
        Me.AgencyContactTextBox.Name = "TXT_가상계좌_대리점연락처"
        Me.AgencyContactTextBox.Size = New System.Drawing.Size(235, 25)
        Me.AgencyContactTextBox.TabIndex = 4
        '
        'AgencyContactLabel
        '
        Me.AgencyContactLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.AgencyContactLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgencyContactLabel.Location = New System.Drawing.Point(5, 162)
        Me.AgencyContactLabel.Name = "lab_대리점연락처"
        Me.AgencyContactLabel.Size = New System.Drawing.Size(86, 25)
        Me.AgencyContactLabel.TabIndex = 0
        Me.AgencyContactLabel.Text = "대리점연락처"
        Me.AgencyContactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_환경설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 500)
        Me.Controls.Add(Me.AgencyContactTextBox)
        Me.Controls.Add(Me.BankSettingsPanel)
        Me.Controls.Add(Me.VirtualAccountPanel)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CallTimeSyncCheckBox)
        Me.Controls.Add(Me.DeliveryOperationGroupBox)
        Me.Controls.Add(Me.OrderTimeCheckBox)
        Me.Controls.Add(Me.SoundGroupBox)
        Me.Controls.Add(Me.UserPathLabel)
        Me.Controls.Add(Me.DefaultPhoneNumberTextBox)
        Me.Controls.Add(Me.SixthButton)
        Me.Controls.Add(Me.AgencyContactLabel)
        Me.Controls.Add(Me.CallStarCheckBox)
        Me.Controls.Add(Me.ShareAreaCheckBox)
        Me.Controls.Add(Me.RememberPasswordCheckBox)
        Me.Controls.Add(Me.ServerTypeComboBox)
        Me.Controls.Add(Me.TypeComboBox)
        Me.Controls.Add(Me.ServerIpComboBox)
        Me.Controls.Add(Me.DbNameTextBox)
        Me.Controls.Add(Me.UserNameTextBox)
        Me.Controls.Add(Me.ServerTypeButton)
        Me.Controls.Add(Me.SeventhButton)
        Me.Controls.Add(Me.ThirdButton)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.FirstButton)
        Me.MaximizeBox = False
        Me.Name = "WWOSettingSrv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "서버 설정 "
        Me.SoundGroupBox.ResumeLayout(False)
        Me.SoundGroupBox.PerformLayout()
        Me.DeliveryOperationGroupBox.ResumeLayout(False)
        Me.DeliveryOperationGroupBox.PerformLayout()
        CType(Me.EndMinuteNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartMinuteNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndHourNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartHourNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VirtualAccountPanel.ResumeLayout(False)
        Me.BankSettingsPanel.ResumeLayout(False)
        Me.BankSettingsPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents UserNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DbNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerIpComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents RememberPasswordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SixthButton As System.Windows.Forms.Button
    Friend WithEvents DefaultPhoneNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserPathLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhButton As System.Windows.Forms.Button
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CallStarCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SoundGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SilentCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SoundAlertCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShareAreaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OrderTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DeliveryOperationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DeliveryTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Minute2Label As System.Windows.Forms.Label
    Friend WithEvents Minute1Label As System.Windows.Forms.Label
    Friend WithEvents EndMinuteNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartMinuteNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hour2Label As System.Windows.Forms.Label
    Friend WithEvents Hour1Label As System.Windows.Forms.Label
    Friend WithEvents EndHourNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartHourNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents ServerTypeButton As System.Windows.Forms.Button
    Friend WithEvents ServerTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CallTimeSyncCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BankNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepositHolderLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents AgencyPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents ShowAccountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BankLabel1 As System.Windows.Forms.Label
    Friend WithEvents AccountNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepositHolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgencyPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents SecondInfoLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualBankNameLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountPanel As System.Windows.Forms.Panel
    Friend WithEvents VirtualAccountUsageCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountUsageLabel As System.Windows.Forms.Label
    Friend WithEvents WithdrawDepositorCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents WithdrawAccountLabel As System.Windows.Forms.Label
    Friend WithEvents WithdrawBankLabel As System.Windows.Forms.Label
    Friend WithEvents WithdrawBankCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountTitleLabel As System.Windows.Forms.Label
    Friend WithEvents VirtualAccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents BankSettingsPanel As System.Windows.Forms.Panel
    Friend WithEvents AgencyContactTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgencyContactLabel As System.Windows.Forms.Label

End Class
End Namespace
