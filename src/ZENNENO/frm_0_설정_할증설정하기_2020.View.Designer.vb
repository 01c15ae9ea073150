' The view of frm_0_설정_할증설정하기_2020, which no file held: InitializeComponent creates each control that its files
' declare and use, and lays them out one after another in a scrolling panel so each can be seen and used.
Namespace ZENNENO
Partial Class frm_0_설정_할증설정하기_2020

    Friend WithEvents ViewPanel As System.Windows.Forms.FlowLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ViewPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.CardWeekdayHolidayNightRateInput = New NumberInputControl.NumberInput()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.CardWeekdayNightRateInput = New NumberInputControl.NumberInput()
        Me.SundayHolidayLateNightRateInput = New NumberInputControl.NumberInput()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.SaturdayNightRateInput = New NumberInputControl.NumberInput()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.WeekdayHolidayNightRateInput = New NumberInputControl.NumberInput()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.btn_설정내용_저장하기 = New System.Windows.Forms.Button()
        Me.btn상점설정나가기_A = New System.Windows.Forms.Button()
        Me.TXT_상점검색 = New ZENNENO.TextBoxHint()
        Me.P_할인할증2020 = New System.Windows.Forms.Panel()
        Me.Btn_상점전체선택 = New System.Windows.Forms.Button()
        Me.DBG_상점명 = New System.Windows.Forms.DataGridView()
        Me.CHK_대리점기본으로설정 = New System.Windows.Forms.CheckBox()
        Me.Btn_대리점기본설정_저장 = New System.Windows.Forms.Button()
        Me.DBG_대리점기본 = New System.Windows.Forms.DataGridView()
        Me.CHK_할증_배달요금프로적용 = New System.Windows.Forms.CheckBox()
        Me.P_할증퍼센트보기 = New System.Windows.Forms.Panel()
        Me.DBG_상점명_ORG = New System.Windows.Forms.DataGridView()
        Me.cmb_상점_그룹 = New System.Windows.Forms.ComboBox()
        Me.btn_전체보기 = New System.Windows.Forms.Button()
        Me.DBG_대리점_기본설정읽어오기 = New System.Windows.Forms.DataGridView()
        Me.Btn_즉시할증만적용 = New System.Windows.Forms.Button()
        Me.Btn_시간할증만적용 = New System.Windows.Forms.Button()
        Me.Btn_요일만적용 = New System.Windows.Forms.Button()
        Me.AfternoonRateInput5 = New System.Windows.Forms.NumericUpDown()
        Me.AmountCaptionLabel = New System.Windows.Forms.Label()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.AutoApplyCheckBox = New System.Windows.Forms.CheckBox()
        Me.InstantSurchargeAmountInput = New NumberInputControl.NumberInput()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.CardNightBaseInput = New System.Windows.Forms.NumericUpDown()
        Me.WeekdayNightEndHourInput = New System.Windows.Forms.NumericUpDown()
        Me.DescriptionLabel2 = New System.Windows.Forms.Label()
        Me.EndHourInput2 = New System.Windows.Forms.NumericUpDown()
        Me.FeeInput24 = New System.Windows.Forms.NumericUpDown()
        Me.GridTitleLabel = New System.Windows.Forms.Label()
        Me.HolidayNightBaseInput = New System.Windows.Forms.NumericUpDown()
        Me.HourInput15 = New System.Windows.Forms.NumericUpDown()
        Me.LimitInput2 = New System.Windows.Forms.NumericUpDown()
        Me.MaximumAmountLabel = New System.Windows.Forms.Label()
        Me.WeekdayNightStartMinuteInput = New System.Windows.Forms.NumericUpDown()
        Me.MinimumAmountLabel = New System.Windows.Forms.Label()
        Me.MultiplierInput = New System.Windows.Forms.NumericUpDown()
        Me.NoteLabel3 = New System.Windows.Forms.Label()
        Me.CardSaturdayNightRateInput = New NumberInputControl.NumberInput()
        Me.NumberInput33 = New NumberInputControl.NumberInput()
        Me.NumericUpDown02 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown()
        Me.OffsetInput = New System.Windows.Forms.NumericUpDown()
        Me.PercentCaptionLabel = New System.Windows.Forms.Label()
        Me.WeekdayNightEndMinuteInput = New System.Windows.Forms.NumericUpDown()
        Me.RoundingCheckBox = New System.Windows.Forms.CheckBox()
        Me.RoundingCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.InstantSurchargeCheck = New System.Windows.Forms.CheckBox()
        Me.SecondaryFeeInput = New NumberInputControl.NumberInput()
        Me.StepInput = New System.Windows.Forms.NumericUpDown()
        Me.SuffixLabel = New System.Windows.Forms.Label()
        Me.SurchargeAmountInput = New NumberInputControl.NumberInput()
        Me.SurchargeRateInput = New System.Windows.Forms.NumericUpDown()
        Me.WeekdayNightStartHourInput = New System.Windows.Forms.NumericUpDown()
        Me.TargetLabel = New System.Windows.Forms.Label()
        Me.WeekdayNightRateInput = New NumberInputControl.NumberInput()
        Me.ThresholdInput = New NumberInputControl.NumberInput()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ViewPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown1)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown2)
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown3)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown4)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown5)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown6)
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown7)
        '
        'CardWeekdayHolidayNightRateInput
        '
        Me.CardWeekdayHolidayNightRateInput.Name = "CardWeekdayHolidayNightRateInput"
        Me.CardWeekdayHolidayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.CardWeekdayHolidayNightRateInput)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown8)
        '
        'CardWeekdayNightRateInput
        '
        Me.CardWeekdayNightRateInput.Name = "CardWeekdayNightRateInput"
        Me.CardWeekdayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.CardWeekdayNightRateInput)
        '
        'SundayHolidayLateNightRateInput
        '
        Me.SundayHolidayLateNightRateInput.Name = "SundayHolidayLateNightRateInput"
        Me.SundayHolidayLateNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SundayHolidayLateNightRateInput)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown10)
        '
        'SaturdayNightRateInput
        '
        Me.SaturdayNightRateInput.Name = "SaturdayNightRateInput"
        Me.SaturdayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SaturdayNightRateInput)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown11)
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown12)
        '
        'WeekdayHolidayNightRateInput
        '
        Me.WeekdayHolidayNightRateInput.Name = "WeekdayHolidayNightRateInput"
        Me.WeekdayHolidayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.WeekdayHolidayNightRateInput)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown13)
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown14)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown15)
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown16)
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown17)
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown18)
        '
        'btn_설정내용_저장하기
        '
        Me.btn_설정내용_저장하기.Name = "btn_설정내용_저장하기"
        Me.btn_설정내용_저장하기.Size = New System.Drawing.Size(160, 23)
        Me.btn_설정내용_저장하기.Text = "btn_설정내용_저장하기"
        Me.ViewPanel.Controls.Add(Me.btn_설정내용_저장하기)
        '
        'btn상점설정나가기_A
        '
        Me.btn상점설정나가기_A.Name = "btn상점설정나가기_A"
        Me.btn상점설정나가기_A.Size = New System.Drawing.Size(160, 23)
        Me.btn상점설정나가기_A.Text = "btn상점설정나가기_A"
        Me.ViewPanel.Controls.Add(Me.btn상점설정나가기_A)
        '
        'TXT_상점검색
        '
        Me.TXT_상점검색.Name = "TXT_상점검색"
        Me.TXT_상점검색.Size = New System.Drawing.Size(160, 23)
        Me.ViewPanel.Controls.Add(Me.TXT_상점검색)
        '
        'P_할인할증2020
        '
        Me.P_할인할증2020.Name = "P_할인할증2020"
        Me.P_할인할증2020.Size = New System.Drawing.Size(200, 60)
        Me.P_할인할증2020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewPanel.Controls.Add(Me.P_할인할증2020)
        '
        'Btn_상점전체선택
        '
        Me.Btn_상점전체선택.Name = "Btn_상점전체선택"
        Me.Btn_상점전체선택.Size = New System.Drawing.Size(160, 23)
        Me.Btn_상점전체선택.Text = "Btn_상점전체선택"
        Me.ViewPanel.Controls.Add(Me.Btn_상점전체선택)
        '
        'DBG_상점명
        '
        Me.DBG_상점명.Name = "DBG_상점명"
        Me.DBG_상점명.Size = New System.Drawing.Size(560, 260)
        Me.DBG_상점명.AllowUserToAddRows = False
        Me.DBG_상점명.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.DBG_상점명)
        '
        'CHK_대리점기본으로설정
        '
        Me.CHK_대리점기본으로설정.Name = "CHK_대리점기본으로설정"
        Me.CHK_대리점기본으로설정.Size = New System.Drawing.Size(160, 23)
        Me.CHK_대리점기본으로설정.Text = "CHK_대리점기본으로설정"
        Me.ViewPanel.Controls.Add(Me.CHK_대리점기본으로설정)
        '
        'Btn_대리점기본설정_저장
        '
        Me.Btn_대리점기본설정_저장.Name = "Btn_대리점기본설정_저장"
        Me.Btn_대리점기본설정_저장.Size = New System.Drawing.Size(160, 23)
        Me.Btn_대리점기본설정_저장.Text = "Btn_대리점기본설정_저장"
        Me.ViewPanel.Controls.Add(Me.Btn_대리점기본설정_저장)
        '
        'DBG_대리점기본
        '
        Me.DBG_대리점기본.Name = "DBG_대리점기본"
        Me.DBG_대리점기본.Size = New System.Drawing.Size(560, 260)
        Me.DBG_대리점기본.AllowUserToAddRows = False
        Me.DBG_대리점기본.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.DBG_대리점기본)
        '
        'CHK_할증_배달요금프로적용
        '
        Me.CHK_할증_배달요금프로적용.Name = "CHK_할증_배달요금프로적용"
        Me.CHK_할증_배달요금프로적용.Size = New System.Drawing.Size(160, 23)
        Me.CHK_할증_배달요금프로적용.Text = "CHK_할증_배달요금프로적용"
        Me.ViewPanel.Controls.Add(Me.CHK_할증_배달요금프로적용)
        '
        'P_할증퍼센트보기
        '
        Me.P_할증퍼센트보기.Name = "P_할증퍼센트보기"
        Me.P_할증퍼센트보기.Size = New System.Drawing.Size(200, 60)
        Me.P_할증퍼센트보기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewPanel.Controls.Add(Me.P_할증퍼센트보기)
        '
        'DBG_상점명_ORG
        '
        Me.DBG_상점명_ORG.Name = "DBG_상점명_ORG"
        Me.DBG_상점명_ORG.Size = New System.Drawing.Size(560, 260)
        Me.DBG_상점명_ORG.AllowUserToAddRows = False
        Me.DBG_상점명_ORG.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.DBG_상점명_ORG)
        '
        'cmb_상점_그룹
        '
        Me.cmb_상점_그룹.Name = "cmb_상점_그룹"
        Me.cmb_상점_그룹.Size = New System.Drawing.Size(160, 23)
        Me.ViewPanel.Controls.Add(Me.cmb_상점_그룹)
        '
        'btn_전체보기
        '
        Me.btn_전체보기.Name = "btn_전체보기"
        Me.btn_전체보기.Size = New System.Drawing.Size(160, 23)
        Me.btn_전체보기.Text = "btn_전체보기"
        Me.ViewPanel.Controls.Add(Me.btn_전체보기)
        '
        'DBG_대리점_기본설정읽어오기
        '
        Me.DBG_대리점_기본설정읽어오기.Name = "DBG_대리점_기본설정읽어오기"
        Me.DBG_대리점_기본설정읽어오기.Size = New System.Drawing.Size(560, 260)
        Me.DBG_대리점_기본설정읽어오기.AllowUserToAddRows = False
        Me.DBG_대리점_기본설정읽어오기.RowHeadersVisible = False
        Me.ViewPanel.Controls.Add(Me.DBG_대리점_기본설정읽어오기)
        '
        'Btn_즉시할증만적용
        '
        Me.Btn_즉시할증만적용.Name = "Btn_즉시할증만적용"
        Me.Btn_즉시할증만적용.Size = New System.Drawing.Size(160, 23)
        Me.Btn_즉시할증만적용.Text = "Btn_즉시할증만적용"
        Me.ViewPanel.Controls.Add(Me.Btn_즉시할증만적용)
        '
        'Btn_시간할증만적용
        '
        Me.Btn_시간할증만적용.Name = "Btn_시간할증만적용"
        Me.Btn_시간할증만적용.Size = New System.Drawing.Size(160, 23)
        Me.Btn_시간할증만적용.Text = "Btn_시간할증만적용"
        Me.ViewPanel.Controls.Add(Me.Btn_시간할증만적용)
        '
        'Btn_요일만적용
        '
        Me.Btn_요일만적용.Name = "Btn_요일만적용"
        Me.Btn_요일만적용.Size = New System.Drawing.Size(160, 23)
        Me.Btn_요일만적용.Text = "Btn_요일만적용"
        Me.ViewPanel.Controls.Add(Me.Btn_요일만적용)
        '
        'AfternoonRateInput5
        '
        Me.AfternoonRateInput5.Name = "AfternoonRateInput5"
        Me.AfternoonRateInput5.Size = New System.Drawing.Size(100, 23)
        Me.AfternoonRateInput5.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.AfternoonRateInput5)
        '
        'AmountCaptionLabel
        '
        Me.AmountCaptionLabel.Name = "AmountCaptionLabel"
        Me.AmountCaptionLabel.Size = New System.Drawing.Size(160, 23)
        Me.AmountCaptionLabel.Text = "AmountCaptionLabel"
        Me.ViewPanel.Controls.Add(Me.AmountCaptionLabel)
        '
        'AmountInput
        '
        Me.AmountInput.Name = "AmountInput"
        Me.AmountInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.AmountInput)
        '
        'AutoApplyCheckBox
        '
        Me.AutoApplyCheckBox.Name = "AutoApplyCheckBox"
        Me.AutoApplyCheckBox.Size = New System.Drawing.Size(160, 23)
        Me.AutoApplyCheckBox.Text = "AutoApplyCheckBox"
        Me.ViewPanel.Controls.Add(Me.AutoApplyCheckBox)
        '
        'InstantSurchargeAmountInput
        '
        Me.InstantSurchargeAmountInput.Name = "InstantSurchargeAmountInput"
        Me.InstantSurchargeAmountInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.InstantSurchargeAmountInput)
        '
        'CancelButton
        '
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(160, 23)
        Me.CancelButton.Text = "CancelButton"
        Me.ViewPanel.Controls.Add(Me.CancelButton)
        '
        'CardNightBaseInput
        '
        Me.CardNightBaseInput.Name = "CardNightBaseInput"
        Me.CardNightBaseInput.Size = New System.Drawing.Size(100, 23)
        Me.CardNightBaseInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.CardNightBaseInput)
        '
        'WeekdayNightEndHourInput
        '
        Me.WeekdayNightEndHourInput.Name = "WeekdayNightEndHourInput"
        Me.WeekdayNightEndHourInput.Size = New System.Drawing.Size(100, 23)
        Me.WeekdayNightEndHourInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.WeekdayNightEndHourInput)
        '
        'DescriptionLabel2
        '
        Me.DescriptionLabel2.Name = "DescriptionLabel2"
        Me.DescriptionLabel2.Size = New System.Drawing.Size(160, 23)
        Me.DescriptionLabel2.Text = "DescriptionLabel2"
        Me.ViewPanel.Controls.Add(Me.DescriptionLabel2)
        '
        'EndHourInput2
        '
        Me.EndHourInput2.Name = "EndHourInput2"
        Me.EndHourInput2.Size = New System.Drawing.Size(100, 23)
        Me.EndHourInput2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.EndHourInput2)
        '
        'FeeInput24
        '
        Me.FeeInput24.Name = "FeeInput24"
        Me.FeeInput24.Size = New System.Drawing.Size(100, 23)
        Me.FeeInput24.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.FeeInput24)
        '
        'GridTitleLabel
        '
        Me.GridTitleLabel.Name = "GridTitleLabel"
        Me.GridTitleLabel.Size = New System.Drawing.Size(160, 23)
        Me.GridTitleLabel.Text = "GridTitleLabel"
        Me.ViewPanel.Controls.Add(Me.GridTitleLabel)
        '
        'HolidayNightBaseInput
        '
        Me.HolidayNightBaseInput.Name = "HolidayNightBaseInput"
        Me.HolidayNightBaseInput.Size = New System.Drawing.Size(100, 23)
        Me.HolidayNightBaseInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.HolidayNightBaseInput)
        '
        'HourInput15
        '
        Me.HourInput15.Name = "HourInput15"
        Me.HourInput15.Size = New System.Drawing.Size(100, 23)
        Me.HourInput15.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.HourInput15)
        '
        'LimitInput2
        '
        Me.LimitInput2.Name = "LimitInput2"
        Me.LimitInput2.Size = New System.Drawing.Size(100, 23)
        Me.LimitInput2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.LimitInput2)
        '
        'MaximumAmountLabel
        '
        Me.MaximumAmountLabel.Name = "MaximumAmountLabel"
        Me.MaximumAmountLabel.Size = New System.Drawing.Size(160, 23)
        Me.MaximumAmountLabel.Text = "MaximumAmountLabel"
        Me.ViewPanel.Controls.Add(Me.MaximumAmountLabel)
        '
        'WeekdayNightStartMinuteInput
        '
        Me.WeekdayNightStartMinuteInput.Name = "WeekdayNightStartMinuteInput"
        Me.WeekdayNightStartMinuteInput.Size = New System.Drawing.Size(100, 23)
        Me.WeekdayNightStartMinuteInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.WeekdayNightStartMinuteInput)
        '
        'MinimumAmountLabel
        '
        Me.MinimumAmountLabel.Name = "MinimumAmountLabel"
        Me.MinimumAmountLabel.Size = New System.Drawing.Size(160, 23)
        Me.MinimumAmountLabel.Text = "MinimumAmountLabel"
        Me.ViewPanel.Controls.Add(Me.MinimumAmountLabel)
        '
        'MultiplierInput
        '
        Me.MultiplierInput.Name = "MultiplierInput"
        Me.MultiplierInput.Size = New System.Drawing.Size(100, 23)
        Me.MultiplierInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.MultiplierInput)
        '
        'NoteLabel3
        '
        Me.NoteLabel3.Name = "NoteLabel3"
        Me.NoteLabel3.Size = New System.Drawing.Size(160, 23)
        Me.NoteLabel3.Text = "NoteLabel3"
        Me.ViewPanel.Controls.Add(Me.NoteLabel3)
        '
        'CardSaturdayNightRateInput
        '
        Me.CardSaturdayNightRateInput.Name = "CardSaturdayNightRateInput"
        Me.CardSaturdayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.CardSaturdayNightRateInput)
        '
        'NumberInput33
        '
        Me.NumberInput33.Name = "NumberInput33"
        Me.NumberInput33.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.NumberInput33)
        '
        'NumericUpDown02
        '
        Me.NumericUpDown02.Name = "NumericUpDown02"
        Me.NumericUpDown02.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown02.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown02)
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown19)
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown21)
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown23)
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown25)
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown29)
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown34)
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown35)
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.NumericUpDown39)
        '
        'OffsetInput
        '
        Me.OffsetInput.Name = "OffsetInput"
        Me.OffsetInput.Size = New System.Drawing.Size(100, 23)
        Me.OffsetInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.OffsetInput)
        '
        'PercentCaptionLabel
        '
        Me.PercentCaptionLabel.Name = "PercentCaptionLabel"
        Me.PercentCaptionLabel.Size = New System.Drawing.Size(160, 23)
        Me.PercentCaptionLabel.Text = "PercentCaptionLabel"
        Me.ViewPanel.Controls.Add(Me.PercentCaptionLabel)
        '
        'WeekdayNightEndMinuteInput
        '
        Me.WeekdayNightEndMinuteInput.Name = "WeekdayNightEndMinuteInput"
        Me.WeekdayNightEndMinuteInput.Size = New System.Drawing.Size(100, 23)
        Me.WeekdayNightEndMinuteInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.WeekdayNightEndMinuteInput)
        '
        'RoundingCheckBox
        '
        Me.RoundingCheckBox.Name = "RoundingCheckBox"
        Me.RoundingCheckBox.Size = New System.Drawing.Size(160, 23)
        Me.RoundingCheckBox.Text = "RoundingCheckBox"
        Me.ViewPanel.Controls.Add(Me.RoundingCheckBox)
        '
        'RoundingCheckBox2
        '
        Me.RoundingCheckBox2.Name = "RoundingCheckBox2"
        Me.RoundingCheckBox2.Size = New System.Drawing.Size(160, 23)
        Me.RoundingCheckBox2.Text = "RoundingCheckBox2"
        Me.ViewPanel.Controls.Add(Me.RoundingCheckBox2)
        '
        'InstantSurchargeCheck
        '
        Me.InstantSurchargeCheck.Name = "InstantSurchargeCheck"
        Me.InstantSurchargeCheck.Size = New System.Drawing.Size(160, 23)
        Me.InstantSurchargeCheck.Text = "InstantSurchargeCheck"
        Me.ViewPanel.Controls.Add(Me.InstantSurchargeCheck)
        '
        'SecondaryFeeInput
        '
        Me.SecondaryFeeInput.Name = "SecondaryFeeInput"
        Me.SecondaryFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SecondaryFeeInput)
        '
        'StepInput
        '
        Me.StepInput.Name = "StepInput"
        Me.StepInput.Size = New System.Drawing.Size(100, 23)
        Me.StepInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.StepInput)
        '
        'SuffixLabel
        '
        Me.SuffixLabel.Name = "SuffixLabel"
        Me.SuffixLabel.Size = New System.Drawing.Size(160, 23)
        Me.SuffixLabel.Text = "SuffixLabel"
        Me.ViewPanel.Controls.Add(Me.SuffixLabel)
        '
        'SurchargeAmountInput
        '
        Me.SurchargeAmountInput.Name = "SurchargeAmountInput"
        Me.SurchargeAmountInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.SurchargeAmountInput)
        '
        'SurchargeRateInput
        '
        Me.SurchargeRateInput.Name = "SurchargeRateInput"
        Me.SurchargeRateInput.Size = New System.Drawing.Size(100, 23)
        Me.SurchargeRateInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.SurchargeRateInput)
        '
        'WeekdayNightStartHourInput
        '
        Me.WeekdayNightStartHourInput.Name = "WeekdayNightStartHourInput"
        Me.WeekdayNightStartHourInput.Size = New System.Drawing.Size(100, 23)
        Me.WeekdayNightStartHourInput.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ViewPanel.Controls.Add(Me.WeekdayNightStartHourInput)
        '
        'TargetLabel
        '
        Me.TargetLabel.Name = "TargetLabel"
        Me.TargetLabel.Size = New System.Drawing.Size(160, 23)
        Me.TargetLabel.Text = "TargetLabel"
        Me.ViewPanel.Controls.Add(Me.TargetLabel)
        '
        'WeekdayNightRateInput
        '
        Me.WeekdayNightRateInput.Name = "WeekdayNightRateInput"
        Me.WeekdayNightRateInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.WeekdayNightRateInput)
        '
        'ThresholdInput
        '
        Me.ThresholdInput.Name = "ThresholdInput"
        Me.ThresholdInput.Size = New System.Drawing.Size(100, 23)
        Me.ViewPanel.Controls.Add(Me.ThresholdInput)
        '
        'TypeLabel
        '
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(160, 23)
        Me.TypeLabel.Text = "TypeLabel"
        Me.ViewPanel.Controls.Add(Me.TypeLabel)
        '
        'UnitLabel
        '
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(160, 23)
        Me.UnitLabel.Text = "UnitLabel"
        Me.ViewPanel.Controls.Add(Me.UnitLabel)
        '
        'ValueLabel
        '
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(160, 23)
        Me.ValueLabel.Text = "ValueLabel"
        Me.ViewPanel.Controls.Add(Me.ValueLabel)
        '
        'ViewPanel
        '
        Me.ViewPanel.AutoScroll = True
        Me.ViewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewPanel.Name = "ViewPanel"
        '
        'frm_0_설정_할증설정하기_2020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Controls.Add(Me.ViewPanel)
        Me.Name = "frm_0_설정_할증설정하기_2020"
        Me.ViewPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
