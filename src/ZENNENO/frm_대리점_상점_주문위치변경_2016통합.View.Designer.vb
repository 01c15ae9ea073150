' Designer code of frm_대리점_상점_주문위치변경_2016통합 beside its InitializeComponent: the controls its files declare and use
' that InitializeComponent does not create are created here, named and laid out plainly to the right of the form's own ones.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeAddedControls()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me._keyDaButton = New System.Windows.Forms.Button()
        Me._keyRaButton = New System.Windows.Forms.Button()
        Me._keyMaButton = New System.Windows.Forms.Button()
        Me._keyBaButton = New System.Windows.Forms.Button()
        Me._keyAButton = New System.Windows.Forms.Button()
        Me._keyBButton = New System.Windows.Forms.Button()
        Me._keyCButton = New System.Windows.Forms.Button()
        Me._keyDButton = New System.Windows.Forms.Button()
        Me._keyEButton = New System.Windows.Forms.Button()
        Me._keyFButton = New System.Windows.Forms.Button()
        Me._keyGButton = New System.Windows.Forms.Button()
        Me._keySingleButton = New System.Windows.Forms.Button()
        Me._keyHouseButton = New System.Windows.Forms.Button()
        Me._keyFrontButton = New System.Windows.Forms.Button()
        Me._keyLeftButton = New System.Windows.Forms.Button()
        Me._keyCenterButton = New System.Windows.Forms.Button()
        Me._keyRightButton = New System.Windows.Forms.Button()
        Me._keyBackButton = New System.Windows.Forms.Button()
        Me._keyRearButton = New System.Windows.Forms.Button()
        Me._keyLastHouseButton = New System.Windows.Forms.Button()
        Me._keyBasementButton = New System.Windows.Forms.Button()
        Me._keyOutsideButton = New System.Windows.Forms.Button()
        Me._keySecondButton = New System.Windows.Forms.Button()
        Me._keySpaceButton = New System.Windows.Forms.Button()
        Me._keyCircleButton = New System.Windows.Forms.Button()
        Me._keySharpButton = New System.Windows.Forms.Button()
        Me._keyStarButton = New System.Windows.Forms.Button()
        Me._couponPayCheck = New System.Windows.Forms.CheckBox()
        Me.prepaidCheck = New System.Windows.Forms.CheckBox()
        Me.searchButton2 = New System.Windows.Forms.Button()
        Me.searchAgainButton = New System.Windows.Forms.Button()
        Me.agencyCallPanel = New System.Windows.Forms.Panel()
        Me.dataGridView1 = New System.Windows.Forms.DataGridView()
        Me.locationGrid2 = New System.Windows.Forms.DataGridView()
        Me.placeNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.storeNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.longitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.etc1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selectedDongNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selectedInitialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmpGrid = New System.Windows.Forms.DataGridView()
        Me.newCustomerPanel = New System.Windows.Forms.Panel()
        Me.panel14 = New System.Windows.Forms.Panel()
        Me.webBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.favoriteAddressGrid = New System.Windows.Forms.DataGridView()
        Me.driverGrid = New System.Windows.Forms.DataGridView()
        Me.fixedFarePanel = New System.Windows.Forms.Panel()
        Me.dealerPanel = New System.Windows.Forms.Panel()
        Me.otherRadio = New System.Windows.Forms.RadioButton()
        Me.bankRadio = New System.Windows.Forms.RadioButton()
        Me.lodgingRadio = New System.Windows.Forms.RadioButton()
        Me.hospitalRadio = New System.Windows.Forms.RadioButton()
        Me.searchMapBrowser = New System.Windows.Forms.WebBrowser()
        Me.yearRadio = New System.Windows.Forms.RadioButton()
        Me.officeRadio = New System.Windows.Forms.RadioButton()
        Me.apartmentRadio = New System.Windows.Forms.RadioButton()
        Me.allRadio = New System.Windows.Forms.RadioButton()
        Me.gaPanel = New System.Windows.Forms.Panel()
        Me.gaButton = New System.Windows.Forms.Button()
        Me.aButton = New System.Windows.Forms.Button()
        Me._favoriteGrid = New System.Windows.Forms.DataGridView()
        Me._destinationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._fareColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._beforeSurchargeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._favoriteLatColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._favoriteLngColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._fareTabControl = New System.Windows.Forms.TabControl()
        Me._designatedFareTab = New System.Windows.Forms.TabPage()
        Me._fixedFareDestButton = New System.Windows.Forms.Button()
        Me._initButtonPanel = New System.Windows.Forms.Panel()
        Me._fixedDestBox = New System.Windows.Forms.TextBox()
        Me._mapBrowser2 = New System.Windows.Forms.WebBrowser()
        Me._addressSearchBox = New TextBoxHint()
        Me._deliveryAreaCombo = New System.Windows.Forms.ComboBox()
        Me._mapSearchButton2 = New System.Windows.Forms.Button()
        Me._timeLabel = New System.Windows.Forms.Label()
        Me._dongAddressPanel = New System.Windows.Forms.Panel()
        Me._num1Button = New System.Windows.Forms.Button()
        Me._num6Button = New System.Windows.Forms.Button()
        Me._num2Button = New System.Windows.Forms.Button()
        Me._num7Button = New System.Windows.Forms.Button()
        Me._num3Button = New System.Windows.Forms.Button()
        Me._num8Button = New System.Windows.Forms.Button()
        Me._num4Button = New System.Windows.Forms.Button()
        Me._num9Button = New System.Windows.Forms.Button()
        Me._num5Button = New System.Windows.Forms.Button()
        Me._num0Button = New System.Windows.Forms.Button()
        Me._numMButton = New System.Windows.Forms.Button()
        Me._backToPanelButton = New System.Windows.Forms.Button()
        Me._numBkButton = New System.Windows.Forms.Button()
        Me._initialSearchColumn = New DataGridViewTextBoxColumn()
        Me._orderTabControl = New TabControl()
        Me._deliveryAgentTab = New TabPage()
        Me._dataGridView2 = New DataGridView()
        Me._apartmentSearchGrid = New DataGridView()
        Me._confirmLabel = New Label()
        Me._assignLabel = New Label()
        Me._changeAssignLabel = New Label()
        Me._previousLocationLabel = New Label()
        Me._previousLocationLabel1 = New Label()
        Me._label2 = New Label()
        Me._changeTimeLabel = New Label()
        Me._label1 = New Label()
        Me._changeCallCompanyLabel = New Label()
        Me._label4 = New Label()
        Me._previousFareLabel = New Label()
        Me._cashCallButton2020 = New Button()
        Me._prepaidCallButton2020 = New Button()
        Me._label3 = New Label()
        Me._paymentAmountInput = New NumberInputControl.NumberInput()
        Me._label5 = New Label()
        Me._cashCallRadio = New RadioButton()
        Me._cardCallRadio = New RadioButton()
        Me._prepaidCallRadio = New RadioButton()
        Me.dgv_상점List = New DataGridView()
        Me.FixedRateGrid = New DataGridView()
        Me.GetDongGrid = New DataGridView()
        Me.주소검색그리드선택 = New DataGridView()
        Me.cmb_동선택 = New ComboBox()
        Me.cmb_동선택_text = New ComboBox()
        Me.cb_도시선택 = New ComboBox()
        Me.cbo동구분 = New ComboBox()
        Me.DongComboBox = New ComboBox()
        Me.GetAreaComboBox = New ComboBox()
        Me.DestinationDongComboBox = New ComboBox()
        Me.RegionComboBox = New ComboBox()
        Me.cmb_지역선택 = New ComboBox()
        Me.TextBox_지번위치검색 = New ComboBox()
        Me.cmb_세부설정확인 = New ComboBox()
        Me.cmb지역그룹 = New ComboBox()
        Me.cmb_Eup_myun = New ComboBox()
        Me.cmb_수발주타입 = New ComboBox()
        Me.tb직접검색 = New TextBox()
        Me.ShortCodeTextBox = New TextBox()
        Me.DestinationAmountTextBox = New TextBox()
        Me.AddressTextBox = New TextBox()
        Me.GetRegionInput = New TextBox()
        Me.DestinationLotNumberTextBox = New TextBox()
        Me.txt출발지_상호 = New TextBox()
        Me.tbID = New TextBox()
        Me.TextBox_동선택 = New TextBox()
        Me.tb상점주소 = New TextBox()
        Me.DetailInputTextBox = New TextBox()
        Me.txt_출발주소 = New TextBox()
        Me.PlaceTextBox = New TextBox()
        Me.TextBox9 = New TextBox()
        Me.txt_지역명 = New TextBox()
        Me.AddressDetailTextBox = New TextBox()
        Me.txt_지번주소 = New TextBox()
        Me.GetRegionSelector = New TextBox()
        Me.txt_기사수수료 = New TextBox()
        Me.GetNameTextBox = New TextBox()
        Me.GetDetailTextBox = New TextBox()
        Me.tb번지_좌측기준_좌측입력란1 = New TextBox()
        Me.tbPass = New TextBox()
        Me.tbsangID = New TextBox()
        Me.MapPanel = New Panel()
        Me.p_배치패널 = New Panel()
        Me.p_그리드상단탭 = New Panel()
        Me.CategoryListPanel = New Panel()
        Me.p_그리드패널 = New Panel()
        Me.ListContainerPanel = New Panel()
        Me.DongPlacePanel = New Panel()
        Me.MapContainerPanel = New Panel()
        Me.NBF_PANEL = New Panel()
        Me.pnl도로명선택 = New Panel()
        Me.pnl지역선택 = New Panel()
        Me.MapContainer = New Panel()
        Me.pnl상점명검색 = New Panel()
        Me.pnl출발지변경하기 = New Panel()
        Me.AddressSearchPanel = New Panel()
        Me.GetActivatePanel = New Panel()
        Me.Panel_외부주소 = New Panel()
        Me.GetDeliveryAreaGroup = New GroupBox()
        Me.MapLocationButton = New Button()
        Me.btnRightToLeft = New Button()
        Me.RegionSelectButton = New Button()
        Me.btn_지도타입_적용방식1 = New Button()
        Me.btn_지도타입_적용방식4 = New Button()
        Me.btn_지도타입_적용방식9 = New Button()
        Me.btn_지도타입_적용방식17 = New Button()
        Me.btn_지도타입_적용방식23 = New Button()
        Me.btn_지도타입_적용방식32 = New Button()
        Me.GetAddressSearchButton = New Button()
        Me.GetInteractiveMapButton = New Button()
        Me.btn_guyek_select1 = New Button()
        Me.btn_guyek_select2 = New Button()
        Me.btn_추가내용 = New Button()
        Me.click_Change = New Button()
        Me.lbl_Bunmu_row_length = New Label()
        Me.dt_date = New DateTimePicker()
        Me.CheckBox30 = New CheckBox()
        Me.SuspendLayout()
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Text = "Title"
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Size = New System.Drawing.Size(100, 20)
        Me.TitleLabel.Location = New System.Drawing.Point(404, 4)
        Me.Controls.Add(Me.TitleLabel)
        Me._keyDaButton.Name = "_keyDaButton"
        Me._keyDaButton.Text = "keyDa"
        Me._keyDaButton.Size = New System.Drawing.Size(75, 30)
        Me._keyDaButton.Location = New System.Drawing.Point(508, 4)
        Me.Controls.Add(Me._keyDaButton)
        Me._keyRaButton.Name = "_keyRaButton"
        Me._keyRaButton.Text = "keyRa"
        Me._keyRaButton.Size = New System.Drawing.Size(75, 30)
        Me._keyRaButton.Location = New System.Drawing.Point(587, 4)
        Me.Controls.Add(Me._keyRaButton)
        Me._keyMaButton.Name = "_keyMaButton"
        Me._keyMaButton.Text = "keyMa"
        Me._keyMaButton.Size = New System.Drawing.Size(75, 30)
        Me._keyMaButton.Location = New System.Drawing.Point(666, 4)
        Me.Controls.Add(Me._keyMaButton)
        Me._keyBaButton.Name = "_keyBaButton"
        Me._keyBaButton.Text = "keyBa"
        Me._keyBaButton.Size = New System.Drawing.Size(75, 30)
        Me._keyBaButton.Location = New System.Drawing.Point(745, 4)
        Me.Controls.Add(Me._keyBaButton)
        Me._keyAButton.Name = "_keyAButton"
        Me._keyAButton.Text = "keyA"
        Me._keyAButton.Size = New System.Drawing.Size(75, 30)
        Me._keyAButton.Location = New System.Drawing.Point(824, 4)
        Me.Controls.Add(Me._keyAButton)
        Me._keyBButton.Name = "_keyBButton"
        Me._keyBButton.Text = "keyB"
        Me._keyBButton.Size = New System.Drawing.Size(75, 30)
        Me._keyBButton.Location = New System.Drawing.Point(903, 4)
        Me.Controls.Add(Me._keyBButton)
        Me._keyCButton.Name = "_keyCButton"
        Me._keyCButton.Text = "keyC"
        Me._keyCButton.Size = New System.Drawing.Size(75, 30)
        Me._keyCButton.Location = New System.Drawing.Point(982, 4)
        Me.Controls.Add(Me._keyCButton)
        Me._keyDButton.Name = "_keyDButton"
        Me._keyDButton.Text = "keyD"
        Me._keyDButton.Size = New System.Drawing.Size(75, 30)
        Me._keyDButton.Location = New System.Drawing.Point(1061, 4)
        Me.Controls.Add(Me._keyDButton)
        Me._keyEButton.Name = "_keyEButton"
        Me._keyEButton.Text = "keyE"
        Me._keyEButton.Size = New System.Drawing.Size(75, 30)
        Me._keyEButton.Location = New System.Drawing.Point(1140, 4)
        Me.Controls.Add(Me._keyEButton)
        Me._keyFButton.Name = "_keyFButton"
        Me._keyFButton.Text = "keyF"
        Me._keyFButton.Size = New System.Drawing.Size(75, 30)
        Me._keyFButton.Location = New System.Drawing.Point(404, 38)
        Me.Controls.Add(Me._keyFButton)
        Me._keyGButton.Name = "_keyGButton"
        Me._keyGButton.Text = "keyG"
        Me._keyGButton.Size = New System.Drawing.Size(75, 30)
        Me._keyGButton.Location = New System.Drawing.Point(483, 38)
        Me.Controls.Add(Me._keyGButton)
        Me._keySingleButton.Name = "_keySingleButton"
        Me._keySingleButton.Text = "keySingle"
        Me._keySingleButton.Size = New System.Drawing.Size(75, 30)
        Me._keySingleButton.Location = New System.Drawing.Point(562, 38)
        Me.Controls.Add(Me._keySingleButton)
        Me._keyHouseButton.Name = "_keyHouseButton"
        Me._keyHouseButton.Text = "keyHouse"
        Me._keyHouseButton.Size = New System.Drawing.Size(75, 30)
        Me._keyHouseButton.Location = New System.Drawing.Point(641, 38)
        Me.Controls.Add(Me._keyHouseButton)
        Me._keyFrontButton.Name = "_keyFrontButton"
        Me._keyFrontButton.Text = "keyFront"
        Me._keyFrontButton.Size = New System.Drawing.Size(75, 30)
        Me._keyFrontButton.Location = New System.Drawing.Point(720, 38)
        Me.Controls.Add(Me._keyFrontButton)
        Me._keyLeftButton.Name = "_keyLeftButton"
        Me._keyLeftButton.Text = "keyLeft"
        Me._keyLeftButton.Size = New System.Drawing.Size(75, 30)
        Me._keyLeftButton.Location = New System.Drawing.Point(799, 38)
        Me.Controls.Add(Me._keyLeftButton)
        Me._keyCenterButton.Name = "_keyCenterButton"
        Me._keyCenterButton.Text = "keyCenter"
        Me._keyCenterButton.Size = New System.Drawing.Size(75, 30)
        Me._keyCenterButton.Location = New System.Drawing.Point(878, 38)
        Me.Controls.Add(Me._keyCenterButton)
        Me._keyRightButton.Name = "_keyRightButton"
        Me._keyRightButton.Text = "keyRight"
        Me._keyRightButton.Size = New System.Drawing.Size(75, 30)
        Me._keyRightButton.Location = New System.Drawing.Point(957, 38)
        Me.Controls.Add(Me._keyRightButton)
        Me._keyBackButton.Name = "_keyBackButton"
        Me._keyBackButton.Text = "keyBack"
        Me._keyBackButton.Size = New System.Drawing.Size(75, 30)
        Me._keyBackButton.Location = New System.Drawing.Point(1036, 38)
        Me.Controls.Add(Me._keyBackButton)
        Me._keyRearButton.Name = "_keyRearButton"
        Me._keyRearButton.Text = "keyRear"
        Me._keyRearButton.Size = New System.Drawing.Size(75, 30)
        Me._keyRearButton.Location = New System.Drawing.Point(1115, 38)
        Me.Controls.Add(Me._keyRearButton)
        Me._keyLastHouseButton.Name = "_keyLastHouseButton"
        Me._keyLastHouseButton.Text = "keyLastHouse"
        Me._keyLastHouseButton.Size = New System.Drawing.Size(75, 30)
        Me._keyLastHouseButton.Location = New System.Drawing.Point(404, 72)
        Me.Controls.Add(Me._keyLastHouseButton)
        Me._keyBasementButton.Name = "_keyBasementButton"
        Me._keyBasementButton.Text = "keyBasement"
        Me._keyBasementButton.Size = New System.Drawing.Size(75, 30)
        Me._keyBasementButton.Location = New System.Drawing.Point(483, 72)
        Me.Controls.Add(Me._keyBasementButton)
        Me._keyOutsideButton.Name = "_keyOutsideButton"
        Me._keyOutsideButton.Text = "keyOutside"
        Me._keyOutsideButton.Size = New System.Drawing.Size(75, 30)
        Me._keyOutsideButton.Location = New System.Drawing.Point(562, 72)
        Me.Controls.Add(Me._keyOutsideButton)
        Me._keySecondButton.Name = "_keySecondButton"
        Me._keySecondButton.Text = "keySecond"
        Me._keySecondButton.Size = New System.Drawing.Size(75, 30)
        Me._keySecondButton.Location = New System.Drawing.Point(641, 72)
        Me.Controls.Add(Me._keySecondButton)
        Me._keySpaceButton.Name = "_keySpaceButton"
        Me._keySpaceButton.Text = "keySpace"
        Me._keySpaceButton.Size = New System.Drawing.Size(75, 30)
        Me._keySpaceButton.Location = New System.Drawing.Point(720, 72)
        Me.Controls.Add(Me._keySpaceButton)
        Me._keyCircleButton.Name = "_keyCircleButton"
        Me._keyCircleButton.Text = "keyCircle"
        Me._keyCircleButton.Size = New System.Drawing.Size(75, 30)
        Me._keyCircleButton.Location = New System.Drawing.Point(799, 72)
        Me.Controls.Add(Me._keyCircleButton)
        Me._keySharpButton.Name = "_keySharpButton"
        Me._keySharpButton.Text = "keySharp"
        Me._keySharpButton.Size = New System.Drawing.Size(75, 30)
        Me._keySharpButton.Location = New System.Drawing.Point(878, 72)
        Me.Controls.Add(Me._keySharpButton)
        Me._keyStarButton.Name = "_keyStarButton"
        Me._keyStarButton.Text = "keyStar"
        Me._keyStarButton.Size = New System.Drawing.Size(75, 30)
        Me._keyStarButton.Location = New System.Drawing.Point(957, 72)
        Me.Controls.Add(Me._keyStarButton)
        Me._couponPayCheck.Name = "_couponPayCheck"
        Me._couponPayCheck.Text = "couponPay"
        Me._couponPayCheck.Size = New System.Drawing.Size(120, 24)
        Me._couponPayCheck.Location = New System.Drawing.Point(1036, 72)
        Me.Controls.Add(Me._couponPayCheck)
        Me.prepaidCheck.Name = "prepaidCheck"
        Me.prepaidCheck.Text = "prepaid"
        Me.prepaidCheck.Size = New System.Drawing.Size(120, 24)
        Me.prepaidCheck.Location = New System.Drawing.Point(404, 106)
        Me.Controls.Add(Me.prepaidCheck)
        Me.searchButton2.Name = "searchButton2"
        Me.searchButton2.Text = "search"
        Me.searchButton2.Size = New System.Drawing.Size(75, 30)
        Me.searchButton2.Location = New System.Drawing.Point(528, 106)
        Me.Controls.Add(Me.searchButton2)
        Me.searchAgainButton.Name = "searchAgainButton"
        Me.searchAgainButton.Text = "searchAgain"
        Me.searchAgainButton.Size = New System.Drawing.Size(75, 30)
        Me.searchAgainButton.Location = New System.Drawing.Point(607, 106)
        Me.Controls.Add(Me.searchAgainButton)
        Me.agencyCallPanel.Name = "agencyCallPanel"
        Me.agencyCallPanel.Size = New System.Drawing.Size(320, 40)
        Me.agencyCallPanel.Location = New System.Drawing.Point(686, 106)
        Me.Controls.Add(Me.agencyCallPanel)
        Me.dataGridView1.Name = "dataGridView1"
        Me.dataGridView1.Size = New System.Drawing.Size(480, 220)
        Me.dataGridView1.Location = New System.Drawing.Point(404, 150)
        Me.Controls.Add(Me.dataGridView1)
        Me.locationGrid2.Name = "locationGrid2"
        Me.locationGrid2.Size = New System.Drawing.Size(480, 220)
        Me.locationGrid2.Location = New System.Drawing.Point(404, 374)
        Me.Controls.Add(Me.locationGrid2)
        Me.placeNameColumn.Name = "placeNameColumn"
        Me.placeNameColumn.HeaderText = "placeNameColumn"
        Me.locationGrid2.Columns.Add(Me.placeNameColumn)
        Me.storeNameColumn.Name = "storeNameColumn"
        Me.storeNameColumn.HeaderText = "storeNameColumn"
        Me.locationGrid2.Columns.Add(Me.storeNameColumn)
        Me.longitudeColumn.Name = "longitudeColumn"
        Me.longitudeColumn.HeaderText = "longitudeColumn"
        Me.locationGrid2.Columns.Add(Me.longitudeColumn)
        Me.etc1Column.Name = "etc1Column"
        Me.etc1Column.HeaderText = "etc1Column"
        Me.locationGrid2.Columns.Add(Me.etc1Column)
        Me.selectedDongNameColumn.Name = "selectedDongNameColumn"
        Me.selectedDongNameColumn.HeaderText = "selectedDongNameColumn"
        Me.locationGrid2.Columns.Add(Me.selectedDongNameColumn)
        Me.selectedInitialColumn.Name = "selectedInitialColumn"
        Me.selectedInitialColumn.HeaderText = "selectedInitialColumn"
        Me.locationGrid2.Columns.Add(Me.selectedInitialColumn)
        Me.dateColumn.Name = "dateColumn"
        Me.dateColumn.HeaderText = "dateColumn"
        Me.locationGrid2.Columns.Add(Me.dateColumn)
        Me.tmpGrid.Name = "tmpGrid"
        Me.tmpGrid.Size = New System.Drawing.Size(480, 220)
        Me.tmpGrid.Location = New System.Drawing.Point(404, 598)
        Me.Controls.Add(Me.tmpGrid)
        Me.newCustomerPanel.Name = "newCustomerPanel"
        Me.newCustomerPanel.Size = New System.Drawing.Size(320, 40)
        Me.newCustomerPanel.Location = New System.Drawing.Point(888, 598)
        Me.Controls.Add(Me.newCustomerPanel)
        Me.panel14.Name = "panel14"
        Me.panel14.Size = New System.Drawing.Size(320, 40)
        Me.panel14.Location = New System.Drawing.Point(404, 822)
        Me.Controls.Add(Me.panel14)
        Me.webBrowser1.Name = "webBrowser1"
        Me.webBrowser1.Size = New System.Drawing.Size(480, 320)
        Me.webBrowser1.Location = New System.Drawing.Point(728, 822)
        Me.Controls.Add(Me.webBrowser1)
        Me.favoriteAddressGrid.Name = "favoriteAddressGrid"
        Me.favoriteAddressGrid.Size = New System.Drawing.Size(480, 220)
        Me.favoriteAddressGrid.Location = New System.Drawing.Point(404, 1146)
        Me.Controls.Add(Me.favoriteAddressGrid)
        Me.driverGrid.Name = "driverGrid"
        Me.driverGrid.Size = New System.Drawing.Size(480, 220)
        Me.driverGrid.Location = New System.Drawing.Point(404, 1370)
        Me.Controls.Add(Me.driverGrid)
        Me.fixedFarePanel.Name = "fixedFarePanel"
        Me.fixedFarePanel.Size = New System.Drawing.Size(320, 40)
        Me.fixedFarePanel.Location = New System.Drawing.Point(888, 1370)
        Me.Controls.Add(Me.fixedFarePanel)
        Me.dealerPanel.Name = "dealerPanel"
        Me.dealerPanel.Size = New System.Drawing.Size(320, 40)
        Me.dealerPanel.Location = New System.Drawing.Point(404, 1594)
        Me.Controls.Add(Me.dealerPanel)
        Me.otherRadio.Name = "otherRadio"
        Me.otherRadio.Text = "other"
        Me.otherRadio.Size = New System.Drawing.Size(110, 24)
        Me.otherRadio.Location = New System.Drawing.Point(728, 1594)
        Me.Controls.Add(Me.otherRadio)
        Me.bankRadio.Name = "bankRadio"
        Me.bankRadio.Text = "bank"
        Me.bankRadio.Size = New System.Drawing.Size(110, 24)
        Me.bankRadio.Location = New System.Drawing.Point(842, 1594)
        Me.Controls.Add(Me.bankRadio)
        Me.lodgingRadio.Name = "lodgingRadio"
        Me.lodgingRadio.Text = "lodging"
        Me.lodgingRadio.Size = New System.Drawing.Size(110, 24)
        Me.lodgingRadio.Location = New System.Drawing.Point(956, 1594)
        Me.Controls.Add(Me.lodgingRadio)
        Me.hospitalRadio.Name = "hospitalRadio"
        Me.hospitalRadio.Text = "hospital"
        Me.hospitalRadio.Size = New System.Drawing.Size(110, 24)
        Me.hospitalRadio.Location = New System.Drawing.Point(1070, 1594)
        Me.Controls.Add(Me.hospitalRadio)
        Me.searchMapBrowser.Name = "searchMapBrowser"
        Me.searchMapBrowser.Size = New System.Drawing.Size(480, 320)
        Me.searchMapBrowser.Location = New System.Drawing.Point(404, 1638)
        Me.Controls.Add(Me.searchMapBrowser)
        Me.yearRadio.Name = "yearRadio"
        Me.yearRadio.Text = "year"
        Me.yearRadio.Size = New System.Drawing.Size(110, 24)
        Me.yearRadio.Location = New System.Drawing.Point(888, 1638)
        Me.Controls.Add(Me.yearRadio)
        Me.officeRadio.Name = "officeRadio"
        Me.officeRadio.Text = "office"
        Me.officeRadio.Size = New System.Drawing.Size(110, 24)
        Me.officeRadio.Location = New System.Drawing.Point(1002, 1638)
        Me.Controls.Add(Me.officeRadio)
        Me.apartmentRadio.Name = "apartmentRadio"
        Me.apartmentRadio.Text = "apartment"
        Me.apartmentRadio.Size = New System.Drawing.Size(110, 24)
        Me.apartmentRadio.Location = New System.Drawing.Point(1116, 1638)
        Me.Controls.Add(Me.apartmentRadio)
        Me.allRadio.Name = "allRadio"
        Me.allRadio.Text = "all"
        Me.allRadio.Size = New System.Drawing.Size(110, 24)
        Me.allRadio.Location = New System.Drawing.Point(404, 1962)
        Me.Controls.Add(Me.allRadio)
        Me.gaPanel.Name = "gaPanel"
        Me.gaPanel.Size = New System.Drawing.Size(320, 40)
        Me.gaPanel.Location = New System.Drawing.Point(518, 1962)
        Me.Controls.Add(Me.gaPanel)
        Me.gaButton.Name = "gaButton"
        Me.gaButton.Text = "ga"
        Me.gaButton.Size = New System.Drawing.Size(75, 30)
        Me.gaButton.Location = New System.Drawing.Point(842, 1962)
        Me.Controls.Add(Me.gaButton)
        Me.aButton.Name = "aButton"
        Me.aButton.Text = "a"
        Me.aButton.Size = New System.Drawing.Size(75, 30)
        Me.aButton.Location = New System.Drawing.Point(921, 1962)
        Me.Controls.Add(Me.aButton)
        Me._favoriteGrid.Name = "_favoriteGrid"
        Me._favoriteGrid.Size = New System.Drawing.Size(480, 220)
        Me._favoriteGrid.Location = New System.Drawing.Point(404, 2006)
        Me.Controls.Add(Me._favoriteGrid)
        Me._destinationColumn.Name = "_destinationColumn"
        Me._destinationColumn.HeaderText = "destinationColumn"
        Me._favoriteGrid.Columns.Add(Me._destinationColumn)
        Me._fareColumn.Name = "_fareColumn"
        Me._fareColumn.HeaderText = "fareColumn"
        Me._favoriteGrid.Columns.Add(Me._fareColumn)
        Me._beforeSurchargeColumn.Name = "_beforeSurchargeColumn"
        Me._beforeSurchargeColumn.HeaderText = "beforeSurchargeColumn"
        Me._favoriteGrid.Columns.Add(Me._beforeSurchargeColumn)
        Me._favoriteLatColumn.Name = "_favoriteLatColumn"
        Me._favoriteLatColumn.HeaderText = "favoriteLatColumn"
        Me._favoriteGrid.Columns.Add(Me._favoriteLatColumn)
        Me._favoriteLngColumn.Name = "_favoriteLngColumn"
        Me._favoriteLngColumn.HeaderText = "favoriteLngColumn"
        Me._favoriteGrid.Columns.Add(Me._favoriteLngColumn)
        Me._fareTabControl.Name = "_fareTabControl"
        Me._fareTabControl.Size = New System.Drawing.Size(1252, 420)
        Me._fareTabControl.Location = New System.Drawing.Point(404, 2230)
        Me.Controls.Add(Me._fareTabControl)
        Me._designatedFareTab.Name = "_designatedFareTab"
        Me._designatedFareTab.Text = "designatedFareTab"
        Me._fixedFareDestButton.Name = "_fixedFareDestButton"
        Me._fixedFareDestButton.Text = "fixedFareDest"
        Me._fixedFareDestButton.Size = New System.Drawing.Size(75, 30)
        Me._fixedFareDestButton.Location = New System.Drawing.Point(404, 2654)
        Me.Controls.Add(Me._fixedFareDestButton)
        Me._initButtonPanel.Name = "_initButtonPanel"
        Me._initButtonPanel.Size = New System.Drawing.Size(320, 40)
        Me._initButtonPanel.Location = New System.Drawing.Point(483, 2654)
        Me.Controls.Add(Me._initButtonPanel)
        Me._fixedDestBox.Name = "_fixedDestBox"
        Me._fixedDestBox.Size = New System.Drawing.Size(150, 23)
        Me._fixedDestBox.Location = New System.Drawing.Point(807, 2654)
        Me.Controls.Add(Me._fixedDestBox)
        Me._mapBrowser2.Name = "_mapBrowser2"
        Me._mapBrowser2.Size = New System.Drawing.Size(480, 320)
        Me._mapBrowser2.Location = New System.Drawing.Point(404, 2698)
        Me.Controls.Add(Me._mapBrowser2)
        Me._addressSearchBox.Name = "_addressSearchBox"
        Me._addressSearchBox.Size = New System.Drawing.Size(150, 23)
        Me._addressSearchBox.Location = New System.Drawing.Point(888, 2698)
        Me.Controls.Add(Me._addressSearchBox)
        Me._deliveryAreaCombo.Name = "_deliveryAreaCombo"
        Me._deliveryAreaCombo.Size = New System.Drawing.Size(150, 23)
        Me._deliveryAreaCombo.Location = New System.Drawing.Point(1042, 2698)
        Me.Controls.Add(Me._deliveryAreaCombo)
        Me._mapSearchButton2.Name = "_mapSearchButton2"
        Me._mapSearchButton2.Text = "mapSearch"
        Me._mapSearchButton2.Size = New System.Drawing.Size(75, 30)
        Me._mapSearchButton2.Location = New System.Drawing.Point(404, 3022)
        Me.Controls.Add(Me._mapSearchButton2)
        Me._timeLabel.Name = "_timeLabel"
        Me._timeLabel.Text = "time"
        Me._timeLabel.AutoSize = True
        Me._timeLabel.Size = New System.Drawing.Size(100, 20)
        Me._timeLabel.Location = New System.Drawing.Point(483, 3022)
        Me.Controls.Add(Me._timeLabel)
        Me._dongAddressPanel.Name = "_dongAddressPanel"
        Me._dongAddressPanel.Size = New System.Drawing.Size(320, 40)
        Me._dongAddressPanel.Location = New System.Drawing.Point(587, 3022)
        Me.Controls.Add(Me._dongAddressPanel)
        Me._num1Button.Name = "_num1Button"
        Me._num1Button.Text = "num1"
        Me._num1Button.Size = New System.Drawing.Size(75, 30)
        Me._num1Button.Location = New System.Drawing.Point(911, 3022)
        Me.Controls.Add(Me._num1Button)
        Me._num6Button.Name = "_num6Button"
        Me._num6Button.Text = "num6"
        Me._num6Button.Size = New System.Drawing.Size(75, 30)
        Me._num6Button.Location = New System.Drawing.Point(990, 3022)
        Me.Controls.Add(Me._num6Button)
        Me._num2Button.Name = "_num2Button"
        Me._num2Button.Text = "num2"
        Me._num2Button.Size = New System.Drawing.Size(75, 30)
        Me._num2Button.Location = New System.Drawing.Point(1069, 3022)
        Me.Controls.Add(Me._num2Button)
        Me._num7Button.Name = "_num7Button"
        Me._num7Button.Text = "num7"
        Me._num7Button.Size = New System.Drawing.Size(75, 30)
        Me._num7Button.Location = New System.Drawing.Point(1148, 3022)
        Me.Controls.Add(Me._num7Button)
        Me._num3Button.Name = "_num3Button"
        Me._num3Button.Text = "num3"
        Me._num3Button.Size = New System.Drawing.Size(75, 30)
        Me._num3Button.Location = New System.Drawing.Point(404, 3066)
        Me.Controls.Add(Me._num3Button)
        Me._num8Button.Name = "_num8Button"
        Me._num8Button.Text = "num8"
        Me._num8Button.Size = New System.Drawing.Size(75, 30)
        Me._num8Button.Location = New System.Drawing.Point(483, 3066)
        Me.Controls.Add(Me._num8Button)
        Me._num4Button.Name = "_num4Button"
        Me._num4Button.Text = "num4"
        Me._num4Button.Size = New System.Drawing.Size(75, 30)
        Me._num4Button.Location = New System.Drawing.Point(562, 3066)
        Me.Controls.Add(Me._num4Button)
        Me._num9Button.Name = "_num9Button"
        Me._num9Button.Text = "num9"
        Me._num9Button.Size = New System.Drawing.Size(75, 30)
        Me._num9Button.Location = New System.Drawing.Point(641, 3066)
        Me.Controls.Add(Me._num9Button)
        Me._num5Button.Name = "_num5Button"
        Me._num5Button.Text = "num5"
        Me._num5Button.Size = New System.Drawing.Size(75, 30)
        Me._num5Button.Location = New System.Drawing.Point(720, 3066)
        Me.Controls.Add(Me._num5Button)
        Me._num0Button.Name = "_num0Button"
        Me._num0Button.Text = "num0"
        Me._num0Button.Size = New System.Drawing.Size(75, 30)
        Me._num0Button.Location = New System.Drawing.Point(799, 3066)
        Me.Controls.Add(Me._num0Button)
        Me._numMButton.Name = "_numMButton"
        Me._numMButton.Text = "numM"
        Me._numMButton.Size = New System.Drawing.Size(75, 30)
        Me._numMButton.Location = New System.Drawing.Point(878, 3066)
        Me.Controls.Add(Me._numMButton)
        Me._backToPanelButton.Name = "_backToPanelButton"
        Me._backToPanelButton.Text = "backToPanel"
        Me._backToPanelButton.Size = New System.Drawing.Size(75, 30)
        Me._backToPanelButton.Location = New System.Drawing.Point(957, 3066)
        Me.Controls.Add(Me._backToPanelButton)
        Me._numBkButton.Name = "_numBkButton"
        Me._numBkButton.Text = "numBk"
        Me._numBkButton.Size = New System.Drawing.Size(75, 30)
        Me._numBkButton.Location = New System.Drawing.Point(1036, 3066)
        Me.Controls.Add(Me._numBkButton)
        Me._initialSearchColumn.Name = "_initialSearchColumn"
        Me._initialSearchColumn.HeaderText = "initialSearchColumn"
        Me._favoriteGrid.Columns.Add(Me._initialSearchColumn)
        Me._orderTabControl.Name = "_orderTabControl"
        Me._orderTabControl.Size = New System.Drawing.Size(640, 420)
        Me._orderTabControl.Location = New System.Drawing.Point(404, 3100)
        Me.Controls.Add(Me._orderTabControl)
        Me._deliveryAgentTab.Name = "_deliveryAgentTab"
        Me._deliveryAgentTab.Text = "deliveryAgentTab"
        Me._dataGridView2.Name = "_dataGridView2"
        Me._dataGridView2.Size = New System.Drawing.Size(480, 220)
        Me._dataGridView2.Location = New System.Drawing.Point(404, 3524)
        Me.Controls.Add(Me._dataGridView2)
        Me._apartmentSearchGrid.Name = "_apartmentSearchGrid"
        Me._apartmentSearchGrid.Size = New System.Drawing.Size(480, 220)
        Me._apartmentSearchGrid.Location = New System.Drawing.Point(404, 3748)
        Me.Controls.Add(Me._apartmentSearchGrid)
        Me._confirmLabel.Name = "_confirmLabel"
        Me._confirmLabel.Text = "confirm"
        Me._confirmLabel.AutoSize = True
        Me._confirmLabel.Size = New System.Drawing.Size(100, 20)
        Me._confirmLabel.Location = New System.Drawing.Point(888, 3748)
        Me.Controls.Add(Me._confirmLabel)
        Me._assignLabel.Name = "_assignLabel"
        Me._assignLabel.Text = "assign"
        Me._assignLabel.AutoSize = True
        Me._assignLabel.Size = New System.Drawing.Size(100, 20)
        Me._assignLabel.Location = New System.Drawing.Point(992, 3748)
        Me.Controls.Add(Me._assignLabel)
        Me._changeAssignLabel.Name = "_changeAssignLabel"
        Me._changeAssignLabel.Text = "changeAssign"
        Me._changeAssignLabel.AutoSize = True
        Me._changeAssignLabel.Size = New System.Drawing.Size(100, 20)
        Me._changeAssignLabel.Location = New System.Drawing.Point(1096, 3748)
        Me.Controls.Add(Me._changeAssignLabel)
        Me._previousLocationLabel.Name = "_previousLocationLabel"
        Me._previousLocationLabel.Text = "previousLocation"
        Me._previousLocationLabel.AutoSize = True
        Me._previousLocationLabel.Size = New System.Drawing.Size(100, 20)
        Me._previousLocationLabel.Location = New System.Drawing.Point(404, 3972)
        Me.Controls.Add(Me._previousLocationLabel)
        Me._previousLocationLabel1.Name = "_previousLocationLabel1"
        Me._previousLocationLabel1.Text = "previousLocation"
        Me._previousLocationLabel1.AutoSize = True
        Me._previousLocationLabel1.Size = New System.Drawing.Size(100, 20)
        Me._previousLocationLabel1.Location = New System.Drawing.Point(508, 3972)
        Me.Controls.Add(Me._previousLocationLabel1)
        Me._label2.Name = "_label2"
        Me._label2.Text = "label2"
        Me._label2.AutoSize = True
        Me._label2.Size = New System.Drawing.Size(100, 20)
        Me._label2.Location = New System.Drawing.Point(612, 3972)
        Me.Controls.Add(Me._label2)
        Me._changeTimeLabel.Name = "_changeTimeLabel"
        Me._changeTimeLabel.Text = "changeTime"
        Me._changeTimeLabel.AutoSize = True
        Me._changeTimeLabel.Size = New System.Drawing.Size(100, 20)
        Me._changeTimeLabel.Location = New System.Drawing.Point(716, 3972)
        Me.Controls.Add(Me._changeTimeLabel)
        Me._label1.Name = "_label1"
        Me._label1.Text = "label1"
        Me._label1.AutoSize = True
        Me._label1.Size = New System.Drawing.Size(100, 20)
        Me._label1.Location = New System.Drawing.Point(820, 3972)
        Me.Controls.Add(Me._label1)
        Me._changeCallCompanyLabel.Name = "_changeCallCompanyLabel"
        Me._changeCallCompanyLabel.Text = "changeCallCompany"
        Me._changeCallCompanyLabel.AutoSize = True
        Me._changeCallCompanyLabel.Size = New System.Drawing.Size(100, 20)
        Me._changeCallCompanyLabel.Location = New System.Drawing.Point(924, 3972)
        Me.Controls.Add(Me._changeCallCompanyLabel)
        Me._label4.Name = "_label4"
        Me._label4.Text = "label4"
        Me._label4.AutoSize = True
        Me._label4.Size = New System.Drawing.Size(100, 20)
        Me._label4.Location = New System.Drawing.Point(1028, 3972)
        Me.Controls.Add(Me._label4)
        Me._previousFareLabel.Name = "_previousFareLabel"
        Me._previousFareLabel.Text = "previousFare"
        Me._previousFareLabel.AutoSize = True
        Me._previousFareLabel.Size = New System.Drawing.Size(100, 20)
        Me._previousFareLabel.Location = New System.Drawing.Point(1132, 3972)
        Me.Controls.Add(Me._previousFareLabel)
        Me._cashCallButton2020.Name = "_cashCallButton2020"
        Me._cashCallButton2020.Text = "cashCall"
        Me._cashCallButton2020.Size = New System.Drawing.Size(75, 30)
        Me._cashCallButton2020.Location = New System.Drawing.Point(404, 3996)
        Me.Controls.Add(Me._cashCallButton2020)
        Me._prepaidCallButton2020.Name = "_prepaidCallButton2020"
        Me._prepaidCallButton2020.Text = "prepaidCall"
        Me._prepaidCallButton2020.Size = New System.Drawing.Size(75, 30)
        Me._prepaidCallButton2020.Location = New System.Drawing.Point(483, 3996)
        Me.Controls.Add(Me._prepaidCallButton2020)
        Me._label3.Name = "_label3"
        Me._label3.Text = "label3"
        Me._label3.AutoSize = True
        Me._label3.Size = New System.Drawing.Size(100, 20)
        Me._label3.Location = New System.Drawing.Point(562, 3996)
        Me.Controls.Add(Me._label3)
        Me._paymentAmountInput.Name = "_paymentAmountInput"
        Me._paymentAmountInput.Size = New System.Drawing.Size(100, 23)
        Me._paymentAmountInput.Location = New System.Drawing.Point(666, 3996)
        Me.Controls.Add(Me._paymentAmountInput)
        Me._label5.Name = "_label5"
        Me._label5.Text = "label5"
        Me._label5.AutoSize = True
        Me._label5.Size = New System.Drawing.Size(100, 20)
        Me._label5.Location = New System.Drawing.Point(770, 3996)
        Me.Controls.Add(Me._label5)
        Me._cashCallRadio.Name = "_cashCallRadio"
        Me._cashCallRadio.Text = "cashCall"
        Me._cashCallRadio.Size = New System.Drawing.Size(110, 24)
        Me._cashCallRadio.Location = New System.Drawing.Point(874, 3996)
        Me.Controls.Add(Me._cashCallRadio)
        Me._cardCallRadio.Name = "_cardCallRadio"
        Me._cardCallRadio.Text = "cardCall"
        Me._cardCallRadio.Size = New System.Drawing.Size(110, 24)
        Me._cardCallRadio.Location = New System.Drawing.Point(988, 3996)
        Me.Controls.Add(Me._cardCallRadio)
        Me._prepaidCallRadio.Name = "_prepaidCallRadio"
        Me._prepaidCallRadio.Text = "prepaidCall"
        Me._prepaidCallRadio.Size = New System.Drawing.Size(110, 24)
        Me._prepaidCallRadio.Location = New System.Drawing.Point(1102, 3996)
        Me.Controls.Add(Me._prepaidCallRadio)
        Me.dgv_상점List.Name = "dgv_상점List"
        Me.dgv_상점List.Size = New System.Drawing.Size(480, 220)
        Me.dgv_상점List.Location = New System.Drawing.Point(404, 4030)
        Me.Controls.Add(Me.dgv_상점List)
        Me.FixedRateGrid.Name = "FixedRateGrid"
        Me.FixedRateGrid.Size = New System.Drawing.Size(480, 220)
        Me.FixedRateGrid.Location = New System.Drawing.Point(404, 4254)
        Me.Controls.Add(Me.FixedRateGrid)
        Me.GetDongGrid.Name = "GetDongGrid"
        Me.GetDongGrid.Size = New System.Drawing.Size(480, 220)
        Me.GetDongGrid.Location = New System.Drawing.Point(404, 4478)
        Me.Controls.Add(Me.GetDongGrid)
        Me.주소검색그리드선택.Name = "주소검색그리드선택"
        Me.주소검색그리드선택.Size = New System.Drawing.Size(480, 220)
        Me.주소검색그리드선택.Location = New System.Drawing.Point(404, 4702)
        Me.Controls.Add(Me.주소검색그리드선택)
        Me.cmb_동선택.Name = "cmb_동선택"
        Me.cmb_동선택.Size = New System.Drawing.Size(150, 23)
        Me.cmb_동선택.Location = New System.Drawing.Point(888, 4702)
        Me.Controls.Add(Me.cmb_동선택)
        Me.cmb_동선택_text.Name = "cmb_동선택_text"
        Me.cmb_동선택_text.Size = New System.Drawing.Size(150, 23)
        Me.cmb_동선택_text.Location = New System.Drawing.Point(1042, 4702)
        Me.Controls.Add(Me.cmb_동선택_text)
        Me.cb_도시선택.Name = "cb_도시선택"
        Me.cb_도시선택.Size = New System.Drawing.Size(150, 23)
        Me.cb_도시선택.Location = New System.Drawing.Point(404, 4926)
        Me.Controls.Add(Me.cb_도시선택)
        Me.cbo동구분.Name = "cbo동구분"
        Me.cbo동구분.Size = New System.Drawing.Size(150, 23)
        Me.cbo동구분.Location = New System.Drawing.Point(558, 4926)
        Me.Controls.Add(Me.cbo동구분)
        Me.DongComboBox.Name = "DongComboBox"
        Me.DongComboBox.Size = New System.Drawing.Size(150, 23)
        Me.DongComboBox.Location = New System.Drawing.Point(712, 4926)
        Me.Controls.Add(Me.DongComboBox)
        Me.GetAreaComboBox.Name = "GetAreaComboBox"
        Me.GetAreaComboBox.Size = New System.Drawing.Size(150, 23)
        Me.GetAreaComboBox.Location = New System.Drawing.Point(866, 4926)
        Me.Controls.Add(Me.GetAreaComboBox)
        Me.DestinationDongComboBox.Name = "DestinationDongComboBox"
        Me.DestinationDongComboBox.Size = New System.Drawing.Size(150, 23)
        Me.DestinationDongComboBox.Location = New System.Drawing.Point(1020, 4926)
        Me.Controls.Add(Me.DestinationDongComboBox)
        Me.RegionComboBox.Name = "RegionComboBox"
        Me.RegionComboBox.Size = New System.Drawing.Size(150, 23)
        Me.RegionComboBox.Location = New System.Drawing.Point(404, 4953)
        Me.Controls.Add(Me.RegionComboBox)
        Me.cmb_지역선택.Name = "cmb_지역선택"
        Me.cmb_지역선택.Size = New System.Drawing.Size(150, 23)
        Me.cmb_지역선택.Location = New System.Drawing.Point(558, 4953)
        Me.Controls.Add(Me.cmb_지역선택)
        Me.TextBox_지번위치검색.Name = "TextBox_지번위치검색"
        Me.TextBox_지번위치검색.Size = New System.Drawing.Size(150, 23)
        Me.TextBox_지번위치검색.Location = New System.Drawing.Point(712, 4953)
        Me.Controls.Add(Me.TextBox_지번위치검색)
        Me.cmb_세부설정확인.Name = "cmb_세부설정확인"
        Me.cmb_세부설정확인.Items.AddRange(New Object() {"세부설정확인"})
        Me.cmb_세부설정확인.Size = New System.Drawing.Size(150, 23)
        Me.cmb_세부설정확인.Location = New System.Drawing.Point(866, 4953)
        Me.Controls.Add(Me.cmb_세부설정확인)
        Me.cmb지역그룹.Name = "cmb지역그룹"
        Me.cmb지역그룹.Size = New System.Drawing.Size(150, 23)
        Me.cmb지역그룹.Location = New System.Drawing.Point(1020, 4953)
        Me.Controls.Add(Me.cmb지역그룹)
        Me.cmb_Eup_myun.Name = "cmb_Eup_myun"
        Me.cmb_Eup_myun.Size = New System.Drawing.Size(150, 23)
        Me.cmb_Eup_myun.Location = New System.Drawing.Point(404, 4980)
        Me.Controls.Add(Me.cmb_Eup_myun)
        Me.cmb_수발주타입.Name = "cmb_수발주타입"
        Me.cmb_수발주타입.Size = New System.Drawing.Size(150, 23)
        Me.cmb_수발주타입.Location = New System.Drawing.Point(558, 4980)
        Me.Controls.Add(Me.cmb_수발주타입)
        Me.tb직접검색.Name = "tb직접검색"
        Me.tb직접검색.Size = New System.Drawing.Size(150, 23)
        Me.tb직접검색.Location = New System.Drawing.Point(712, 4980)
        Me.Controls.Add(Me.tb직접검색)
        Me.ShortCodeTextBox.Name = "ShortCodeTextBox"
        Me.ShortCodeTextBox.Size = New System.Drawing.Size(150, 23)
        Me.ShortCodeTextBox.Location = New System.Drawing.Point(866, 4980)
        Me.Controls.Add(Me.ShortCodeTextBox)
        Me.DestinationAmountTextBox.Name = "DestinationAmountTextBox"
        Me.DestinationAmountTextBox.Size = New System.Drawing.Size(150, 23)
        Me.DestinationAmountTextBox.Location = New System.Drawing.Point(1020, 4980)
        Me.Controls.Add(Me.DestinationAmountTextBox)
        Me.AddressTextBox.Name = "AddressTextBox"
        Me.AddressTextBox.Size = New System.Drawing.Size(150, 23)
        Me.AddressTextBox.Location = New System.Drawing.Point(404, 5007)
        Me.Controls.Add(Me.AddressTextBox)
        Me.GetRegionInput.Name = "GetRegionInput"
        Me.GetRegionInput.Size = New System.Drawing.Size(150, 23)
        Me.GetRegionInput.Location = New System.Drawing.Point(558, 5007)
        Me.Controls.Add(Me.GetRegionInput)
        Me.DestinationLotNumberTextBox.Name = "DestinationLotNumberTextBox"
        Me.DestinationLotNumberTextBox.Size = New System.Drawing.Size(150, 23)
        Me.DestinationLotNumberTextBox.Location = New System.Drawing.Point(712, 5007)
        Me.Controls.Add(Me.DestinationLotNumberTextBox)
        Me.txt출발지_상호.Name = "txt출발지_상호"
        Me.txt출발지_상호.Size = New System.Drawing.Size(150, 23)
        Me.txt출발지_상호.Location = New System.Drawing.Point(866, 5007)
        Me.Controls.Add(Me.txt출발지_상호)
        Me.tbID.Name = "tbID"
        Me.tbID.Size = New System.Drawing.Size(150, 23)
        Me.tbID.Location = New System.Drawing.Point(1020, 5007)
        Me.Controls.Add(Me.tbID)
        Me.TextBox_동선택.Name = "TextBox_동선택"
        Me.TextBox_동선택.Size = New System.Drawing.Size(150, 23)
        Me.TextBox_동선택.Location = New System.Drawing.Point(404, 5034)
        Me.Controls.Add(Me.TextBox_동선택)
        Me.tb상점주소.Name = "tb상점주소"
        Me.tb상점주소.Size = New System.Drawing.Size(150, 23)
        Me.tb상점주소.Location = New System.Drawing.Point(558, 5034)
        Me.Controls.Add(Me.tb상점주소)
        Me.DetailInputTextBox.Name = "DetailInputTextBox"
        Me.DetailInputTextBox.Size = New System.Drawing.Size(150, 23)
        Me.DetailInputTextBox.Location = New System.Drawing.Point(712, 5034)
        Me.Controls.Add(Me.DetailInputTextBox)
        Me.txt_출발주소.Name = "txt_출발주소"
        Me.txt_출발주소.Size = New System.Drawing.Size(150, 23)
        Me.txt_출발주소.Location = New System.Drawing.Point(866, 5034)
        Me.Controls.Add(Me.txt_출발주소)
        Me.PlaceTextBox.Name = "PlaceTextBox"
        Me.PlaceTextBox.Size = New System.Drawing.Size(150, 23)
        Me.PlaceTextBox.Location = New System.Drawing.Point(1020, 5034)
        Me.Controls.Add(Me.PlaceTextBox)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(150, 23)
        Me.TextBox9.Location = New System.Drawing.Point(404, 5061)
        Me.Controls.Add(Me.TextBox9)
        Me.txt_지역명.Name = "txt_지역명"
        Me.txt_지역명.Size = New System.Drawing.Size(150, 23)
        Me.txt_지역명.Location = New System.Drawing.Point(558, 5061)
        Me.Controls.Add(Me.txt_지역명)
        Me.AddressDetailTextBox.Name = "AddressDetailTextBox"
        Me.AddressDetailTextBox.Size = New System.Drawing.Size(150, 23)
        Me.AddressDetailTextBox.Location = New System.Drawing.Point(712, 5061)
        Me.Controls.Add(Me.AddressDetailTextBox)
        Me.txt_지번주소.Name = "txt_지번주소"
        Me.txt_지번주소.Size = New System.Drawing.Size(150, 23)
        Me.txt_지번주소.Location = New System.Drawing.Point(866, 5061)
        Me.Controls.Add(Me.txt_지번주소)
        Me.GetRegionSelector.Name = "GetRegionSelector"
        Me.GetRegionSelector.Size = New System.Drawing.Size(150, 23)
        Me.GetRegionSelector.Location = New System.Drawing.Point(1020, 5061)
        Me.Controls.Add(Me.GetRegionSelector)
        Me.txt_기사수수료.Name = "txt_기사수수료"
        Me.txt_기사수수료.Size = New System.Drawing.Size(150, 23)
        Me.txt_기사수수료.Location = New System.Drawing.Point(404, 5088)
        Me.Controls.Add(Me.txt_기사수수료)
        Me.GetNameTextBox.Name = "GetNameTextBox"
        Me.GetNameTextBox.Size = New System.Drawing.Size(150, 23)
        Me.GetNameTextBox.Location = New System.Drawing.Point(558, 5088)
        Me.Controls.Add(Me.GetNameTextBox)
        Me.GetDetailTextBox.Name = "GetDetailTextBox"
        Me.GetDetailTextBox.Size = New System.Drawing.Size(150, 23)
        Me.GetDetailTextBox.Location = New System.Drawing.Point(712, 5088)
        Me.Controls.Add(Me.GetDetailTextBox)
        Me.tb번지_좌측기준_좌측입력란1.Name = "tb번지_좌측기준_좌측입력란1"
        Me.tb번지_좌측기준_좌측입력란1.Size = New System.Drawing.Size(150, 23)
        Me.tb번지_좌측기준_좌측입력란1.Location = New System.Drawing.Point(866, 5088)
        Me.Controls.Add(Me.tb번지_좌측기준_좌측입력란1)
        Me.tbPass.Name = "tbPass"
        Me.tbPass.Size = New System.Drawing.Size(150, 23)
        Me.tbPass.Location = New System.Drawing.Point(1020, 5088)
        Me.Controls.Add(Me.tbPass)
        Me.tbsangID.Name = "tbsangID"
        Me.tbsangID.Size = New System.Drawing.Size(150, 23)
        Me.tbsangID.Location = New System.Drawing.Point(404, 5115)
        Me.Controls.Add(Me.tbsangID)
        Me.MapPanel.Name = "MapPanel"
        Me.MapPanel.Size = New System.Drawing.Size(320, 40)
        Me.MapPanel.Location = New System.Drawing.Point(558, 5115)
        Me.Controls.Add(Me.MapPanel)
        Me.p_배치패널.Name = "p_배치패널"
        Me.p_배치패널.Size = New System.Drawing.Size(320, 40)
        Me.p_배치패널.Location = New System.Drawing.Point(882, 5115)
        Me.Controls.Add(Me.p_배치패널)
        Me.p_그리드상단탭.Name = "p_그리드상단탭"
        Me.p_그리드상단탭.Size = New System.Drawing.Size(320, 40)
        Me.p_그리드상단탭.Location = New System.Drawing.Point(404, 5159)
        Me.Controls.Add(Me.p_그리드상단탭)
        Me.CategoryListPanel.Name = "CategoryListPanel"
        Me.CategoryListPanel.Size = New System.Drawing.Size(320, 40)
        Me.CategoryListPanel.Location = New System.Drawing.Point(728, 5159)
        Me.Controls.Add(Me.CategoryListPanel)
        Me.p_그리드패널.Name = "p_그리드패널"
        Me.p_그리드패널.Size = New System.Drawing.Size(320, 40)
        Me.p_그리드패널.Location = New System.Drawing.Point(404, 5203)
        Me.Controls.Add(Me.p_그리드패널)
        Me.ListContainerPanel.Name = "ListContainerPanel"
        Me.ListContainerPanel.Size = New System.Drawing.Size(320, 40)
        Me.ListContainerPanel.Location = New System.Drawing.Point(728, 5203)
        Me.Controls.Add(Me.ListContainerPanel)
        Me.DongPlacePanel.Name = "DongPlacePanel"
        Me.DongPlacePanel.Size = New System.Drawing.Size(320, 40)
        Me.DongPlacePanel.Location = New System.Drawing.Point(404, 5247)
        Me.Controls.Add(Me.DongPlacePanel)
        Me.MapContainerPanel.Name = "MapContainerPanel"
        Me.MapContainerPanel.Size = New System.Drawing.Size(320, 40)
        Me.MapContainerPanel.Location = New System.Drawing.Point(728, 5247)
        Me.Controls.Add(Me.MapContainerPanel)
        Me.NBF_PANEL.Name = "NBF_PANEL"
        Me.NBF_PANEL.Size = New System.Drawing.Size(320, 40)
        Me.NBF_PANEL.Location = New System.Drawing.Point(404, 5291)
        Me.Controls.Add(Me.NBF_PANEL)
        Me.pnl도로명선택.Name = "pnl도로명선택"
        Me.pnl도로명선택.Size = New System.Drawing.Size(320, 40)
        Me.pnl도로명선택.Location = New System.Drawing.Point(728, 5291)
        Me.Controls.Add(Me.pnl도로명선택)
        Me.pnl지역선택.Name = "pnl지역선택"
        Me.pnl지역선택.Size = New System.Drawing.Size(320, 40)
        Me.pnl지역선택.Location = New System.Drawing.Point(404, 5335)
        Me.Controls.Add(Me.pnl지역선택)
        Me.MapContainer.Name = "MapContainer"
        Me.MapContainer.Size = New System.Drawing.Size(320, 40)
        Me.MapContainer.Location = New System.Drawing.Point(728, 5335)
        Me.Controls.Add(Me.MapContainer)
        Me.pnl상점명검색.Name = "pnl상점명검색"
        Me.pnl상점명검색.Size = New System.Drawing.Size(320, 40)
        Me.pnl상점명검색.Location = New System.Drawing.Point(404, 5379)
        Me.Controls.Add(Me.pnl상점명검색)
        Me.pnl출발지변경하기.Name = "pnl출발지변경하기"
        Me.pnl출발지변경하기.Size = New System.Drawing.Size(320, 40)
        Me.pnl출발지변경하기.Location = New System.Drawing.Point(728, 5379)
        Me.Controls.Add(Me.pnl출발지변경하기)
        Me.AddressSearchPanel.Name = "AddressSearchPanel"
        Me.AddressSearchPanel.Size = New System.Drawing.Size(320, 40)
        Me.AddressSearchPanel.Location = New System.Drawing.Point(404, 5423)
        Me.Controls.Add(Me.AddressSearchPanel)
        Me.GetActivatePanel.Name = "GetActivatePanel"
        Me.GetActivatePanel.Size = New System.Drawing.Size(320, 40)
        Me.GetActivatePanel.Location = New System.Drawing.Point(728, 5423)
        Me.Controls.Add(Me.GetActivatePanel)
        Me.Panel_외부주소.Name = "Panel_외부주소"
        Me.Panel_외부주소.Size = New System.Drawing.Size(320, 40)
        Me.Panel_외부주소.Location = New System.Drawing.Point(404, 5467)
        Me.Controls.Add(Me.Panel_외부주소)
        Me.GetDeliveryAreaGroup.Name = "GetDeliveryAreaGroup"
        Me.GetDeliveryAreaGroup.Size = New System.Drawing.Size(100, 23)
        Me.GetDeliveryAreaGroup.Location = New System.Drawing.Point(728, 5467)
        Me.Controls.Add(Me.GetDeliveryAreaGroup)
        Me.MapLocationButton.Name = "MapLocationButton"
        Me.MapLocationButton.Text = "MapLocation"
        Me.MapLocationButton.Size = New System.Drawing.Size(75, 30)
        Me.MapLocationButton.Location = New System.Drawing.Point(832, 5467)
        Me.Controls.Add(Me.MapLocationButton)
        Me.btnRightToLeft.Name = "btnRightToLeft"
        Me.btnRightToLeft.Text = "RightToLeft"
        Me.btnRightToLeft.Size = New System.Drawing.Size(75, 30)
        Me.btnRightToLeft.Location = New System.Drawing.Point(911, 5467)
        Me.Controls.Add(Me.btnRightToLeft)
        Me.RegionSelectButton.Name = "RegionSelectButton"
        Me.RegionSelectButton.Text = "RegionSelect"
        Me.RegionSelectButton.Size = New System.Drawing.Size(75, 30)
        Me.RegionSelectButton.Location = New System.Drawing.Point(990, 5467)
        Me.Controls.Add(Me.RegionSelectButton)
        Me.btn_지도타입_적용방식1.Name = "btn_지도타입_적용방식1"
        Me.btn_지도타입_적용방식1.Text = "지도타입 적용방식1"
        Me.btn_지도타입_적용방식1.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식1.Location = New System.Drawing.Point(1069, 5467)
        Me.Controls.Add(Me.btn_지도타입_적용방식1)
        Me.btn_지도타입_적용방식4.Name = "btn_지도타입_적용방식4"
        Me.btn_지도타입_적용방식4.Text = "지도타입 적용방식4"
        Me.btn_지도타입_적용방식4.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식4.Location = New System.Drawing.Point(1148, 5467)
        Me.Controls.Add(Me.btn_지도타입_적용방식4)
        Me.btn_지도타입_적용방식9.Name = "btn_지도타입_적용방식9"
        Me.btn_지도타입_적용방식9.Text = "지도타입 적용방식9"
        Me.btn_지도타입_적용방식9.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식9.Location = New System.Drawing.Point(404, 5511)
        Me.Controls.Add(Me.btn_지도타입_적용방식9)
        Me.btn_지도타입_적용방식17.Name = "btn_지도타입_적용방식17"
        Me.btn_지도타입_적용방식17.Text = "지도타입 적용방식17"
        Me.btn_지도타입_적용방식17.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식17.Location = New System.Drawing.Point(483, 5511)
        Me.Controls.Add(Me.btn_지도타입_적용방식17)
        Me.btn_지도타입_적용방식23.Name = "btn_지도타입_적용방식23"
        Me.btn_지도타입_적용방식23.Text = "지도타입 적용방식23"
        Me.btn_지도타입_적용방식23.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식23.Location = New System.Drawing.Point(562, 5511)
        Me.Controls.Add(Me.btn_지도타입_적용방식23)
        Me.btn_지도타입_적용방식32.Name = "btn_지도타입_적용방식32"
        Me.btn_지도타입_적용방식32.Text = "지도타입 적용방식32"
        Me.btn_지도타입_적용방식32.Size = New System.Drawing.Size(75, 30)
        Me.btn_지도타입_적용방식32.Location = New System.Drawing.Point(641, 5511)
        Me.Controls.Add(Me.btn_지도타입_적용방식32)
        Me.GetAddressSearchButton.Name = "GetAddressSearchButton"
        Me.GetAddressSearchButton.Text = "GetAddressSearch"
        Me.GetAddressSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.GetAddressSearchButton.Location = New System.Drawing.Point(720, 5511)
        Me.Controls.Add(Me.GetAddressSearchButton)
        Me.GetInteractiveMapButton.Name = "GetInteractiveMapButton"
        Me.GetInteractiveMapButton.Text = "GetInteractiveMap"
        Me.GetInteractiveMapButton.Size = New System.Drawing.Size(75, 30)
        Me.GetInteractiveMapButton.Location = New System.Drawing.Point(799, 5511)
        Me.Controls.Add(Me.GetInteractiveMapButton)
        Me.btn_guyek_select1.Name = "btn_guyek_select1"
        Me.btn_guyek_select1.Text = "guyek select1"
        Me.btn_guyek_select1.Size = New System.Drawing.Size(75, 30)
        Me.btn_guyek_select1.Location = New System.Drawing.Point(878, 5511)
        Me.Controls.Add(Me.btn_guyek_select1)
        Me.btn_guyek_select2.Name = "btn_guyek_select2"
        Me.btn_guyek_select2.Text = "guyek select2"
        Me.btn_guyek_select2.Size = New System.Drawing.Size(75, 30)
        Me.btn_guyek_select2.Location = New System.Drawing.Point(957, 5511)
        Me.Controls.Add(Me.btn_guyek_select2)
        Me.btn_추가내용.Name = "btn_추가내용"
        Me.btn_추가내용.Text = "추가내용"
        Me.btn_추가내용.Size = New System.Drawing.Size(75, 30)
        Me.btn_추가내용.Location = New System.Drawing.Point(1036, 5511)
        Me.Controls.Add(Me.btn_추가내용)
        Me.click_Change.Name = "click_Change"
        Me.click_Change.Text = "click Change"
        Me.click_Change.Size = New System.Drawing.Size(75, 30)
        Me.click_Change.Location = New System.Drawing.Point(1115, 5511)
        Me.Controls.Add(Me.click_Change)
        Me.lbl_Bunmu_row_length.Name = "lbl_Bunmu_row_length"
        Me.lbl_Bunmu_row_length.Text = "Bunmu row length"
        Me.lbl_Bunmu_row_length.AutoSize = True
        Me.lbl_Bunmu_row_length.Size = New System.Drawing.Size(100, 20)
        Me.lbl_Bunmu_row_length.Location = New System.Drawing.Point(404, 5545)
        Me.Controls.Add(Me.lbl_Bunmu_row_length)
        Me.dt_date.Name = "dt_date"
        Me.dt_date.Size = New System.Drawing.Size(100, 23)
        Me.dt_date.Location = New System.Drawing.Point(508, 5545)
        Me.Controls.Add(Me.dt_date)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Text = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox30.Location = New System.Drawing.Point(612, 5545)
        Me.Controls.Add(Me.CheckBox30)
        Me._dataGridView2.Columns.Add("MONEY3PEOPLE1", "MONEY3PEOPLE1")
        Me._dataGridView2.Columns.Add("_dataGridView2Column1", "_dataGridView2Column1")
        Me._dataGridView2.Columns.Add("_dataGridView2Column2", "_dataGridView2Column2")
        Me._dataGridView2.Columns.Add("_dataGridView2Column3", "_dataGridView2Column3")
        Me._dataGridView2.Columns.Add("_dataGridView2Column4", "_dataGridView2Column4")
        Me._apartmentSearchGrid.Columns.Add("_apartmentSearchGridColumn0", "_apartmentSearchGridColumn0")
        Me._apartmentSearchGrid.Columns.Add("_apartmentSearchGridColumn1", "_apartmentSearchGridColumn1")
        Me._apartmentSearchGrid.Columns.Add("_apartmentSearchGridColumn2", "_apartmentSearchGridColumn2")
        Me._apartmentSearchGrid.Columns.Add("_apartmentSearchGridColumn3", "_apartmentSearchGridColumn3")
        Me._apartmentSearchGrid.Columns.Add("_apartmentSearchGridColumn4", "_apartmentSearchGridColumn4")
        Me.dgv_상점List.Columns.Add("dgv_상점ListColumn0", "dgv_상점ListColumn0")
        Me.dgv_상점List.Columns.Add("dgv_상점ListColumn1", "dgv_상점ListColumn1")
        Me.dgv_상점List.Columns.Add("dgv_상점ListColumn2", "dgv_상점ListColumn2")
        Me.dgv_상점List.Columns.Add("dgv_상점ListColumn3", "dgv_상점ListColumn3")
        Me.dgv_상점List.Columns.Add("dgv_상점ListColumn4", "dgv_상점ListColumn4")
        Me._fareTabControl.TabPages.Add(Me._designatedFareTab)
        Me._fareTabControl.TabPages.Add(Me._deliveryAgentTab)
        AddHandler Me.ShowAllCheckBox.CheckedChanged, AddressOf OnFirstOptionCheckedChanged
        AddHandler Me.DefaultCheckBox.CheckedChanged, AddressOf OnSecondOptionCheckedChanged
        AddHandler Me.dgv_상점List.CellMouseClick, AddressOf OnStoreGridCellClick
        AddHandler Me.Shown, AddressOf OnFormShownInitMap
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me._cashCallRadio.Click, AddressOf OnCallTypeChanged
        AddHandler Me._cardCallRadio.Click, AddressOf OnCallTypeChanged
        AddHandler Me._prepaidCallRadio.Click, AddressOf OnCallTypeChanged
        AddHandler Me.gaButton.Click, AddressOf OnFavorite1Click
        AddHandler Me._keyDaButton.Click, AddressOf OnFavorite3Click
        AddHandler Me._keyRaButton.Click, AddressOf OnFavorite4Click
        AddHandler Me._keyMaButton.Click, AddressOf OnFavorite5Click
        AddHandler Me._keyBaButton.Click, AddressOf OnFavorite6Click
        AddHandler Me.aButton.Click, AddressOf OnFavorite8Click
        AddHandler Me._mapSearchButton2.Click, AddressOf OnSearchMapClick
        AddHandler Me.GetCheckBox02.MouseUp, AddressOf OnCheckboxMouseDown1
        AddHandler Me.GetCheckBox01.MouseUp, AddressOf OnCheckboxMouseDown2
        AddHandler Me.cmb_Eup_myun.Leave, AddressOf OnSearchBoxLeave
        AddHandler Me._num0Button.Click, AddressOf AppendKeypadKey1
        AddHandler Me._num1Button.Click, AddressOf AppendKeypadKey2
        AddHandler Me._num2Button.Click, AddressOf AppendKeypadKey3
        AddHandler Me._num3Button.Click, AddressOf AppendKeypadKey4
        AddHandler Me._num4Button.Click, AddressOf AppendKeypadKey5
        AddHandler Me._num5Button.Click, AddressOf AppendKeypadKey6
        AddHandler Me._num6Button.Click, AddressOf AppendKeypadKey7
        AddHandler Me._num7Button.Click, AddressOf AppendKeypadKey8
        AddHandler Me._num8Button.Click, AddressOf AppendKeypadKey9
        AddHandler Me._num9Button.Click, AddressOf AppendKeypadKey10
        AddHandler Me._numBkButton.Click, AddressOf BackspaceKeypad
        AddHandler Me._numMButton.Click, AddressOf AppendKeypadKey11
        AddHandler Me._backToPanelButton.Click, AddressOf OnResetDefaultScreenClick
        AddHandler Me._keyAButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyBButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyCButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyDButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyEButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyFButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyGButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keySingleButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyHouseButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyFrontButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyLeftButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyCenterButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyRightButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyRearButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyLastHouseButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyOutsideButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keySecondButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keySpaceButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyCircleButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keySharpButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me._keyStarButton.Click, AddressOf OnKeypadButtonClick
        AddHandler Me.AddressDetailTextBox.KeyPress, AddressOf OnEnterKeyPressed
        AddHandler Me.RegionComboBox.DropDown, AddressOf OnDropDownAutoSize
        AddHandler Me.RegionComboBox.Leave, AddressOf OnDefaultItemFill
        AddHandler Me.Resize, AddressOf HandleLayoutChanged
        AddHandler Me.FormClosing, AddressOf HandleFormClosing
        AddHandler Me.TextBox_지번위치검색.TextChanged, AddressOf LotNumberTextChanged
        AddHandler Me.TextBox_지번위치검색.KeyDown, AddressOf LotNumberKeyDown
        AddHandler Me.TextBox_동선택.KeyUp, AddressOf SearchTextKeyUp
        Me.AutoScroll = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
