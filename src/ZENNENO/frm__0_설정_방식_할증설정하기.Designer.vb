Namespace ZENNENO
Partial Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        SetLabel5(New System.Windows.Forms.Label())
        SetNumberInput1(New NumberInputControl.NumberInput())
        SetLabel1(New System.Windows.Forms.Label())
        SetLabel2(New System.Windows.Forms.Label())
        SetLabel3(New System.Windows.Forms.Label())
        SetLabel4(New System.Windows.Forms.Label())
        SetNumericUpDown2(New System.Windows.Forms.NumericUpDown())
        SetNumericUpDown3(New System.Windows.Forms.NumericUpDown())
        SetNumericUpDown4(New System.Windows.Forms.NumericUpDown())
        SetNumericUpDown1(New System.Windows.Forms.NumericUpDown())
        SetButton1(New System.Windows.Forms.Button())
        SetButton2(New System.Windows.Forms.Button())
        SetCheckBox1(New System.Windows.Forms.CheckBox())
        SetComboBox1(New System.Windows.Forms.ComboBox())
        SetLabel6(New System.Windows.Forms.Label())
        SetNumberInput2(New NumberInputControl.NumberInput())
        SetButton3(New System.Windows.Forms.Button())
        SetCheckBox2(New System.Windows.Forms.CheckBox())
        SetButton4(New System.Windows.Forms.Button())
        SetButton5(New System.Windows.Forms.Button())
        SetLabel7(New System.Windows.Forms.Label())
        SetButton6(New System.Windows.Forms.Button())
        SetNumericUpDown5(New System.Windows.Forms.NumericUpDown())
        SetLabel8(New System.Windows.Forms.Label())
        SetTabControl1(New System.Windows.Forms.TabControl())
        SetTabPage1(New System.Windows.Forms.TabPage())
        SetContentPanel(New System.Windows.Forms.Panel())
        SetTitleLabel(New System.Windows.Forms.Label())
        SetEnableCheckBox3(New System.Windows.Forms.CheckBox())
        SetMinimumInput(New NumberInputControl.NumberInput())
        SetGridPanel(New System.Windows.Forms.Panel())
        SetUnitLabel2(New System.Windows.Forms.Label())
        SetApplyButton2(New System.Windows.Forms.Button())
        SetSurchargeGrid2(New System.Windows.Forms.DataGridView())
        SetSelectColumn(New System.Windows.Forms.DataGridViewCheckBoxColumn())
        SetNameColumn2(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetButtonPanel(New System.Windows.Forms.Panel())
        SetTypeComboBox(New System.Windows.Forms.ComboBox())
        SetDescriptionLabel(New System.Windows.Forms.Label())
        SetStatusLabel(New System.Windows.Forms.Label())
        SetSectionPanel(New System.Windows.Forms.Panel())
        SetSelectAllButton(New System.Windows.Forms.Button())
        SetDetailGrid(New System.Windows.Forms.DataGridView())
        SetEnabledColumn(New System.Windows.Forms.DataGridViewCheckBoxColumn())
        SetValueColumn2(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetHeaderPanel(New System.Windows.Forms.Panel())
        SetModeComboBox(New System.Windows.Forms.ComboBox())
        SetHeaderLabel(New System.Windows.Forms.Label())
        SetTabPage2(New System.Windows.Forms.TabPage())
        SetActionPanel(New System.Windows.Forms.Panel())
        SetMinimumCheckBox(New System.Windows.Forms.CheckBox())
        SetRoundCheckBox(New System.Windows.Forms.CheckBox())
        SetMaximumCheckBox(New System.Windows.Forms.CheckBox())
        SetConfirmButtonHandler(New System.Windows.Forms.Button())
        SetOptionsPanel2(New System.Windows.Forms.Panel())
        SetOptionLabel(New System.Windows.Forms.Label())
        SetDefaultCheckBox(New System.Windows.Forms.CheckBox())
        SetFooterPanel2(New System.Windows.Forms.Panel())
        SetHintLabel2(New System.Windows.Forms.Label())
        SetEnableCheckBox(New System.Windows.Forms.CheckBox())
        SetInputPanel(New System.Windows.Forms.Panel())
        SetAmountLabel(New System.Windows.Forms.Label())
        SetSaveRatesButton2(New System.Windows.Forms.Button())
        SetEditRatesButton2(New System.Windows.Forms.Button())
        SetCheckBox3(New System.Windows.Forms.CheckBox())
        SetNumericUpDown9(New System.Windows.Forms.NumericUpDown())
        SetNumericUpDown7(New System.Windows.Forms.NumericUpDown())
        SetLabel9(New System.Windows.Forms.Label())
        SetNumericUpDown6(New System.Windows.Forms.NumericUpDown())
        SetLabel10(New System.Windows.Forms.Label())
        SetNumericUpDown8(New System.Windows.Forms.NumericUpDown())
        SetButton7(New System.Windows.Forms.Button())
        SetConfirmButton(New System.Windows.Forms.Button())
        SetContentPanel2(New System.Windows.Forms.Panel())
        SetRateInput(New NumberInputControl.NumberInput())
        SetSurchargeLabel(New System.Windows.Forms.Label())
        SetAmountInput(New NumberInputControl.NumberInput())
        SetCaptionLabel(New System.Windows.Forms.Label())
        SetLimitInput(New NumberInputControl.NumberInput())
        SetValueLabel(New System.Windows.Forms.Label())
        SetUnitLabel3(New System.Windows.Forms.Label())
        SetRateLabel2(New System.Windows.Forms.Label())
        SetTitleLabel3(New System.Windows.Forms.Label())
        SetSurchargeGrid(New System.Windows.Forms.DataGridView())
        SetDetailsTab(New System.Windows.Forms.TabPage())
        SetShopDataGrid(New System.Windows.Forms.DataGridView())
        SetStatusLabel2(New System.Windows.Forms.Label())
        SetStoreSelectComboBox(New System.Windows.Forms.ComboBox())
        SetSelectAllButton2(New System.Windows.Forms.Button())
        SetCancelSelectionButton(New System.Windows.Forms.Button())
        SetStoreSearchBox(New TextBoxHint())
        SetRateGrid(New System.Windows.Forms.DataGridView())
        SetDescriptionLabel2(New System.Windows.Forms.Label())
        SetSaveButton(New System.Windows.Forms.Button())
        SetCancelButton(New System.Windows.Forms.Button())
        SetButtonPanel2(New System.Windows.Forms.Panel())
        SetTitleLabel2(New System.Windows.Forms.Label())
        SetEnableCheckBox2(New System.Windows.Forms.CheckBox())
        SetOptionsPanel(New System.Windows.Forms.Panel())
        SetRateLabel(New System.Windows.Forms.Label())
        SetSurchargeCheckBox(New System.Windows.Forms.CheckBox())
        SetHeaderPanel2(New System.Windows.Forms.Panel())
        SetSaveButton2(New System.Windows.Forms.Button())
        SetEditRatesButton(New System.Windows.Forms.Button())
        SetActiveCheckBox(New System.Windows.Forms.CheckBox())
        SetRateUpDown(New System.Windows.Forms.NumericUpDown())
        SetAmountUpDown(New System.Windows.Forms.NumericUpDown())
        SetUnitLabel(New System.Windows.Forms.Label())
        SetNoteLabel(New System.Windows.Forms.Label())
        SetStepUpDown(New System.Windows.Forms.NumericUpDown())
        SetSummaryLabel(New System.Windows.Forms.Label())
        SetLimitUpDown(New System.Windows.Forms.NumericUpDown())
        SetFooterPanel(New System.Windows.Forms.Panel())
        SetMaxInput(New NumberInputControl.NumberInput())
        SetBaseInput(New NumberInputControl.NumberInput())
        SetPercentLabel(New System.Windows.Forms.Label())
        SetRangeLabel(New System.Windows.Forms.Label())
        SetOffsetInput(New NumberInputControl.NumberInput())
        SetPrefixLabel(New System.Windows.Forms.Label())
        SetSuffixLabel(New System.Windows.Forms.Label())
        SetHintLabel(New System.Windows.Forms.Label())
        SetErrorLabel(New System.Windows.Forms.Label())
        SetResultGrid(New System.Windows.Forms.DataGridView())
        SetNameColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetCodeColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetStartColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetEndColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetRateColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetSurchargeColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetUnitColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetMemoColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetValueColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetIndexColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetTotalColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetDiscountColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetLabelColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
        SetImageList1(New System.Windows.Forms.ImageList(Me._components))
        SetStoreListGrid(New System.Windows.Forms.DataGridView())
        SetSuffixLabel2(New System.Windows.Forms.Label())
        CType(GetNumericUpDown2(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown3(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown4(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown1(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown5(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTabControl1().SuspendLayout()
        GetTabPage1().SuspendLayout()
        GetContentPanel().SuspendLayout()
        GetGridPanel().SuspendLayout()
        CType(GetSurchargeGrid2(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetButtonPanel().SuspendLayout()
        GetTailPanel().SuspendLayout()
        CType(GetDetailGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetHeaderPanel2().SuspendLayout()
        GetTabPage2().SuspendLayout()
        GetActionPanel().SuspendLayout()
        GetOptionsPanel().SuspendLayout()
        GetFooterPanel().SuspendLayout()
        GetInputPanel().SuspendLayout()
        CType(GetNumericUpDown9(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown7(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown6(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetNumericUpDown8(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetContentPanel2().SuspendLayout()
        CType(GetSurchargeGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetDetailsTab().SuspendLayout()
        CType(GetShopDataGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetRateGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetButtonPanel2().SuspendLayout()
        GetOptionsPanel2().SuspendLayout()
        GetHeaderPanel().SuspendLayout()
        CType(GetRateUpDown(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetAmountUpDown(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetStepUpDown(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetLimitUpDown(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFooterPanel2().SuspendLayout()
        CType(GetTotalsGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetStoreListGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHelp9
        '
        GetLabel5().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetLabel5().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetLabel5().Location = New System.Drawing.Point(158, 344)
        GetLabel5().Name = "lblHelp9"
        GetLabel5().Size = New System.Drawing.Size(102, 21)
        GetLabel5().TabIndex = 54
        GetLabel5().Text = "10,500원"
        GetLabel5().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        GetLabel5().Visible = False
        '
        'txtPriceStart_Far100
        '
        GetNumberInput1().AcceptsReturn = True
        GetNumberInput1().AcceptsTab = True
        GetNumberInput1().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumberInput1().Location = New System.Drawing.Point(236, 10)
        GetNumberInput1().MaxLength = 12
        GetNumberInput1().Name = "txtPriceStart_Far100"
        GetNumberInput1().Size = New System.Drawing.Size(87, 22)
        GetNumberInput1().TabIndex = 6
        GetNumberInput1().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetNumberInput1().TextNoComma = ""
        GetNumberInput1().Use1000Comma = True
        GetNumberInput1().UseEnterKey = False
        GetNumberInput1().UseFloatBelowZeroSize = 2
        GetNumberInput1().UseFloatInput = False
        GetNumberInput1().UseMinusInput = True
        '
        'lblHelp7
        '
        GetLabel1().AutoSize = True
        GetLabel1().Location = New System.Drawing.Point(333, 53)
        GetLabel1().Name = "lblHelp7"
        GetLabel1().Size = New System.Drawing.Size(45, 12)
        GetLabel1().TabIndex = 5
        GetLabel1().Text = "시작KM"
        '
        'lblHelp4_5
        '
        GetLabel2().AutoSize = True
        GetLabel2().Location = New System.Drawing.Point(150, 53)
        GetLabel2().Name = "lblHelp4_5"
        GetLabel2().Size = New System.Drawing.Size(45, 12)
        GetLabel2().TabIndex = 5
        GetLabel2().Text = "시작분"
        '
        'lblHelp3_2
        '
        GetLabel3().AutoSize = True
        GetLabel3().Location = New System.Drawing.Point(253, 53)
        GetLabel3().Name = "lblHelp3_2"
        GetLabel3().Size = New System.Drawing.Size(17, 12)
        GetLabel3().TabIndex = 5
        GetLabel3().Text = "초"
        '
        'lblHelp3_1
        '
        GetLabel4().AutoSize = True
        GetLabel4().Location = New System.Drawing.Point(76, 53)
        GetLabel4().Name = "lblHelp3_1"
        GetLabel4().Size = New System.Drawing.Size(17, 12)
        GetLabel4().TabIndex = 5
        GetLabel4().Text = "분"
        '
        'TimeNum2
        '
        GetNumericUpDown2().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown2().Location = New System.Drawing.Point(278, 44)
        GetNumericUpDown2().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetNumericUpDown2().Name = "TimeNum2"
        GetNumericUpDown2().Size = New System.Drawing.Size(47, 26)
        GetNumericUpDown2().TabIndex = 5
        '
        'TimeNum1_2
        '
        GetNumericUpDown3().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown3().Increment = New Decimal(New Integer() {5, 0, 0, 0})
        GetNumericUpDown3().Location = New System.Drawing.Point(98, 44)
        GetNumericUpDown3().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetNumericUpDown3().Name = "TimeNum1_2"
        GetNumericUpDown3().Size = New System.Drawing.Size(48, 26)
        GetNumericUpDown3().TabIndex = 2
        '
        'TimeNumEnd2
        '
        GetNumericUpDown4().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown4().Location = New System.Drawing.Point(199, 44)
        GetNumericUpDown4().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetNumericUpDown4().Name = "TimeNumEnd2"
        GetNumericUpDown4().Size = New System.Drawing.Size(48, 26)
        GetNumericUpDown4().TabIndex = 4
        '
        'TimeNumStart2
        '
        GetNumericUpDown1().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown1().Location = New System.Drawing.Point(22, 44)
        GetNumericUpDown1().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetNumericUpDown1().Name = "TimeNumStart2"
        GetNumericUpDown1().Size = New System.Drawing.Size(48, 26)
        GetNumericUpDown1().TabIndex = 1
        '
        'Button11
        '
        GetButton1().Location = New System.Drawing.Point(0, 462)
        GetButton1().Name = "Button11"
        GetButton1().Size = New System.Drawing.Size(102, 22)
        GetButton1().TabIndex = 3
        GetButton1().Text = "공휴일 추가"
        GetButton1().UseVisualStyleBackColor = True
        GetButton1().Visible = False
        '
        'Button8
        '
        GetButton2().Location = New System.Drawing.Point(74, 479)
        GetButton2().Name = "Button8"
        GetButton2().Size = New System.Drawing.Size(102, 24)
        GetButton2().TabIndex = 1
        GetButton2().Text = "초기화하기"
        GetButton2().UseVisualStyleBackColor = True
        GetButton2().Visible = False
        '
        'CheckBox50
        '
        GetCheckBox1().AutoSize = True
        GetCheckBox1().Location = New System.Drawing.Point(45, 171)
        GetCheckBox1().Name = "CheckBox50"
        GetCheckBox1().Size = New System.Drawing.Size(104, 16)
        GetCheckBox1().TabIndex = 3
        GetCheckBox1().Text = "공휴일 증 할인"
        GetCheckBox1().UseVisualStyleBackColor = True
        GetCheckBox1().Visible = False
        '
        'cboCalcType
        '
        GetComboBox1().AutoCompleteCustomSource.AddRange(New String() {"고정 거리 요금 반복 +", "후단 요금 단순 반복 +", "후단 요금 단순 반복 X", ""})
        GetComboBox1().FormattingEnabled = True
        GetComboBox1().Items.AddRange(New Object() {"곱하기", "더하기", "더하기2"})
        GetComboBox1().Location = New System.Drawing.Point(155, 368)
        GetComboBox1().Name = "cboCalcType"
        GetComboBox1().Size = New System.Drawing.Size(187, 20)
        GetComboBox1().TabIndex = 0
        GetComboBox1().Text = "할증 비율 적용 (공식변경)"
        GetComboBox1().Visible = False
        '
        'lblTitle_MinPrice
        '
        GetLabel6().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetLabel6().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetLabel6().Location = New System.Drawing.Point(202, 308)
        GetLabel6().Name = "lblTitle_MinPrice"
        GetLabel6().Size = New System.Drawing.Size(105, 21)
        GetLabel6().TabIndex = 54
        GetLabel6().Text = "10,500원"
        GetLabel6().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        GetLabel6().Visible = False
        '
        'txtPriceMin_Far100
        '
        GetNumberInput2().AcceptsReturn = True
        GetNumberInput2().AcceptsTab = True
        GetNumberInput2().Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        GetNumberInput2().Location = New System.Drawing.Point(239, 9)
        GetNumberInput2().MaxLength = 12
        GetNumberInput2().Name = "txtPriceMin_Far100"
        GetNumberInput2().Size = New System.Drawing.Size(102, 22)
        GetNumberInput2().TabIndex = 6
        GetNumberInput2().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetNumberInput2().TextNoComma = ""
        GetNumberInput2().Use1000Comma = True
        GetNumberInput2().UseEnterKey = False
        GetNumberInput2().UseFloatBelowZeroSize = 2
        GetNumberInput2().UseFloatInput = False
        GetNumberInput2().UseMinusInput = True
        '
        'btnSave2
        '
        GetButton3().Location = New System.Drawing.Point(81, 394)
        GetButton3().Name = "btnSave2"
        GetButton3().Size = New System.Drawing.Size(73, 24)
        GetButton3().TabIndex = 1
        GetButton3().Text = "저장하기"
        GetButton3().UseVisualStyleBackColor = True
        GetButton3().Visible = False
        '
        'AllCheck12
        '
        GetCheckBox2().AutoSize = True
        GetCheckBox2().Location = New System.Drawing.Point(34, 372)
        GetCheckBox2().Name = "AllCheck12"
        GetCheckBox2().Size = New System.Drawing.Size(104, 16)
        GetCheckBox2().TabIndex = 3
        GetCheckBox2().Text = "토요일 증 할증"
        GetCheckBox2().UseVisualStyleBackColor = True
        GetCheckBox2().Visible = False
        '
        'Button13
        '
        GetButton4().Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GetButton4().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetButton4().Location = New System.Drawing.Point(575, 481)
        GetButton4().Name = "Button13"
        GetButton4().Size = New System.Drawing.Size(134, 33)
        GetButton4().TabIndex = 1
        GetButton4().Text = "저장 후 창 종료"
        GetButton4().UseVisualStyleBackColor = False
        '
        'Button12
        '
        GetButton5().Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GetButton5().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GetButton5().Location = New System.Drawing.Point(730, 481)
        GetButton5().Name = "Button12"
        GetButton5().Size = New System.Drawing.Size(125, 33)
        GetButton5().TabIndex = 3
        GetButton5().Text = "저장 후 창 유지"
        GetButton5().UseVisualStyleBackColor = False
        '
        'lblHelpDist21
        '
        GetLabel7().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetLabel7().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetLabel7().ForeColor = System.Drawing.Color.Maroon
        GetLabel7().Location = New System.Drawing.Point(26, 160)
        GetLabel7().Name = "lblHelpDist21"
        GetLabel7().Size = New System.Drawing.Size(316, 99)
        GetLabel7().TabIndex = 4
        GetLabel7().Text = "* 조건 변경사항이 있을 경우 저장 후 사용해주세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 탭 별 설정하는 옵션이 다르니 각,각 확인 해주시기 바랍니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* 콜비 영향 외 택시요금 관련 단가영향은 당사에서 책임지지 않습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(단 택시 시스템 설정값 외의 개인 심야 할증율 등 기존 설정값과 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "상이할 경우 저렴하게 반영될 수 있음 이점 유의 기각 및 이의제기 시 고객 책임임을 알려주세요)"
        GetLabel7().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        GetLabel7().Visible = False
        '
        'lblHelp3
        '
        GetButton6().Location = New System.Drawing.Point(30, 428)
        GetButton6().Name = "lblHelp3"
        GetButton6().Size = New System.Drawing.Size(126, 23)
        GetButton6().TabIndex = 5
        GetButton6().Text = "해지요금정산비"
        GetButton6().UseVisualStyleBackColor = True
        GetButton6().Visible = False
        '
        'TimeNum4
        '
        GetNumericUpDown5().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown5().Increment = New Decimal(New Integer() {5, 0, 0, 0})
        GetNumericUpDown5().Location = New System.Drawing.Point(162, 427)
        GetNumericUpDown5().Name = "TimeNum4"
        GetNumericUpDown5().Size = New System.Drawing.Size(58, 26)
        GetNumericUpDown5().TabIndex = 4
        GetNumericUpDown5().Visible = False
        '
        'NumberTime_Text_0111
        '
        GetLabel8().AutoSize = True
        GetLabel8().Location = New System.Drawing.Point(226, 433)
        GetLabel8().Name = "NumberTime_Text_0111"
        GetLabel8().Size = New System.Drawing.Size(17, 12)
        GetLabel8().TabIndex = 6
        GetLabel8().Text = "분"
        GetLabel8().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        GetLabel8().Visible = False
        '
        'TabController
        '
        GetTabControl1().Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetTabControl1().Controls.Add(GetTabPage1())
        GetTabControl1().Controls.Add(GetTabPage2())
        GetTabControl1().Controls.Add(GetDetailsTab())
        GetTabControl1().ImageList = GetImageList1()
        GetTabControl1().Location = New System.Drawing.Point(6, 10)
        GetTabControl1().Name = "TabController"
        GetTabControl1().SelectedIndex = 0
        GetTabControl1().Size = New System.Drawing.Size(868, 565)
        GetTabControl1().TabIndex = 7
        '
        'TabPage1
        '
        GetTabPage1().BackColor = System.Drawing.Color.WhiteSmoke
        GetTabPage1().Controls.Add(GetContentPanel())
        GetTabPage1().Controls.Add(GetGridPanel())
        GetTabPage1().Controls.Add(GetTailPanel())
        GetTabPage1().Controls.Add(GetButton1())
        GetTabPage1().Controls.Add(GetLabel8())
        GetTabPage1().Controls.Add(GetButton6())
        GetTabPage1().Controls.Add(GetButton5())
        GetTabPage1().Controls.Add(GetButton4())
        GetTabPage1().Controls.Add(GetNumericUpDown5())
        GetTabPage1().Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetTabPage1().Location = New System.Drawing.Point(4, 39)
        GetTabPage1().Name = "TabPage1"
        GetTabPage1().Padding = New System.Windows.Forms.Padding(3)
        GetTabPage1().Size = New System.Drawing.Size(860, 522)
        GetTabPage1().TabIndex = 0
        GetTabPage1().Text = "심야/할증"
        GetTabPage1().UseVisualStyleBackColor = True
        '
        'Panel3
        '
        GetContentPanel().Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GetContentPanel().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        GetContentPanel().Controls.Add(GetTitleLabel())
        GetContentPanel().Controls.Add(GetEnableCheckBox())
        GetContentPanel().Controls.Add(GetMinimumInput())
        GetContentPanel().Location = New System.Drawing.Point(4, 478)
        GetContentPanel().Name = "Panel3"
        GetContentPanel().Size = New System.Drawing.Size(417, 41)
        GetContentPanel().TabIndex = 60
        '
        'Label2
        '
        GetTitleLabel().AutoSize = True
        GetTitleLabel().Location = New System.Drawing.Point(324, 17)
        GetTitleLabel().Name = "Label2"
        GetTitleLabel().Size = New System.Drawing.Size(17, 12)
        GetTitleLabel().TabIndex = 56
        GetTitleLabel().Text = "원"
        GetTitleLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDiscountTimeUse_999
        '
        GetEnableCheckBox().AutoSize = True
        GetEnableCheckBox().Location = New System.Drawing.Point(17, 14)
        GetEnableCheckBox().Name = "chkDiscountTimeUse_999"
        GetEnableCheckBox().Size = New System.Drawing.Size(222, 16)
        GetEnableCheckBox().TabIndex = 3
        GetEnableCheckBox().Text = "시간대 할인 30원(고정 요율)설정"
        GetEnableCheckBox().UseVisualStyleBackColor = True
        '
        'txtDiscountRate_999
        '
        GetMinimumInput().AcceptsReturn = True
        GetMinimumInput().AcceptsTab = True
        GetMinimumInput().Location = New System.Drawing.Point(258, 12)
        GetMinimumInput().MaxLength = 12
        GetMinimumInput().Name = "txtDiscountRate_999"
        GetMinimumInput().Size = New System.Drawing.Size(64, 21)
        GetMinimumInput().TabIndex = 6
        GetMinimumInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetMinimumInput().TextNoComma = ""
        GetMinimumInput().Use1000Comma = True
        GetMinimumInput().UseEnterKey = False
        GetMinimumInput().UseFloatBelowZeroSize = 2
        GetMinimumInput().UseFloatInput = False
        GetMinimumInput().UseMinusInput = True
        '
        'Panel6
        '
        GetGridPanel().Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetGridPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetGridPanel().Controls.Add(GetUnitLabel())
        GetGridPanel().Controls.Add(GetLabel7())
        GetGridPanel().Controls.Add(GetCheckBox2())
        GetGridPanel().Controls.Add(GetSelectAllButton2())
        GetGridPanel().Controls.Add(GetSurchargeGrid2())
        GetGridPanel().Controls.Add(GetButton2())
        GetGridPanel().Controls.Add(GetButtonPanel())
        GetGridPanel().Location = New System.Drawing.Point(429, 3)
        GetGridPanel().Name = "Panel6"
        GetGridPanel().Size = New System.Drawing.Size(425, 472)
        GetGridPanel().TabIndex = 59
        '
        'btnDel7
        '
        GetUnitLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetUnitLabel().Location = New System.Drawing.Point(32, 282)
        GetUnitLabel().Name = "btnDel7"
        GetUnitLabel().Size = New System.Drawing.Size(283, 62)
        GetUnitLabel().TabIndex = 174
        GetUnitLabel().Text = "- 설정 시간대가 없는 경우 할증 기능을 사용하실 수 없습니다. -" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " - 할증을 적용하는 중복 존의 경우" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  제일 꼭대기에 있는 조건이 적용됩니다 -"
        GetUnitLabel().Visible = False
        '
        'Button1
        '
        GetSelectAllButton2().Location = New System.Drawing.Point(5, 96)
        GetSelectAllButton2().Name = "Button1"
        GetSelectAllButton2().Size = New System.Drawing.Size(68, 22)
        GetSelectAllButton2().TabIndex = 173
        GetSelectAllButton2().Text = "▼ 접기"
        GetSelectAllButton2().UseVisualStyleBackColor = True
        '
        'dgvDiscountZone_A001
        '
        GetSurchargeGrid2().AllowUserToAddRows = False
        GetSurchargeGrid2().AllowUserToResizeRows = False
        GetSurchargeGrid2().Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetSurchargeGrid2().BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSurchargeGrid2().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        GetSurchargeGrid2().ColumnHeadersHeight = MaxItemCount
        GetSurchargeGrid2().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {GetSelectColumn(), GetNameColumn2()})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GetSurchargeGrid2().DefaultCellStyle = DataGridViewCellStyle3
        GetSurchargeGrid2().Location = New System.Drawing.Point(3, 93)
        GetSurchargeGrid2().Name = "dgvDiscountZone_A001"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSurchargeGrid2().RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        GetSurchargeGrid2().RowHeadersVisible = False
        GetSurchargeGrid2().RowTemplate.Height = 23
        GetSurchargeGrid2().SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GetSurchargeGrid2().Size = New System.Drawing.Size(413, 374)
        GetSurchargeGrid2().TabIndex = 58
        '
        'UseZone
        '
        GetSelectColumn().HeaderText = "사용유무"
        GetSelectColumn().Name = "UseZone"
        GetSelectColumn().Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        GetSelectColumn().SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        GetSelectColumn().Width = 70
        '
        'zonNam
        '
        GetNameColumn2().HeaderText = "존 명칭"
        GetNameColumn2().Name = "zonNam"
        GetNameColumn2().Width = 320
        '
        'Panel4
        '
        GetButtonPanel().BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetButtonPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetButtonPanel().Controls.Add(GetTypeComboBox())
        GetButtonPanel().Controls.Add(GetDescriptionLabel2())
        GetButtonPanel().Controls.Add(GetStatusLabel())
        GetButtonPanel().Controls.Add(GetNumberInput2())
        GetButtonPanel().Location = New System.Drawing.Point(3, 9)
        GetButtonPanel().Name = "Panel4"
        GetButtonPanel().Size = New System.Drawing.Size(413, 79)
        GetButtonPanel().TabIndex = 57
        '
        'cboDiscountZoneFilter_999
        '
        GetTypeComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        GetTypeComboBox().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetTypeComboBox().FormattingEnabled = True
        GetTypeComboBox().Items.AddRange(New Object() {"사용", "사용안함", "관리자"})
        GetTypeComboBox().Location = New System.Drawing.Point(MaxItemCount, 8)
        GetTypeComboBox().Name = "cboDiscountZoneFilter_999"
        GetTypeComboBox().Size = New System.Drawing.Size(208, 23)
        GetTypeComboBox().TabIndex = 56
        '
        'Label127
        '
        GetDescriptionLabel2().AutoSize = True
        GetDescriptionLabel2().Location = New System.Drawing.Point(28, 49)
        GetDescriptionLabel2().Name = "Label127"
        GetDescriptionLabel2().Size = New System.Drawing.Size(315, 12)
        GetDescriptionLabel2().TabIndex = 57
        GetDescriptionLabel2().Text = "소아 탑승 할인 적용시 실제 적용 요금으로 표시하는 기능"
        GetDescriptionLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        GetStatusLabel().AutoSize = True
        GetStatusLabel().Font = New System.Drawing.Font("맑은 고딕", 11.25!)
        GetStatusLabel().Location = New System.Drawing.Point(344, 13)
        GetStatusLabel().Name = "Label129"
        GetStatusLabel().Size = New System.Drawing.Size(22, 15)
        GetStatusLabel().TabIndex = 56
        GetStatusLabel().Text = "원"
        GetStatusLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        GetTailPanel().Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GetTailPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetTailPanel().Controls.Add(GetLabel6())
        GetTailPanel().Controls.Add(GetCheckBox1())
        GetTailPanel().Controls.Add(GetComboBox1())
        GetTailPanel().Controls.Add(GetButton3())
        GetTailPanel().Controls.Add(GetSelectAllButton())
        GetTailPanel().Controls.Add(GetLabel5())
        GetTailPanel().Controls.Add(GetDetailGrid())
        GetTailPanel().Controls.Add(GetHeaderPanel2())
        GetTailPanel().Location = New System.Drawing.Point(3, 3)
        GetTailPanel().Name = "Panel1"
        GetTailPanel().Size = New System.Drawing.Size(418, 472)
        GetTailPanel().TabIndex = 58
        '
        GetSelectAllButton().Location = New System.Drawing.Point(4, 94)
        GetSelectAllButton().Name = ""
        GetSelectAllButton().Size = New System.Drawing.Size(68, 22)
        GetSelectAllButton().TabIndex = 173
        GetSelectAllButton().Text = ""
        GetSelectAllButton().UseVisualStyleBackColor = True
        '
        GetDetailGrid().AllowUserToAddRows = False
        GetDetailGrid().AllowUserToResizeRows = False
        GetDetailGrid().Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetDetailGrid().BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetDetailGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        GetDetailGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {GetEnabledColumn(), GetValueColumn2()})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GetDetailGrid().DefaultCellStyle = DataGridViewCellStyle6
        GetDetailGrid().Location = New System.Drawing.Point(2, 93)
        GetDetailGrid().Name = ""
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetDetailGrid().RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        GetDetailGrid().RowHeadersVisible = False
        GetDetailGrid().RowTemplate.Height = 23
        GetDetailGrid().SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GetDetailGrid().Size = New System.Drawing.Size(413, 374)
        GetDetailGrid().TabIndex = 59
        '
        GetEnabledColumn().HeaderText = ""
        GetEnabledColumn().Name = ""
        GetEnabledColumn().Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        GetEnabledColumn().SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        GetEnabledColumn().Width = 70
        '
        GetValueColumn2().HeaderText = ""
        GetValueColumn2().Name = ""
        GetValueColumn2().Width = 320
        '
        GetHeaderPanel2().BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        GetHeaderPanel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetHeaderPanel2().Controls.Add(GetModeComboBox())
        GetHeaderPanel2().Controls.Add(GetHeaderLabel())
        GetHeaderPanel2().Controls.Add(GetNumericUpDown1())
        GetHeaderPanel2().Controls.Add(GetNumberInput1())
        GetHeaderPanel2().Controls.Add(GetNumericUpDown4())
        GetHeaderPanel2().Controls.Add(GetNumericUpDown3())
        GetHeaderPanel2().Controls.Add(GetLabel1())
        GetHeaderPanel2().Controls.Add(GetNumericUpDown2())
        GetHeaderPanel2().Controls.Add(GetLabel4())
        GetHeaderPanel2().Controls.Add(GetLabel2())
        GetHeaderPanel2().Controls.Add(GetLabel3())
        GetHeaderPanel2().Location = New System.Drawing.Point(2, 8)
        GetHeaderPanel2().Name = ""
        GetHeaderPanel2().Size = New System.Drawing.Size(411, 79)
        GetHeaderPanel2().TabIndex = 56
        '
        'cboFilter_DiscountZoneName
        '
        GetModeComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        GetModeComboBox().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetModeComboBox().FormattingEnabled = True
        GetModeComboBox().Items.AddRange(New Object() {"사용", "사용안함", "관리자"})
        GetModeComboBox().Location = New System.Drawing.Point(22, 9)
        GetModeComboBox().Name = "cboFilter_DiscountZoneName"
        GetModeComboBox().Size = New System.Drawing.Size(208, 23)
        GetModeComboBox().TabIndex = 56
        '
        'Label120
        '
        GetHeaderLabel().AutoSize = True
        GetHeaderLabel().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetHeaderLabel().Location = New System.Drawing.Point(326, 13)
        GetHeaderLabel().Name = "Label120"
        GetHeaderLabel().Size = New System.Drawing.Size(22, 15)
        GetHeaderLabel().TabIndex = 55
        GetHeaderLabel().Text = "원"
        GetHeaderLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        GetTabPage2().BackColor = System.Drawing.Color.WhiteSmoke
        GetTabPage2().Controls.Add(GetActionPanel())
        GetTabPage2().Controls.Add(GetConfirmButton())
        GetTabPage2().Controls.Add(GetOptionsPanel())
        GetTabPage2().Controls.Add(GetFooterPanel())
        GetTabPage2().Controls.Add(GetInputPanel())
        GetTabPage2().Controls.Add(GetButton7())
        GetTabPage2().Controls.Add(GetButton8())
        GetTabPage2().Controls.Add(GetContentPanel2())
        GetTabPage2().Controls.Add(GetSurchargeGrid())
        GetTabPage2().Location = New System.Drawing.Point(4, 39)
        GetTabPage2().Name = "TabPage2"
        GetTabPage2().Padding = New System.Windows.Forms.Padding(3)
        GetTabPage2().Size = New System.Drawing.Size(860, 522)
        GetTabPage2().TabIndex = 1
        GetTabPage2().Text = "주간"
        GetTabPage2().UseVisualStyleBackColor = True
        '
        'Panel36
        '
        GetActionPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetActionPanel().Controls.Add(GetMinimumCheckBox())
        GetActionPanel().Controls.Add(GetRoundCheckBox())
        GetActionPanel().Controls.Add(GetMaximumCheckBox())
        GetActionPanel().Location = New System.Drawing.Point(386, 423)
        GetActionPanel().Name = "Panel36"
        GetActionPanel().Size = New System.Drawing.Size(452, 38)
        GetActionPanel().TabIndex = 14
        '
        'CheckBox48
        '
        GetMinimumCheckBox().AutoSize = True
        GetMinimumCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetMinimumCheckBox().Location = New System.Drawing.Point(31, 12)
        GetMinimumCheckBox().Name = "CheckBox48"
        GetMinimumCheckBox().Size = New System.Drawing.Size(86, 16)
        GetMinimumCheckBox().TabIndex = 3
        GetMinimumCheckBox().Text = "회차할증적용"
        GetMinimumCheckBox().UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        GetRoundCheckBox().AutoSize = True
        GetRoundCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetRoundCheckBox().Location = New System.Drawing.Point(163, 12)
        GetRoundCheckBox().Name = "CheckBox47"
        GetRoundCheckBox().Size = New System.Drawing.Size(86, 16)
        GetRoundCheckBox().TabIndex = 3
        GetRoundCheckBox().Text = "왕복할증적용"
        GetRoundCheckBox().UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        GetMaximumCheckBox().AutoSize = True
        GetMaximumCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetMaximumCheckBox().Location = New System.Drawing.Point(288, 12)
        GetMaximumCheckBox().Name = "CheckBox46"
        GetMaximumCheckBox().Size = New System.Drawing.Size(86, 16)
        GetMaximumCheckBox().TabIndex = 3
        GetMaximumCheckBox().Text = "회앙할증적용"
        GetMaximumCheckBox().UseVisualStyleBackColor = True
        '
        'Button10
        '
        GetConfirmButton().Location = New System.Drawing.Point(217, 473)
        GetConfirmButton().Name = "Button10"
        GetConfirmButton().Size = New System.Drawing.Size(101, 40)
        GetConfirmButton().TabIndex = 13
        GetConfirmButton().Text = "왕복AB구간 요금 같게 산출"
        GetConfirmButton().UseVisualStyleBackColor = True
        GetConfirmButton().Visible = False
        '
        'Panel9
        '
        GetOptionsPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetOptionsPanel().Controls.Add(GetOptionLabel())
        GetOptionsPanel().Controls.Add(GetDefaultCheckBox())
        GetOptionsPanel().Location = New System.Drawing.Point(386, 338)
        GetOptionsPanel().Name = "Panel9"
        GetOptionsPanel().Size = New System.Drawing.Size(452, 74)
        GetOptionsPanel().TabIndex = 12
        '
        'Label14
        '
        GetOptionLabel().AutoSize = True
        GetOptionLabel().Location = New System.Drawing.Point(15, 39)
        GetOptionLabel().Name = "Label14"
        GetOptionLabel().Size = New System.Drawing.Size(185, 12)
        GetOptionLabel().TabIndex = 4
        GetOptionLabel().Text = "대기시간 설정 ( (1분 당 할증) )"
        GetOptionLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox6
        '
        GetDefaultCheckBox().AutoSize = True
        GetDefaultCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetDefaultCheckBox().Location = New System.Drawing.Point(14, 16)
        GetDefaultCheckBox().Name = "CheckBox6"
        GetDefaultCheckBox().Size = New System.Drawing.Size(104, 16)
        GetDefaultCheckBox().TabIndex = 3
        GetDefaultCheckBox().Text = "대기시간 사용"
        GetDefaultCheckBox().UseVisualStyleBackColor = True
        '
        'Panel8
        '
        GetFooterPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetFooterPanel().Controls.Add(GetHintLabel())
        GetFooterPanel().Controls.Add(GetEnableCheckBox2())
        GetFooterPanel().Location = New System.Drawing.Point(386, 253)
        GetFooterPanel().Name = "Panel8"
        GetFooterPanel().Size = New System.Drawing.Size(452, 74)
        GetFooterPanel().TabIndex = 11
        '
        'Label6
        '
        GetHintLabel().AutoSize = True
        GetHintLabel().Location = New System.Drawing.Point(16, 41)
        GetHintLabel().Name = "Label6"
        GetHintLabel().Size = New System.Drawing.Size(253, 12)
        GetHintLabel().TabIndex = 4
        GetHintLabel().Text = "새벽 00시 이전 탑승시 할증을 적용한다."
        GetHintLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox3
        '
        GetEnableCheckBox2().AutoSize = True
        GetEnableCheckBox2().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetEnableCheckBox2().Location = New System.Drawing.Point(15, 18)
        GetEnableCheckBox2().Name = "CheckBox3"
        GetEnableCheckBox2().Size = New System.Drawing.Size(104, 16)
        GetEnableCheckBox2().TabIndex = 3
        GetEnableCheckBox2().Text = "전일야간 확대"
        GetEnableCheckBox2().UseVisualStyleBackColor = True
        '
        'Panel7
        '
        GetInputPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetInputPanel().Controls.Add(GetAmountLabel())
        GetInputPanel().Controls.Add(GetSaveRatesButton2())
        GetInputPanel().Controls.Add(GetEditRatesButton2())
        GetInputPanel().Controls.Add(GetCheckBox3())
        GetInputPanel().Controls.Add(GetNumericUpDown9())
        GetInputPanel().Controls.Add(GetNumericUpDown7())
        GetInputPanel().Controls.Add(GetLabel9())
        GetInputPanel().Controls.Add(GetNumericUpDown6())
        GetInputPanel().Controls.Add(GetLabel10())
        GetInputPanel().Controls.Add(GetNumericUpDown8())
        GetInputPanel().Location = New System.Drawing.Point(386, 150)
        GetInputPanel().Name = "Panel7"
        GetInputPanel().Size = New System.Drawing.Size(452, 92)
        GetInputPanel().TabIndex = 10
        '
        'Label38
        '
        GetAmountLabel().AutoSize = True
        GetAmountLabel().Location = New System.Drawing.Point(148, 48)
        GetAmountLabel().Name = "Label38"
        GetAmountLabel().Size = New System.Drawing.Size(14, 12)
        GetAmountLabel().TabIndex = 8
        GetAmountLabel().Text = "분"
        '
        'Button27
        '
        GetSaveRatesButton2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSaveRatesButton2().Location = New System.Drawing.Point(332, 42)
        GetSaveRatesButton2().Name = "Button27"
        GetSaveRatesButton2().Size = New System.Drawing.Size(95, 24)
        GetSaveRatesButton2().TabIndex = 7
        GetSaveRatesButton2().Text = "일반취소로 변경"
        GetSaveRatesButton2().UseVisualStyleBackColor = False
        GetSaveRatesButton2().Visible = False
        '
        'Button28
        '
        GetEditRatesButton2().Location = New System.Drawing.Point(332, 42)
        GetEditRatesButton2().Name = "Button28"
        GetEditRatesButton2().Size = New System.Drawing.Size(95, 24)
        GetEditRatesButton2().TabIndex = 6
        GetEditRatesButton2().Text = "취소요금 설정"
        GetEditRatesButton2().UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        GetCheckBox3().AutoSize = True
        GetCheckBox3().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetCheckBox3().Location = New System.Drawing.Point(13, 14)
        GetCheckBox3().Name = "CheckBox29"
        GetCheckBox3().Size = New System.Drawing.Size(104, 16)
        GetCheckBox3().TabIndex = 3
        GetCheckBox3().Text = "취소요금 사용"
        GetCheckBox3().UseVisualStyleBackColor = True
        '
        'NumericUpDown8
        '
        GetNumericUpDown9().Enabled = False
        GetNumericUpDown9().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown9().Location = New System.Drawing.Point(13, 42)
        GetNumericUpDown9().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetNumericUpDown9().Name = "NumericUpDown8"
        GetNumericUpDown9().Size = New System.Drawing.Size(50, 26)
        GetNumericUpDown9().TabIndex = 1
        '
        'NumericUpDown7
        '
        GetNumericUpDown7().Enabled = False
        GetNumericUpDown7().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown7().Increment = New Decimal(New Integer() {5, 0, 0, 0})
        GetNumericUpDown7().Location = New System.Drawing.Point(88, 42)
        GetNumericUpDown7().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetNumericUpDown7().Name = "NumericUpDown7"
        GetNumericUpDown7().Size = New System.Drawing.Size(48, 26)
        GetNumericUpDown7().TabIndex = 2
        '
        'Label37
        '
        GetLabel9().AutoSize = True
        GetLabel9().Location = New System.Drawing.Point(222, 51)
        GetLabel9().Name = "Label37"
        GetLabel9().Size = New System.Drawing.Size(17, 12)
        GetLabel9().TabIndex = 5
        GetLabel9().Text = "초"
        '
        'NumericUpDown6
        '
        GetNumericUpDown6().Enabled = False
        GetNumericUpDown6().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown6().Location = New System.Drawing.Point(240, 42)
        GetNumericUpDown6().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetNumericUpDown6().Name = "NumericUpDown6"
        GetNumericUpDown6().Size = New System.Drawing.Size(48, 26)
        GetNumericUpDown6().TabIndex = 5
        '
        'lblBakBasicStartTime
        '
        GetLabel10().AutoSize = True
        GetLabel10().Location = New System.Drawing.Point(65, 51)
        GetLabel10().Name = "lblBakBasicStartTime"
        GetLabel10().Size = New System.Drawing.Size(17, 12)
        GetLabel10().TabIndex = 5
        GetLabel10().Text = "분"
        '
        'NumericUpDown5
        '
        GetNumericUpDown8().Enabled = False
        GetNumericUpDown8().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetNumericUpDown8().Location = New System.Drawing.Point(175, 42)
        GetNumericUpDown8().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetNumericUpDown8().Name = "NumericUpDown5"
        GetNumericUpDown8().Size = New System.Drawing.Size(46, 26)
        GetNumericUpDown8().TabIndex = 4
        '
        'btnSave3
        '
        GetButton7().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GetButton7().Location = New System.Drawing.Point(701, 480)
        GetButton7().Name = "btnSave3"
        GetButton7().Size = New System.Drawing.Size(137, 33)
        GetButton7().TabIndex = 8
        GetButton7().Text = "저장 후 창 유지"
        GetButton7().UseVisualStyleBackColor = False
        '
        'btnCancle3
        '
        GetButton8().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetButton8().Location = New System.Drawing.Point(549, 480)
        GetButton8().Name = "btnCancle3"
        GetButton8().Size = New System.Drawing.Size(134, 33)
        GetButton8().TabIndex = 6
        GetButton8().Text = "저장 후 창 종료"
        GetButton8().UseVisualStyleBackColor = False
        '
        'DoublePanel1
        '
        GetContentPanel2().Controls.Add(GetRateInput())
        GetContentPanel2().Controls.Add(GetSurchargeLabel())
        GetContentPanel2().Controls.Add(GetAmountInput())
        GetContentPanel2().Controls.Add(GetCaptionLabel())
        GetContentPanel2().Controls.Add(GetLimitInput())
        GetContentPanel2().Controls.Add(GetValueLabel())
        GetContentPanel2().Controls.Add(GetUnitLabel3())
        GetContentPanel2().Controls.Add(GetRateLabel())
        GetContentPanel2().Controls.Add(GetTitleLabel2())
        GetContentPanel2().Location = New System.Drawing.Point(382, 6)
        GetContentPanel2().Name = "DoublePanel1"
        GetContentPanel2().Size = New System.Drawing.Size(456, 69)
        GetContentPanel2().TabIndex = 1
        '
        'NumberString_Text_0111
        '
        GetRateInput().AcceptsReturn = True
        GetRateInput().AcceptsTab = True
        GetRateInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetRateInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetRateInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetRateInput().Location = New System.Drawing.Point(318, 39)
        GetRateInput().MaxLength = 12
        GetRateInput().Name = "NumberString_Text_0111"
        GetRateInput().Size = New System.Drawing.Size(114, 18)
        GetRateInput().TabIndex = 125
        GetRateInput().Text = "0"
        GetRateInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetRateInput().TextNoComma = "0"
        GetRateInput().Use1000Comma = True
        GetRateInput().UseEnterKey = False
        GetRateInput().UseFloatBelowZeroSize = 2
        GetRateInput().UseFloatInput = False
        GetRateInput().UseMinusInput = True
        '
        'Label53
        '
        GetSurchargeLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetSurchargeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetSurchargeLabel().Location = New System.Drawing.Point(300, 34)
        GetSurchargeLabel().Name = "Label53"
        GetSurchargeLabel().Size = New System.Drawing.Size(146, 28)
        GetSurchargeLabel().TabIndex = 1
        '
        'txtTimeStart_Double100
        '
        GetAmountInput().AcceptsReturn = True
        GetAmountInput().AcceptsTab = True
        GetAmountInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetAmountInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetAmountInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetAmountInput().Location = New System.Drawing.Point(175, 39)
        GetAmountInput().MaxLength = 12
        GetAmountInput().Name = "txtTimeStart_Double100"
        GetAmountInput().Size = New System.Drawing.Size(114, 18)
        GetAmountInput().TabIndex = 125
        GetAmountInput().Text = "6"
        GetAmountInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetAmountInput().TextNoComma = "6"
        GetAmountInput().Use1000Comma = True
        GetAmountInput().UseEnterKey = False
        GetAmountInput().UseFloatBelowZeroSize = 2
        GetAmountInput().UseFloatInput = False
        GetAmountInput().UseMinusInput = True
        '
        'Label48
        '
        GetCaptionLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetCaptionLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetCaptionLabel().Location = New System.Drawing.Point(155, 34)
        GetCaptionLabel().Name = "Label48"
        GetCaptionLabel().Size = New System.Drawing.Size(146, 28)
        GetCaptionLabel().TabIndex = 1
        '
        'txtPriceStart_Double100
        '
        GetLimitInput().AcceptsReturn = True
        GetLimitInput().AcceptsTab = True
        GetLimitInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetLimitInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetLimitInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetLimitInput().Location = New System.Drawing.Point(MaxItemCount, 39)
        GetLimitInput().MaxLength = 12
        GetLimitInput().Name = "txtPriceStart_Double100"
        GetLimitInput().Size = New System.Drawing.Size(114, 18)
        GetLimitInput().TabIndex = 125
        GetLimitInput().Text = "1200"
        GetLimitInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetLimitInput().TextNoComma = "1200"
        GetLimitInput().Use1000Comma = True
        GetLimitInput().UseEnterKey = False
        GetLimitInput().UseFloatBelowZeroSize = 2
        GetLimitInput().UseFloatInput = False
        GetLimitInput().UseMinusInput = True
        '
        'Label46
        '
        GetValueLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetValueLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetValueLabel().Location = New System.Drawing.Point(10, 34)
        GetValueLabel().Name = "Label46"
        GetValueLabel().Size = New System.Drawing.Size(146, 28)
        GetValueLabel().TabIndex = 1
        '
        'Label44
        '
        GetUnitLabel3().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetUnitLabel3().Location = New System.Drawing.Point(300, 6)
        GetUnitLabel3().Name = "Label44"
        GetUnitLabel3().Size = New System.Drawing.Size(146, 29)
        GetUnitLabel3().TabIndex = 0
        GetUnitLabel3().Text = "금액 추가 형식"
        GetUnitLabel3().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        GetRateLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetRateLabel().Location = New System.Drawing.Point(155, 6)
        GetRateLabel().Name = "Label33"
        GetRateLabel().Size = New System.Drawing.Size(146, 29)
        GetRateLabel().TabIndex = 0
        GetRateLabel().Text = "쌍방향 설정"
        GetRateLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        GetTitleLabel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetTitleLabel2().Location = New System.Drawing.Point(10, 6)
        GetTitleLabel2().Name = "Label61"
        GetTitleLabel2().Size = New System.Drawing.Size(146, 29)
        GetTitleLabel2().TabIndex = 0
        GetTitleLabel2().Text = "편도 기본설정"
        GetTitleLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvInfo3
        '
        GetSurchargeGrid().AllowUserToAddRows = False
        GetSurchargeGrid().AllowUserToResizeRows = False
        GetSurchargeGrid().BackgroundColor = System.Drawing.Color.White
        GetSurchargeGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSurchargeGrid().Location = New System.Drawing.Point(5, 4)
        GetSurchargeGrid().Name = "dgvInfo3"
        GetSurchargeGrid().ReadOnly = True
        GetSurchargeGrid().RowHeadersVisible = False
        GetSurchargeGrid().RowTemplate.Height = 23
        GetSurchargeGrid().SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GetSurchargeGrid().Size = New System.Drawing.Size(361, 517)
        GetSurchargeGrid().TabIndex = 0
        '
        'TabPage3
        '
        GetDetailsTab().BackColor = System.Drawing.Color.White
        GetDetailsTab().Controls.Add(GetShopDataGrid())
        GetDetailsTab().Controls.Add(GetStatusLabel2())
        GetDetailsTab().Controls.Add(GetStoreSelectComboBox())
        GetDetailsTab().Controls.Add(GetApplyButton2())
        GetDetailsTab().Controls.Add(GetCancelSelectionButton())
        GetDetailsTab().Controls.Add(GetStoreSearchBox())
        GetDetailsTab().Controls.Add(GetRateGrid())
        GetDetailsTab().Controls.Add(GetDescriptionLabel())
        GetDetailsTab().Controls.Add(GetSaveButton())
        GetDetailsTab().Controls.Add(GetCancelButton())
        GetDetailsTab().Controls.Add(GetButtonPanel2())
        GetDetailsTab().Controls.Add(GetOptionsPanel2())
        GetDetailsTab().Controls.Add(GetHeaderPanel())
        GetDetailsTab().Controls.Add(GetFooterPanel2())
        GetDetailsTab().Controls.Add(GetTotalsGrid())
        GetDetailsTab().Location = New System.Drawing.Point(4, 39)
        GetDetailsTab().Name = "TabPage3"
        GetDetailsTab().Size = New System.Drawing.Size(860, 522)
        GetDetailsTab().TabIndex = 2
        GetDetailsTab().Text = "심야/할증 이외"
        '
        'dgvTimeCaption
        '
        GetShopDataGrid().AllowUserToAddRows = False
        GetShopDataGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetShopDataGrid().Location = New System.Drawing.Point(18, 367)
        GetShopDataGrid().Name = "dgvTimeCaption"
        GetShopDataGrid().RowTemplate.Height = 23
        GetShopDataGrid().Size = New System.Drawing.Size(318, 59)
        GetShopDataGrid().TabIndex = 378
        GetShopDataGrid().Visible = False
        '
        'Label3
        '
        GetStatusLabel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetStatusLabel2().Location = New System.Drawing.Point(507, 92)
        GetStatusLabel2().Name = "Label3"
        GetStatusLabel2().Size = New System.Drawing.Size(70, 24)
        GetStatusLabel2().TabIndex = 377
        GetStatusLabel2().Text = "출력 양식"
        GetStatusLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboCalFilter_0101
        '
        GetStoreSelectComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        GetStoreSelectComboBox().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetStoreSelectComboBox().FormattingEnabled = True
        GetStoreSelectComboBox().Items.AddRange(New Object() {"여정요금", "대기요금", "할증미터요금", "심야할증요금", "토요할증요금", "고속화도로 추가요금", "하차지 추가요금 1", "하차지 추가요금 2", "하차지 추가요금 3", "하차지 추가요금 4", "주말 할증요금", "주말 심야할중요금", ""})
        GetStoreSelectComboBox().Location = New System.Drawing.Point(578, 94)
        GetStoreSelectComboBox().Name = "cboCalFilter_0101"
        GetStoreSelectComboBox().Size = New System.Drawing.Size(124, 21)
        GetStoreSelectComboBox().TabIndex = 376
        '
        'btn0101save
        '
        GetApplyButton2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetApplyButton2().Location = New System.Drawing.Point(704, 90)
        GetApplyButton2().Name = "btn0101save"
        GetApplyButton2().Size = New System.Drawing.Size(134, 27)
        GetApplyButton2().TabIndex = 23
        GetApplyButton2().Text = "해당 존으로 도착하는 경우"
        GetApplyButton2().UseVisualStyleBackColor = False
        '
        'btn0101cancle
        '
        GetCancelSelectionButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        GetCancelSelectionButton().Location = New System.Drawing.Point(383, 90)
        GetCancelSelectionButton().Name = "btn0101cancle"
        GetCancelSelectionButton().Size = New System.Drawing.Size(100, 27)
        GetCancelSelectionButton().TabIndex = 21
        GetCancelSelectionButton().Text = "해당존 해제"
        GetCancelSelectionButton().UseVisualStyleBackColor = False
        '
        'Txt_Title_0101
        '
        GetStoreSearchBox().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetStoreSearchBox().Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetStoreSearchBox().HintDetails.HintFadeSpeed = 0
        GetStoreSearchBox().HintDetails.HintText = "존명칭을 입력해 주세요"
        GetStoreSearchBox().ImeMode = System.Windows.Forms.ImeMode.Hangul
        GetStoreSearchBox().Location = New System.Drawing.Point(99, 7)
        GetStoreSearchBox().Name = "Txt_Title_0101"
        GetStoreSearchBox().Size = New System.Drawing.Size(267, 22)
        GetStoreSearchBox().TabIndex = 20
        '
        'dgvZone_0101
        '
        GetRateGrid().AllowUserToAddRows = False
        GetRateGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetRateGrid().Location = New System.Drawing.Point(18, 444)
        GetRateGrid().Name = "dgvZone_0101"
        GetRateGrid().RowTemplate.Height = 23
        GetRateGrid().Size = New System.Drawing.Size(318, 59)
        GetRateGrid().TabIndex = 19
        GetRateGrid().Visible = False
        '
        'Label5
        '
        GetDescriptionLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetDescriptionLabel().Location = New System.Drawing.Point(5, 7)
        GetDescriptionLabel().Name = "Label5"
        GetDescriptionLabel().Size = New System.Drawing.Size(90, 22)
        GetDescriptionLabel().TabIndex = 17
        GetDescriptionLabel().Text = "존 명칭"
        GetDescriptionLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        GetSaveButton().Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetSaveButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSaveButton().Location = New System.Drawing.Point(702, 444)
        GetSaveButton().Name = "Button1"
        GetSaveButton().Size = New System.Drawing.Size(136, 59)
        GetSaveButton().TabIndex = 16
        GetSaveButton().Text = "설정한 블록의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "신호영역을 해제 시킴"
        GetSaveButton().UseVisualStyleBackColor = False
        '
        'Button2
        '
        GetCancelButton().Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetCancelButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetCancelButton().Location = New System.Drawing.Point(557, 444)
        GetCancelButton().Name = "Button2"
        GetCancelButton().Size = New System.Drawing.Size(134, 59)
        GetCancelButton().TabIndex = 15
        GetCancelButton().Text = "설정한 블록의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "신호영역으로 고정"
        GetCancelButton().UseVisualStyleBackColor = False
        '
        'Panel5
        '
        GetButtonPanel2().BackColor = System.Drawing.Color.White
        GetButtonPanel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetButtonPanel2().Controls.Add(GetTitleLabel3())
        GetButtonPanel2().Controls.Add(GetEnableCheckBox3())
        GetButtonPanel2().Location = New System.Drawing.Point(382, 128)
        GetButtonPanel2().Name = "Panel5"
        GetButtonPanel2().Size = New System.Drawing.Size(456, 92)
        GetButtonPanel2().TabIndex = 14
        '
        'Label10
        '
        GetTitleLabel3().AutoSize = True
        GetTitleLabel3().Location = New System.Drawing.Point(16, 41)
        GetTitleLabel3().Name = "Label10"
        GetTitleLabel3().Size = New System.Drawing.Size(253, 12)
        GetTitleLabel3().TabIndex = 4
        GetTitleLabel3().Text = "구간금액에 공제비율이 포함된 금액으로 설정"
        GetTitleLabel3().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        GetEnableCheckBox3().AutoSize = True
        GetEnableCheckBox3().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetEnableCheckBox3().Location = New System.Drawing.Point(15, 18)
        GetEnableCheckBox3().Name = ""
        GetEnableCheckBox3().Size = New System.Drawing.Size(104, 16)
        GetEnableCheckBox3().TabIndex = 3
        GetEnableCheckBox3().Text = ""
        GetEnableCheckBox3().UseVisualStyleBackColor = True
        '
        'Panel11
        '
        GetOptionsPanel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetOptionsPanel2().Controls.Add(GetRateLabel2())
        GetOptionsPanel2().Controls.Add(GetSurchargeCheckBox())
        GetOptionsPanel2().Location = New System.Drawing.Point(382, 334)
        GetOptionsPanel2().Name = "Panel11"
        GetOptionsPanel2().Size = New System.Drawing.Size(456, 92)
        GetOptionsPanel2().TabIndex = 13
        '
        'Label11
        '
        GetRateLabel2().AutoSize = True
        GetRateLabel2().Location = New System.Drawing.Point(15, 39)
        GetRateLabel2().Name = "Label11"
        GetRateLabel2().Size = New System.Drawing.Size(185, 12)
        GetRateLabel2().TabIndex = 4
        GetRateLabel2().Text = "대기시간 설정 ( (1분 당 할증) )"
        GetRateLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox11
        '
        GetSurchargeCheckBox().AutoSize = True
        GetSurchargeCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSurchargeCheckBox().Location = New System.Drawing.Point(14, 16)
        GetSurchargeCheckBox().Name = "CheckBox11"
        GetSurchargeCheckBox().Size = New System.Drawing.Size(104, 16)
        GetSurchargeCheckBox().TabIndex = 3
        GetSurchargeCheckBox().Text = "대기시간 사용"
        GetSurchargeCheckBox().UseVisualStyleBackColor = True
        '
        'Panel43
        '
        GetHeaderPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetHeaderPanel().Controls.Add(GetSaveButton2())
        GetHeaderPanel().Controls.Add(GetEditRatesButton())
        GetHeaderPanel().Controls.Add(GetActiveCheckBox())
        GetHeaderPanel().Controls.Add(GetRateUpDown())
        GetHeaderPanel().Controls.Add(GetAmountUpDown())
        GetHeaderPanel().Controls.Add(GetUnitLabel2())
        GetHeaderPanel().Controls.Add(GetNoteLabel())
        GetHeaderPanel().Controls.Add(GetStepUpDown())
        GetHeaderPanel().Controls.Add(GetSummaryLabel())
        GetHeaderPanel().Controls.Add(GetLimitUpDown())
        GetHeaderPanel().Location = New System.Drawing.Point(382, 231)
        GetHeaderPanel().Name = "Panel43"
        GetHeaderPanel().Size = New System.Drawing.Size(456, 92)
        GetHeaderPanel().TabIndex = 11
        '
        'Button22
        '
        GetSaveButton2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSaveButton2().Location = New System.Drawing.Point(336, 23)
        GetSaveButton2().Name = "Button22"
        GetSaveButton2().Size = New System.Drawing.Size(95, 52)
        GetSaveButton2().TabIndex = 7
        GetSaveButton2().Text = "일반취소로 변경"
        GetSaveButton2().UseVisualStyleBackColor = False
        GetSaveButton2().Visible = False
        '
        'Button20
        '
        GetEditRatesButton().Location = New System.Drawing.Point(336, 23)
        GetEditRatesButton().Name = "Button20"
        GetEditRatesButton().Size = New System.Drawing.Size(95, 52)
        GetEditRatesButton().TabIndex = 6
        GetEditRatesButton().Text = "취소요금 설정"
        GetEditRatesButton().UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        GetActiveCheckBox().AutoSize = True
        GetActiveCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetActiveCheckBox().Location = New System.Drawing.Point(13, 14)
        GetActiveCheckBox().Name = "CheckBox17"
        GetActiveCheckBox().Size = New System.Drawing.Size(104, 16)
        GetActiveCheckBox().TabIndex = 3
        GetActiveCheckBox().Text = "해지요금 지급비율 설정"
        GetActiveCheckBox().UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        GetRateUpDown().Enabled = False
        GetRateUpDown().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetRateUpDown().Location = New System.Drawing.Point(13, 42)
        GetRateUpDown().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetRateUpDown().Name = "NumericUpDown10"
        GetRateUpDown().Size = New System.Drawing.Size(50, 26)
        GetRateUpDown().TabIndex = 1
        '
        'NumericUpDown11
        '
        GetAmountUpDown().Enabled = False
        GetAmountUpDown().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetAmountUpDown().Increment = New Decimal(New Integer() {5, 0, 0, 0})
        GetAmountUpDown().Location = New System.Drawing.Point(88, 42)
        GetAmountUpDown().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetAmountUpDown().Name = "NumericUpDown11"
        GetAmountUpDown().Size = New System.Drawing.Size(48, 26)
        GetAmountUpDown().TabIndex = 2
        '
        'Label36
        '
        GetUnitLabel2().AutoSize = True
        GetUnitLabel2().Location = New System.Drawing.Point(242, 51)
        GetUnitLabel2().Name = "Label36"
        GetUnitLabel2().Size = New System.Drawing.Size(17, 12)
        GetUnitLabel2().TabIndex = 5
        GetUnitLabel2().Text = "초"
        '
        'Label39
        '
        GetNoteLabel().AutoSize = True
        GetNoteLabel().Location = New System.Drawing.Point(148, 51)
        GetNoteLabel().Name = "Label39"
        GetNoteLabel().Size = New System.Drawing.Size(14, 12)
        GetNoteLabel().TabIndex = 5
        GetNoteLabel().Text = ""
        '
        'NumericUpDown9
        '
        GetStepUpDown().Enabled = False
        GetStepUpDown().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetStepUpDown().Location = New System.Drawing.Point(260, 42)
        GetStepUpDown().Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        GetStepUpDown().Name = "NumericUpDown9"
        GetStepUpDown().Size = New System.Drawing.Size(48, 26)
        GetStepUpDown().TabIndex = 5
        '
        'Label43
        '
        GetSummaryLabel().AutoSize = True
        GetSummaryLabel().Location = New System.Drawing.Point(65, 51)
        GetSummaryLabel().Name = "Label43"
        GetSummaryLabel().Size = New System.Drawing.Size(17, 12)
        GetSummaryLabel().TabIndex = 5
        GetSummaryLabel().Text = "분"
        '
        'NumericUpDown12
        '
        GetLimitUpDown().Enabled = False
        GetLimitUpDown().Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetLimitUpDown().Location = New System.Drawing.Point(195, 42)
        GetLimitUpDown().Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        GetLimitUpDown().Name = "NumericUpDown12"
        GetLimitUpDown().Size = New System.Drawing.Size(46, 26)
        GetLimitUpDown().TabIndex = 4
        '
        'Panel41
        '
        GetFooterPanel2().Controls.Add(GetMaxInput())
        GetFooterPanel2().Controls.Add(GetBaseInput())
        GetFooterPanel2().Controls.Add(GetPercentLabel())
        GetFooterPanel2().Controls.Add(GetRangeLabel())
        GetFooterPanel2().Controls.Add(GetOffsetInput())
        GetFooterPanel2().Controls.Add(GetPrefixLabel())
        GetFooterPanel2().Controls.Add(GetSuffixLabel())
        GetFooterPanel2().Controls.Add(GetHintLabel2())
        GetFooterPanel2().Controls.Add(GetErrorLabel())
        GetFooterPanel2().Location = New System.Drawing.Point(382, 6)
        GetFooterPanel2().Name = "Panel41"
        GetFooterPanel2().Size = New System.Drawing.Size(456, 69)
        GetFooterPanel2().TabIndex = 2
        '
        'txtKMStart_Long100
        '
        GetMaxInput().AcceptsReturn = True
        GetMaxInput().AcceptsTab = True
        GetMaxInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetMaxInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetMaxInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetMaxInput().Location = New System.Drawing.Point(175, 39)
        GetMaxInput().MaxLength = 12
        GetMaxInput().Name = "txtKMStart_Long100"
        GetMaxInput().Size = New System.Drawing.Size(114, 18)
        GetMaxInput().TabIndex = 125
        GetMaxInput().Text = "0"
        GetMaxInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetMaxInput().TextNoComma = "0"
        GetMaxInput().Use1000Comma = True
        GetMaxInput().UseEnterKey = False
        GetMaxInput().UseFloatBelowZeroSize = 2
        GetMaxInput().UseFloatInput = False
        GetMaxInput().UseMinusInput = True
        '
        'txtPriceAdd_Long100
        '
        GetBaseInput().AcceptsReturn = True
        GetBaseInput().AcceptsTab = True
        GetBaseInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetBaseInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetBaseInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetBaseInput().Location = New System.Drawing.Point(318, 39)
        GetBaseInput().MaxLength = 12
        GetBaseInput().Name = "txtPriceAdd_Long100"
        GetBaseInput().Size = New System.Drawing.Size(114, 18)
        GetBaseInput().TabIndex = 125
        GetBaseInput().Text = "100"
        GetBaseInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetBaseInput().TextNoComma = "100"
        GetBaseInput().Use1000Comma = True
        GetBaseInput().UseEnterKey = False
        GetBaseInput().UseFloatBelowZeroSize = 2
        GetBaseInput().UseFloatInput = False
        GetBaseInput().UseMinusInput = True
        '
        'Label158
        '
        GetPercentLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetPercentLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetPercentLabel().Location = New System.Drawing.Point(300, 34)
        GetPercentLabel().Name = "Label158"
        GetPercentLabel().Size = New System.Drawing.Size(146, 28)
        GetPercentLabel().TabIndex = 1
        '
        'Label52
        '
        GetRangeLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetRangeLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetRangeLabel().Location = New System.Drawing.Point(155, 34)
        GetRangeLabel().Name = "Label52"
        GetRangeLabel().Size = New System.Drawing.Size(146, 28)
        GetRangeLabel().TabIndex = 1
        '
        'txtPriceStart_Long100
        '
        GetOffsetInput().AcceptsReturn = True
        GetOffsetInput().AcceptsTab = True
        GetOffsetInput().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetOffsetInput().BorderStyle = System.Windows.Forms.BorderStyle.None
        GetOffsetInput().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetOffsetInput().Location = New System.Drawing.Point(MaxItemCount, 39)
        GetOffsetInput().MaxLength = 12
        GetOffsetInput().Name = "txtPriceStart_Long100"
        GetOffsetInput().Size = New System.Drawing.Size(114, 18)
        GetOffsetInput().TabIndex = 125
        GetOffsetInput().Text = "1300"
        GetOffsetInput().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GetOffsetInput().TextNoComma = "1300"
        GetOffsetInput().Use1000Comma = True
        GetOffsetInput().UseEnterKey = False
        GetOffsetInput().UseFloatBelowZeroSize = 2
        GetOffsetInput().UseFloatInput = False
        GetOffsetInput().UseMinusInput = True
        '
        'Label130
        '
        GetPrefixLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        GetPrefixLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetPrefixLabel().Location = New System.Drawing.Point(10, 34)
        GetPrefixLabel().Name = "Label130"
        GetPrefixLabel().Size = New System.Drawing.Size(146, 28)
        GetPrefixLabel().TabIndex = 1
        '
        'Label156
        '
        GetSuffixLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetSuffixLabel().Location = New System.Drawing.Point(300, 6)
        GetSuffixLabel().Name = "Label156"
        GetSuffixLabel().Size = New System.Drawing.Size(146, 29)
        GetSuffixLabel().TabIndex = 0
        GetSuffixLabel().Text = "단위 KM"
        GetSuffixLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        GetHintLabel2().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetHintLabel2().Location = New System.Drawing.Point(10, 6)
        GetHintLabel2().Name = "Label68"
        GetHintLabel2().Size = New System.Drawing.Size(146, 29)
        GetHintLabel2().TabIndex = 0
        GetHintLabel2().Text = "전체 설정"
        GetHintLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        GetErrorLabel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        GetErrorLabel().Location = New System.Drawing.Point(155, 6)
        GetErrorLabel().Name = "Label154"
        GetErrorLabel().Size = New System.Drawing.Size(146, 29)
        GetErrorLabel().TabIndex = 0
        GetErrorLabel().Text = "시작 금액"
        GetErrorLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvZoneInfo
        '
        GetTotalsGrid().AllowUserToAddRows = False
        GetTotalsGrid().AllowUserToResizeRows = False
        GetTotalsGrid().Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GetTotalsGrid().BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTotalsGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        GetTotalsGrid().ColumnHeadersHeight = 28
        GetTotalsGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        GetTotalsGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {GetNameColumn(), GetCodeColumn(), GetStartColumn(), GetEndColumn(), GetRateColumn(), GetSurchargeColumn(), GetUnitColumn(), GetMemoColumn(), GetValueColumn(), GetIndexColumn(), GetTotalColumn(), GetDiscountColumn(), GetLabelColumn()})
        GetTotalsGrid().Location = New System.Drawing.Point(5, 35)
        GetTotalsGrid().Name = "dgvZoneInfo"
        GetTotalsGrid().ReadOnly = True
        GetTotalsGrid().RowHeadersVisible = False
        GetTotalsGrid().RowTemplate.Height = 23
        GetTotalsGrid().SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GetTotalsGrid().Size = New System.Drawing.Size(361, 484)
        GetTotalsGrid().TabIndex = 1
        '
        GetNameColumn().HeaderText = ""
        GetNameColumn().Name = ""
        GetNameColumn().ReadOnly = True
        GetNameColumn().Width = 60
        '
        GetCodeColumn().HeaderText = ""
        GetCodeColumn().Name = ""
        GetCodeColumn().ReadOnly = True
        GetCodeColumn().Width = 350
        '
        GetStartColumn().HeaderText = ""
        GetStartColumn().Name = ""
        GetStartColumn().ReadOnly = True
        GetStartColumn().Visible = False
        '
        GetEndColumn().HeaderText = ""
        GetEndColumn().Name = ""
        GetEndColumn().ReadOnly = True
        GetEndColumn().Visible = False
        '
        GetRateColumn().HeaderText = ""
        GetRateColumn().Name = ""
        GetRateColumn().ReadOnly = True
        GetRateColumn().Visible = False
        '
        GetSurchargeColumn().HeaderText = ""
        GetSurchargeColumn().Name = ""
        GetSurchargeColumn().ReadOnly = True
        GetSurchargeColumn().Visible = False
        '
        GetUnitColumn().HeaderText = ""
        GetUnitColumn().Name = ""
        GetUnitColumn().ReadOnly = True
        GetUnitColumn().Visible = False
        '
        GetMemoColumn().HeaderText = ""
        GetMemoColumn().Name = ""
        GetMemoColumn().ReadOnly = True
        GetMemoColumn().Visible = False
        '
        GetValueColumn().HeaderText = ""
        GetValueColumn().Name = ""
        GetValueColumn().ReadOnly = True
        GetValueColumn().Visible = False
        '
        GetIndexColumn().HeaderText = ""
        GetIndexColumn().Name = ""
        GetIndexColumn().ReadOnly = True
        GetIndexColumn().Visible = False
        '
        GetTotalColumn().HeaderText = ""
        GetTotalColumn().Name = ""
        GetTotalColumn().ReadOnly = True
        GetTotalColumn().Visible = False
        '
        GetDiscountColumn().HeaderText = ""
        GetDiscountColumn().Name = ""
        GetDiscountColumn().ReadOnly = True
        GetDiscountColumn().Visible = False
        '
        GetLabelColumn().HeaderText = ""
        GetLabelColumn().Name = ""
        GetLabelColumn().ReadOnly = True
        GetLabelColumn().Visible = False
        '
        'ImageList1
        '
        GetImageList1().ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        GetImageList1().ImageSize = New System.Drawing.Size(32, 32)
        GetImageList1().TransparentColor = System.Drawing.Color.Transparent
        '
        'dgvAddCaption
        '
        GetStoreListGrid().AllowUserToAddRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetStoreListGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        GetStoreListGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GetStoreListGrid().DefaultCellStyle = DataGridViewCellStyle10
        GetStoreListGrid().Location = New System.Drawing.Point(401, 7)
        GetStoreListGrid().Name = "dgvAddCaption"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetStoreListGrid().RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        GetStoreListGrid().RowHeadersVisible = False
        GetStoreListGrid().RowTemplate.Height = 23
        GetStoreListGrid().Size = New System.Drawing.Size(484, 41)
        GetStoreListGrid().TabIndex = 58
        GetStoreListGrid().Visible = False
        '
        'Label63
        '
        GetSuffixLabel2().Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GetSuffixLabel2().Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        GetSuffixLabel2().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        GetSuffixLabel2().Location = New System.Drawing.Point(752, 7)
        GetSuffixLabel2().Name = "Label63"
        GetSuffixLabel2().Size = New System.Drawing.Size(124, MaxItemCount)
        GetSuffixLabel2().TabIndex = 8
        GetSuffixLabel2().Text = "위/아래로 조절 가능"
        GetSuffixLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm__0_설정_방식_할증설정하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(883, 584)
        Me.Controls.Add(GetStoreListGrid())
        Me.Controls.Add(GetSuffixLabel2())
        Me.Controls.Add(GetTabControl1())
        Me.KeyPreview = True
        Me.Name = "frm__0_설정_방식_할증설정하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "방식/옵션설정 > 주간,심야할증 요금 설정"
        CType(GetNumericUpDown2(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown3(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown4(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown1(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown5(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTabControl1().ResumeLayout(False)
        GetTabPage1().ResumeLayout(False)
        GetTabPage1().PerformLayout()
        GetContentPanel().ResumeLayout(False)
        GetContentPanel().PerformLayout()
        GetGridPanel().ResumeLayout(False)
        GetGridPanel().PerformLayout()
        CType(GetSurchargeGrid2(), System.ComponentModel.ISupportInitialize).EndInit()
        GetButtonPanel().ResumeLayout(False)
        GetButtonPanel().PerformLayout()
        GetTailPanel().ResumeLayout(False)
        GetTailPanel().PerformLayout()
        CType(GetDetailGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetHeaderPanel2().ResumeLayout(False)
        GetHeaderPanel2().PerformLayout()
        GetTabPage2().ResumeLayout(False)
        GetActionPanel().ResumeLayout(False)
        GetActionPanel().PerformLayout()
        GetOptionsPanel().ResumeLayout(False)
        GetOptionsPanel().PerformLayout()
        GetFooterPanel().ResumeLayout(False)
        GetFooterPanel().PerformLayout()
        GetInputPanel().ResumeLayout(False)
        GetInputPanel().PerformLayout()
        CType(GetNumericUpDown9(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown7(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown6(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetNumericUpDown8(), System.ComponentModel.ISupportInitialize).EndInit()
        GetContentPanel2().ResumeLayout(False)
        GetContentPanel2().PerformLayout()
        CType(GetSurchargeGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetDetailsTab().ResumeLayout(False)
        GetDetailsTab().PerformLayout()
        CType(GetShopDataGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetRateGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetButtonPanel2().ResumeLayout(False)
        GetButtonPanel2().PerformLayout()
        GetOptionsPanel2().ResumeLayout(False)
        GetOptionsPanel2().PerformLayout()
        GetHeaderPanel().ResumeLayout(False)
        GetHeaderPanel().PerformLayout()
        CType(GetRateUpDown(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetAmountUpDown(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetStepUpDown(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetLimitUpDown(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFooterPanel2().ResumeLayout(False)
        GetFooterPanel2().PerformLayout()
        CType(GetTotalsGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetStoreListGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
