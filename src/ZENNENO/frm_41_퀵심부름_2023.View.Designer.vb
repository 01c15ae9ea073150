' Designer code of frm_41_퀵심부름_2023: its files declare these controls but no InitializeComponent was kept,
' so this one creates each, sets the names and columns the code reads and lays them out plainly.
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeState()
        Me.Components = New System.ComponentModel.Container()
        Me.SmallCargoButton = New Button()
        Me.FreeCompetitionButton = New Button()
        Me.MediumCargoButton = New Button()
        Me.PersonInChargeButton = New Button()
        Me.CombinedLoadButton = New Button()
        Me.SameDayDispatchButton = New Button()
        Me.HandCargoButton = New Button()
        Me.PickupBusinessNameButton = New Button()
        Me.OneWayButton = New Button()
        Me.DesignatedDispatchButton = New Button()
        Me.LargeCargoButton = New Button()
        Me.RecipientButton = New Button()
        Me.RoundTripButton = New Button()
        Me.DirectDispatchButton = New Button()
        Me.CargoDeliveryButton = New Button()
        Me.ContractVehicleButton = New Button()
        Me.ViaButton = New Button()
        Me.CircuitDeliveryButton = New Button()
        Me.PhoneCallButton = New Button()
        Me.PickupPhoneButton = New Button()
        Me.QuickErrandButton21 = New Button()
        Me.QuickErrandButton22 = New Button()
        Me.QuickErrandButton23 = New Button()
        Me.QuickErrandButton24 = New Button()
        Me.QuickErrandGrid01 = New DataGridView()
        Me.QuickErrandGrid02 = New DataGridView()
        Me.QuickErrandPanel01 = New Panel()
        Me.QuickErrandPanel02 = New Panel()
        Me.QuickErrandOption01 = New RadioButton()
        Me.QuickErrandOption02 = New RadioButton()
        Me.QuickErrandOption03 = New RadioButton()
        Me.QuickErrandOption04 = New RadioButton()
        Me.QuickErrandBrowser = New WebBrowser()
        Me.QuickErrandOption05 = New RadioButton()
        Me.QuickErrandOption06 = New RadioButton()
        Me.QuickErrandOption07 = New RadioButton()
        Me.QuickErrandOption08 = New RadioButton()
        Me.QuickErrandPanel03 = New Panel()
        Me.QuickErrandButton25 = New Button()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caption26 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.ActionButton152 = New System.Windows.Forms.Button()
        Me.ActionButton153 = New System.Windows.Forms.Button()
        Me.ActionButton154 = New System.Windows.Forms.Button()
        Me.ActionButton155 = New System.Windows.Forms.Button()
        Me.ActionButton156 = New System.Windows.Forms.Button()
        Me.ActionButton157 = New System.Windows.Forms.Button()
        Me.ActionButton158 = New System.Windows.Forms.Button()
        Me.ActionButton159 = New System.Windows.Forms.Button()
        Me.ActionButton160 = New System.Windows.Forms.Button()
        Me.ActionButton161 = New System.Windows.Forms.Button()
        Me.ActionButton162 = New System.Windows.Forms.Button()
        Me.ActionButton163 = New System.Windows.Forms.Button()
        Me.ActionButton164 = New System.Windows.Forms.Button()
        Me.ActionButton165 = New System.Windows.Forms.Button()
        Me.ActionButton166 = New System.Windows.Forms.Button()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.ActionButton167 = New System.Windows.Forms.Button()
        Me.Caption27 = New System.Windows.Forms.Label()
        Me.SenderMapBrowser = New System.Windows.Forms.WebBrowser()
        Me.DestinationLocationBrowser = New System.Windows.Forms.WebBrowser()
        Me.PickupLocationBrowser = New System.Windows.Forms.WebBrowser()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.PickupAddressPanel = New System.Windows.Forms.Panel()
        Me.PickupCustomerPanel = New System.Windows.Forms.Panel()
        Me.DropoffAddButtonPanel = New System.Windows.Forms.Panel()
        Me.DropoffCustomerPanel = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.PickupPhonePanel = New System.Windows.Forms.Panel()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.AssignDriverBox = New ZENNENO.TextBoxHint()
        Me.WaitingCallRegisterButton = New System.Windows.Forms.Button()
        Me.RegisterCallButton = New System.Windows.Forms.Button()
        Me.CloseButton2 = New System.Windows.Forms.Button()
        Me.BoxSmallButton = New System.Windows.Forms.Button()
        Me.VehicleDamasButton = New System.Windows.Forms.Button()
        Me.DeliveryOptionButton1 = New System.Windows.Forms.Button()
        Me.PaymentOptionButton = New System.Windows.Forms.Button()
        Me.ItemTypeButton = New System.Windows.Forms.Button()
        Me.VehicleAutoButton = New System.Windows.Forms.Button()
        Me.DeliveryExternalButton = New System.Windows.Forms.Button()
        Me.PaymentCreditButton = New System.Windows.Forms.Button()
        Me.WeightUnder1kgButton = New System.Windows.Forms.Button()
        Me.VehicleExpressButton = New System.Windows.Forms.Button()
        Me.DeliveryOptionButton2 = New System.Windows.Forms.Button()
        Me.PaymentCashButton = New System.Windows.Forms.Button()
        Me.DocumentButton = New System.Windows.Forms.Button()
        Me.Vehicle1TonButton = New System.Windows.Forms.Button()
        Me.DeliveryOneWayButton = New System.Windows.Forms.Button()
        Me.NewInputButton = New System.Windows.Forms.Button()
        Me.SameNameAsPickupButton = New System.Windows.Forms.Button()
        Me.AddCustomerButton = New System.Windows.Forms.Button()
        Me.CustomerInfoPanel = New System.Windows.Forms.Panel()
        Me.Caption1 = New System.Windows.Forms.Label()
        Me.CustomerNameTextBox = New System.Windows.Forms.TextBox()
        Me.CustomerAddressTextBox = New System.Windows.Forms.TextBox()
        Me.CustomerMobileTextBox = New System.Windows.Forms.TextBox()
        Me.Caption4 = New System.Windows.Forms.Label()
        Me.Caption9 = New System.Windows.Forms.Label()
        Me.CustomerSearchButton = New System.Windows.Forms.Button()
        Me.Caption12 = New System.Windows.Forms.Label()
        Me.RequestNotesBox = New System.Windows.Forms.RichTextBox()
        Me.PickupExistingCustomerSearchButton = New System.Windows.Forms.Button()
        Me.DropoffExistingCustomerSearchButton = New System.Windows.Forms.Button()
        Me.DropoffMapSearchButton = New System.Windows.Forms.Button()
        Me.CountLabel2 = New System.Windows.Forms.Label()
        Me.ErrandGrid = New DataGridView()
        Me.TotalAmountLabel = New Label()
        Me.HeaderPanel2 = New Panel()
        Me.ConfirmButton2 = New Button()
        Me.CancelButton4 = New Button()
        Me.PreviewBrowser = New WebBrowser()
        Me.ClearButton = New Button()
        Me.FooterPanel = New Panel()
        Me.NoteBox = New TextBoxHint()
        Me.ContentPanel = New Panel()
        Me.SearchBox = New TextBoxHint()
        Me.RefreshButton = New Button()
        Me.PickupRadio = New RadioButton()
        Me.DeliveryRadio = New RadioButton()
        Me.UrgentRadio = New RadioButton()
        Me.HistoryGrid = New DataGridView()
        Me.NameColumn3 = New DataGridViewTextBoxColumn()
        Me.QuantityColumn = New DataGridViewTextBoxColumn()
        Me.PriceColumn = New DataGridViewTextBoxColumn()
        Me.TotalColumn2 = New DataGridViewTextBoxColumn()
        Me.DateColumn = New DataGridViewTextBoxColumn()
        Me.AddressColumn = New DataGridViewTextBoxColumn()
        Me.StatusColumn = New DataGridViewTextBoxColumn()
        Me.NoteColumn = New DataGridViewTextBoxColumn()
        Me.RemoveColumn = New DataGridViewTextBoxColumn()
        Me.EditColumn = New DataGridViewTextBoxColumn()
        Me.CheckColumn = New DataGridViewTextBoxColumn()
        Me.IdColumn = New DataGridViewTextBoxColumn()
        Me.ServiceColumn = New DataGridViewTextBoxColumn()
        Me.PlaceOrderButton = New Button()
        Me.SidePanel = New Panel()
        Me.BackButton = New Button()
        Me.DriverSearchGrid = New System.Windows.Forms.DataGridView()
        Me.DropoffAddressPanel = New System.Windows.Forms.Panel()
        Me.DropoffAddressBox = New TextBoxHint()
        Me.DropoffPhoneBox = New TextBoxHint()
        Me.PickupPhoneBox = New TextBoxHint()
        Me.StoreSelectCloseButton = New System.Windows.Forms.Button()
        Me.Caption2 = New System.Windows.Forms.Label()
        Me.StoreSearchBox = New System.Windows.Forms.TextBox()
        Me.StoreInfoPanel = New System.Windows.Forms.Panel()
        Me.StoreMobileBox = New System.Windows.Forms.TextBox()
        Me.StoreAddressBox = New System.Windows.Forms.TextBox()
        Me.StoreCaption18 = New System.Windows.Forms.Label()
        Me.StoreLocationButton = New System.Windows.Forms.Button()
        Me.StoreNameCaption = New System.Windows.Forms.Label()
        Me.StoreCaption11 = New System.Windows.Forms.Label()
        Me.StoreCaption16 = New System.Windows.Forms.Label()
        Me.StoreDetailAddressBox = New System.Windows.Forms.TextBox()
        Me.StoreSaveChangesButton = New System.Windows.Forms.Button()
        Me.StoreNewAddButton = New System.Windows.Forms.Button()
        Me.StoreLandlineBox = New System.Windows.Forms.TextBox()
        Me.StoreCloseButton = New System.Windows.Forms.Button()
        Me.StoreCustomerGrid = New System.Windows.Forms.DataGridView()
        Me.StoreCustomerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreContactColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreAddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreDetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreMobileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StorePhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreNoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreGradeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreAgencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActionButton136 = New System.Windows.Forms.Button()
        Me.ActionButton137 = New System.Windows.Forms.Button()
        Me.ActionButton138 = New System.Windows.Forms.Button()
        Me.ActionButton139 = New System.Windows.Forms.Button()
        Me.ActionButton140 = New System.Windows.Forms.Button()
        Me.ActionButton141 = New System.Windows.Forms.Button()
        Me.ActionButton142 = New System.Windows.Forms.Button()
        Me.ActionButton143 = New System.Windows.Forms.Button()
        Me.ActionButton144 = New System.Windows.Forms.Button()
        Me.ActionButton145 = New System.Windows.Forms.Button()
        Me.ActionButton146 = New System.Windows.Forms.Button()
        Me.ActionButton147 = New System.Windows.Forms.Button()
        Me.ActionButton148 = New System.Windows.Forms.Button()
        Me.ActionButton149 = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Caption16 = New System.Windows.Forms.Label()
        Me.Caption17 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Caption18 = New System.Windows.Forms.Label()
        Me.intxtMgrTel = New InputTel()
        Me.ActionButton150 = New System.Windows.Forms.Button()
        Me.Caption19 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Caption20 = New System.Windows.Forms.Label()
        Me.Caption21 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Caption22 = New System.Windows.Forms.Label()
        Me.ActionButton151 = New System.Windows.Forms.Button()
        Me.GridView14 = New System.Windows.Forms.DataGridView()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InitialSearchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderHistoryTabs = New System.Windows.Forms.TabControl()
        Me.IconList = New System.Windows.Forms.ImageList(Me.Components)
        Me.ErrandTab = New System.Windows.Forms.TabPage()
        Me.ErrandPanel = New System.Windows.Forms.Panel()
        Me.P_심부름_도착지선택 = New System.Windows.Forms.Panel()
        Me.DropoffMapBrowser = New System.Windows.Forms.WebBrowser()
        Me.DropoffDetailAddressBox = New TextBoxHint()
        Me.DropoffCustomerNameBox = New TextBoxHint()
        Me.Caption24 = New System.Windows.Forms.Label()
        Me.GridView3 = New System.Windows.Forms.DataGridView()
        Me.GridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActionButton2 = New System.Windows.Forms.Button()
        Me.GridView6 = New System.Windows.Forms.DataGridView()
        Me.GridView7 = New System.Windows.Forms.DataGridView()
        Me.Caption14 = New System.Windows.Forms.Label()
        Me.ActionButton87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.ActionButton89 = New System.Windows.Forms.Button()
        Me.Caption15 = New System.Windows.Forms.Label()
        Me.PickupSelectPanel = New System.Windows.Forms.Panel()
        Me.PickupDetailAddressBox = New TextBoxHint()
        Me.PickupAddressBox = New TextBoxHint()
        Me.txt_Q_출발지_고객명 = New TextBoxHint()
        Me.Caption23 = New System.Windows.Forms.Label()
        Me.GridView9 = New System.Windows.Forms.DataGridView()
        Me.GridView10 = New System.Windows.Forms.DataGridView()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridView11 = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser()
        Me.ActionButton69 = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.ActionButton70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.ActionButton72 = New System.Windows.Forms.Button()
        Me.ActionButton73 = New System.Windows.Forms.Button()
        Me.ActionButton90 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.ActionButton92 = New System.Windows.Forms.Button()
        Me.ActionButton93 = New System.Windows.Forms.Button()
        Me.ActionButton94 = New System.Windows.Forms.Button()
        Me.ActionButton95 = New System.Windows.Forms.Button()
        Me.ActionButton96 = New System.Windows.Forms.Button()
        Me.ActionButton97 = New System.Windows.Forms.Button()
        Me.ActionButton98 = New System.Windows.Forms.Button()
        Me.ActionButton99 = New System.Windows.Forms.Button()
        Me.ActionButton100 = New System.Windows.Forms.Button()
        Me.ActionButton101 = New System.Windows.Forms.Button()
        Me.ActionButton102 = New System.Windows.Forms.Button()
        Me.ActionButton103 = New System.Windows.Forms.Button()
        Me.ActionButton104 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.ActionButton106 = New System.Windows.Forms.Button()
        Me.ActionButton107 = New System.Windows.Forms.Button()
        Me.ActionButton108 = New System.Windows.Forms.Button()
        Me.ActionButton109 = New System.Windows.Forms.Button()
        Me.ActionButton110 = New System.Windows.Forms.Button()
        Me.ActionButton111 = New System.Windows.Forms.Button()
        Me.ActionButton112 = New System.Windows.Forms.Button()
        Me.ActionButton113 = New System.Windows.Forms.Button()
        Me.ActionButton114 = New System.Windows.Forms.Button()
        Me.ActionButton115 = New System.Windows.Forms.Button()
        Me.ActionButton116 = New System.Windows.Forms.Button()
        Me.ActionButton117 = New System.Windows.Forms.Button()
        Me.ActionButton118 = New System.Windows.Forms.Button()
        Me.ActionButton119 = New System.Windows.Forms.Button()
        Me.ActionButton120 = New System.Windows.Forms.Button()
        Me.ActionButton121 = New System.Windows.Forms.Button()
        Me.ActionButton122 = New System.Windows.Forms.Button()
        Me.ActionButton123 = New System.Windows.Forms.Button()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.ActionButton125 = New System.Windows.Forms.Button()
        Me.ActionButton126 = New System.Windows.Forms.Button()
        Me.ActionButton127 = New System.Windows.Forms.Button()
        Me.ActionButton128 = New System.Windows.Forms.Button()
        Me.ActionButton129 = New System.Windows.Forms.Button()
        Me.ActionButton130 = New System.Windows.Forms.Button()
        Me.ActionButton131 = New System.Windows.Forms.Button()
        Me.ActionButton132 = New System.Windows.Forms.Button()
        Me.ActionButton133 = New System.Windows.Forms.Button()
        Me.ActionButton134 = New System.Windows.Forms.Button()
        Me.GridView12 = New System.Windows.Forms.DataGridView()
        Me.GridView13 = New System.Windows.Forms.DataGridView()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.ActionButton135 = New System.Windows.Forms.Button()
        Me.InputTel2 = New InputTel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button162 = New System.Windows.Forms.Button()
        Me.p_심부름_출발_추가 = New System.Windows.Forms.Panel()
        Me.P_심부름_도착_전화번호 = New System.Windows.Forms.Panel()
        Me.EditContentButton = New System.Windows.Forms.Button()
        Me.CancelCallButton = New System.Windows.Forms.Button()
        Me.Caption45 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.DeliveryFeeInput = New NumberInputControl.NumberInput()
        Me.Caption44 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.OtherSurchargeInput = New NumberInputControl.NumberInput()
        Me.Caption47 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.WaitingSurchargeInput = New NumberInputControl.NumberInput()
        Me.Caption46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Caption42 = New System.Windows.Forms.Label()
        Me.Caption48 = New System.Windows.Forms.Label()
        Me.Caption41 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.DistanceSurchargeInput = New NumberInputControl.NumberInput()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ReservationTimePanel = New System.Windows.Forms.Panel()
        Me.ReservationDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.ReservationHourUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ReservationMinuteUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CommissionCheckBox = New System.Windows.Forms.CheckBox()
        Me.ReservationCheckBox = New System.Windows.Forms.CheckBox()
        Me.PaymentCardButton = New System.Windows.Forms.Button()
        Me.Btn_Q_종류_중박스 = New System.Windows.Forms.Button()
        Me.VehicleLaboButton = New System.Windows.Forms.Button()
        Me.RouteViaButton = New System.Windows.Forms.Button()
        Me.PaymentCollectButton = New System.Windows.Forms.Button()
        Me.Btn_Q_배송_왕복 = New System.Windows.Forms.Button()
        Me.Btn_Q_결제_이체 = New System.Windows.Forms.Button()
        Me.Btn_Q_종류_쇼핑백 = New System.Windows.Forms.Button()
        Me.Btn_Q_배송_찾아오기 = New System.Windows.Forms.Button()
        Me.Btn_신규고객등록 = New System.Windows.Forms.Button()
        Me.PickupMapSearchButton = New System.Windows.Forms.Button()
        Me.ActionButton5 = New System.Windows.Forms.Button()
        Me.PickupDropoffSearchPanel = New System.Windows.Forms.Panel()
        Me.SearchCloseButton = New System.Windows.Forms.Button()
        Me.PickupDropoffGrid = New System.Windows.Forms.DataGridView()
        Me.Caption10 = New System.Windows.Forms.Label()
        Me.PickupDropoffSearchBox = New System.Windows.Forms.TextBox()
        Me.ExistingCustomerSearchPanel = New System.Windows.Forms.Panel()
        Me.SelectCloseButton = New System.Windows.Forms.Button()
        Me.dbg_Q_고객 = New System.Windows.Forms.DataGridView()
        Me.CustomerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddressColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.상세주소 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.휴대전화 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.추가사항 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.고객등급 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgencyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LongitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LatitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecordNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Caption13 = New System.Windows.Forms.Label()
        Me.ExistingCustomerSearchBox = New System.Windows.Forms.TextBox()
        Me.QuickCustomersOnlyRadio = New System.Windows.Forms.RadioButton()
        Me.AllViewRadio = New System.Windows.Forms.RadioButton()
        Me.StoreCustomersOnlyRadio = New System.Windows.Forms.RadioButton()
        Me.UpButton = New System.Windows.Forms.Button()
        Me.DownButton = New System.Windows.Forms.Button()
        Me.ErrandCustomerAllGrid = New System.Windows.Forms.DataGridView()
        Me.TotalAmountCaption = New System.Windows.Forms.Label()
        Me.CustomerAddressSearchPanel = New System.Windows.Forms.Panel()
        Me.CustomerAddressSearchButton = New System.Windows.Forms.Button()
        Me.SelectConfirmButton = New System.Windows.Forms.Button()
        Me.CustomerMapBrowser = New System.Windows.Forms.WebBrowser()
        Me.AddressSearchButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CustomerDetailAddressBox = New TextBoxHint()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AddressSearchBox = New TextBoxHint()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        Me.PickupCustomerRadio = New System.Windows.Forms.RadioButton()
        Me.PickupDropoffAllRadio = New System.Windows.Forms.RadioButton()
        Me.DropoffCustomerRadio = New System.Windows.Forms.RadioButton()
        Me.PickupDropoffAllGrid = New System.Windows.Forms.DataGridView()
        Me.CallTableGrid = New System.Windows.Forms.DataGridView()
        Me.PickupDropoffCustomerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffDestinationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffDirectionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffPhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffAddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffDetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffContentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffLatitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffLongitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffFeeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffStoreColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PickupDropoffRecordColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverSearchButton = New System.Windows.Forms.Button()
        Me.DriverSearchPanel = New System.Windows.Forms.Panel()
        Me.DriverSearchCloseButton = New System.Windows.Forms.Button()
        Me.P_QN_기존고객_검색하기 = New System.Windows.Forms.Panel()
        Me.Btn_QN_그냥닫기 = New System.Windows.Forms.Button()
        Me.StoreShopNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreLongitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreLatitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StoreRecordColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StoreCustomerNameBox = New System.Windows.Forms.TextBox()
        Me.CoordinatesCaption = New System.Windows.Forms.Label()
        Me.SwapPickupDropoffButton = New System.Windows.Forms.Button()
        Me.Caption5 = New System.Windows.Forms.Label()
        Me.SameAsPickupButton = New System.Windows.Forms.Button()
        Me.AdditionalInfoBox = New System.Windows.Forms.RichTextBox()
        Me.Caption3 = New System.Windows.Forms.Label()
        Me.Caption6 = New System.Windows.Forms.Label()
        Me.StoreAdditionalInfoBox = New System.Windows.Forms.RichTextBox()
        Me.Caption8 = New System.Windows.Forms.Label()
        Me.CustomerInfoSaveButton = New System.Windows.Forms.Button()
        Me.Caption7 = New System.Windows.Forms.Label()
        Me.CustomerLandlineBox = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DistanceFeeBackPanel = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Caption11 = New System.Windows.Forms.Label()
        Me.BaseDistanceInput = New NumberInputControl.NumberInput()
        Me.ExtraDistanceInput = New NumberInputControl.NumberInput()
        Me.Caption25 = New System.Windows.Forms.Label()
        Me.ExtraFeeInput = New NumberInputControl.NumberInput()
        Me.Caption28 = New System.Windows.Forms.Label()
        Me.BaseFeeInput = New NumberInputControl.NumberInput()
        Me.Caption29 = New System.Windows.Forms.Label()
        Me.Caption30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.SaveDistanceFeeButton = New System.Windows.Forms.Button()
        Me.Caption32 = New System.Windows.Forms.Label()
        Me.get_ResultGrid = New DataGridView()
        Me.GetContentPanel2 = New Panel()
        Me.CancelButton3 = New Button()
        Me.SearchTextBox = New TextBox()
        Me.OrderGrid = New DataGridView()
        Me.CanvasPanel = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        Me.SmallCargoButton.Name = "소화물_버튼"
        Me.SmallCargoButton.Text = "소화물"
        Me.SmallCargoButton.Size = New System.Drawing.Size(75, 30)
        Me.SmallCargoButton.Location = New System.Drawing.Point(4, 4)
        Me.QuickErrandPanel01.Controls.Add(Me.SmallCargoButton)
        Me.FreeCompetitionButton.Name = "자유경쟁_버튼"
        Me.FreeCompetitionButton.Text = "자유경쟁"
        Me.FreeCompetitionButton.Size = New System.Drawing.Size(75, 30)
        Me.FreeCompetitionButton.Location = New System.Drawing.Point(83, 4)
        Me.QuickErrandPanel01.Controls.Add(Me.FreeCompetitionButton)
        Me.MediumCargoButton.Name = "중화물_버튼"
        Me.MediumCargoButton.Text = "중화물"
        Me.MediumCargoButton.Size = New System.Drawing.Size(75, 30)
        Me.MediumCargoButton.Location = New System.Drawing.Point(162, 4)
        Me.QuickErrandPanel01.Controls.Add(Me.MediumCargoButton)
        Me.PersonInChargeButton.Name = "담당자_버튼"
        Me.PersonInChargeButton.Text = "담당자"
        Me.PersonInChargeButton.Size = New System.Drawing.Size(75, 30)
        Me.PersonInChargeButton.Location = New System.Drawing.Point(241, 4)
        Me.QuickErrandPanel01.Controls.Add(Me.PersonInChargeButton)
        Me.CombinedLoadButton.Name = "합짐_버튼"
        Me.CombinedLoadButton.Text = "합짐"
        Me.CombinedLoadButton.Size = New System.Drawing.Size(75, 30)
        Me.CombinedLoadButton.Location = New System.Drawing.Point(320, 4)
        Me.QuickErrandPanel01.Controls.Add(Me.CombinedLoadButton)
        Me.SameDayDispatchButton.Name = "당일배차_버튼"
        Me.SameDayDispatchButton.Text = "당일배차"
        Me.SameDayDispatchButton.Size = New System.Drawing.Size(75, 30)
        Me.SameDayDispatchButton.Location = New System.Drawing.Point(4, 38)
        Me.QuickErrandPanel01.Controls.Add(Me.SameDayDispatchButton)
        Me.HandCargoButton.Name = "손화물_버튼"
        Me.HandCargoButton.Text = "손화물"
        Me.HandCargoButton.Size = New System.Drawing.Size(75, 30)
        Me.HandCargoButton.Location = New System.Drawing.Point(83, 38)
        Me.QuickErrandPanel01.Controls.Add(Me.HandCargoButton)
        Me.PickupBusinessNameButton.Name = "출발지상호_버튼"
        Me.PickupBusinessNameButton.Text = "출발지상호"
        Me.PickupBusinessNameButton.Size = New System.Drawing.Size(75, 30)
        Me.PickupBusinessNameButton.Location = New System.Drawing.Point(162, 38)
        Me.QuickErrandPanel01.Controls.Add(Me.PickupBusinessNameButton)
        Me.OneWayButton.Name = "편도_버튼"
        Me.OneWayButton.Text = "편도"
        Me.OneWayButton.Size = New System.Drawing.Size(75, 30)
        Me.OneWayButton.Location = New System.Drawing.Point(241, 38)
        Me.QuickErrandPanel01.Controls.Add(Me.OneWayButton)
        Me.DesignatedDispatchButton.Name = "지정배차_버튼"
        Me.DesignatedDispatchButton.Text = "지정배차"
        Me.DesignatedDispatchButton.Size = New System.Drawing.Size(75, 30)
        Me.DesignatedDispatchButton.Location = New System.Drawing.Point(320, 38)
        Me.QuickErrandPanel01.Controls.Add(Me.DesignatedDispatchButton)
        Me.LargeCargoButton.Name = "대형화물_버튼"
        Me.LargeCargoButton.Text = "대형화물"
        Me.LargeCargoButton.Size = New System.Drawing.Size(75, 30)
        Me.LargeCargoButton.Location = New System.Drawing.Point(4, 72)
        Me.QuickErrandPanel01.Controls.Add(Me.LargeCargoButton)
        Me.RecipientButton.Name = "인수자_버튼"
        Me.RecipientButton.Text = "인수자"
        Me.RecipientButton.Size = New System.Drawing.Size(75, 30)
        Me.RecipientButton.Location = New System.Drawing.Point(83, 72)
        Me.QuickErrandPanel01.Controls.Add(Me.RecipientButton)
        Me.RoundTripButton.Name = "왕복_버튼"
        Me.RoundTripButton.Text = "왕복"
        Me.RoundTripButton.Size = New System.Drawing.Size(75, 30)
        Me.RoundTripButton.Location = New System.Drawing.Point(162, 72)
        Me.QuickErrandPanel01.Controls.Add(Me.RoundTripButton)
        Me.DirectDispatchButton.Name = "직접배차_버튼"
        Me.DirectDispatchButton.Text = "직접배차"
        Me.DirectDispatchButton.Size = New System.Drawing.Size(75, 30)
        Me.DirectDispatchButton.Location = New System.Drawing.Point(241, 72)
        Me.QuickErrandPanel01.Controls.Add(Me.DirectDispatchButton)
        Me.CargoDeliveryButton.Name = "화물전달_버튼"
        Me.CargoDeliveryButton.Text = "화물전달"
        Me.CargoDeliveryButton.Size = New System.Drawing.Size(75, 30)
        Me.CargoDeliveryButton.Location = New System.Drawing.Point(320, 72)
        Me.QuickErrandPanel01.Controls.Add(Me.CargoDeliveryButton)
        Me.ContractVehicleButton.Name = "지입차사용_버튼"
        Me.ContractVehicleButton.Text = "지입차사용"
        Me.ContractVehicleButton.Size = New System.Drawing.Size(75, 30)
        Me.ContractVehicleButton.Location = New System.Drawing.Point(4, 106)
        Me.QuickErrandPanel01.Controls.Add(Me.ContractVehicleButton)
        Me.ViaButton.Name = "경유_버튼"
        Me.ViaButton.Text = "경유"
        Me.ViaButton.Size = New System.Drawing.Size(75, 30)
        Me.ViaButton.Location = New System.Drawing.Point(83, 106)
        Me.QuickErrandPanel01.Controls.Add(Me.ViaButton)
        Me.CircuitDeliveryButton.Name = "순회배송_버튼"
        Me.CircuitDeliveryButton.Text = "순회배송"
        Me.CircuitDeliveryButton.Size = New System.Drawing.Size(75, 30)
        Me.CircuitDeliveryButton.Location = New System.Drawing.Point(162, 106)
        Me.QuickErrandPanel01.Controls.Add(Me.CircuitDeliveryButton)
        Me.PhoneCallButton.Name = "통화_버튼"
        Me.PhoneCallButton.Text = "통화"
        Me.PhoneCallButton.Size = New System.Drawing.Size(75, 30)
        Me.PhoneCallButton.Location = New System.Drawing.Point(241, 106)
        Me.QuickErrandPanel01.Controls.Add(Me.PhoneCallButton)
        Me.PickupPhoneButton.Name = "출발지전화_버튼"
        Me.PickupPhoneButton.Text = "출발지전화"
        Me.PickupPhoneButton.Size = New System.Drawing.Size(75, 30)
        Me.PickupPhoneButton.Location = New System.Drawing.Point(320, 106)
        Me.QuickErrandPanel01.Controls.Add(Me.PickupPhoneButton)
        Me.QuickErrandButton21.Name = "QuickErrandButton21"
        Me.QuickErrandButton21.Text = "QuickErrand"
        Me.QuickErrandButton21.Size = New System.Drawing.Size(75, 30)
        Me.QuickErrandButton21.Location = New System.Drawing.Point(4, 140)
        Me.QuickErrandPanel01.Controls.Add(Me.QuickErrandButton21)
        Me.QuickErrandButton22.Name = "QuickErrandButton22"
        Me.QuickErrandButton22.Text = "QuickErrand"
        Me.QuickErrandButton22.Size = New System.Drawing.Size(75, 30)
        Me.QuickErrandButton22.Location = New System.Drawing.Point(83, 140)
        Me.QuickErrandPanel01.Controls.Add(Me.QuickErrandButton22)
        Me.QuickErrandButton23.Name = "QuickErrandButton23"
        Me.QuickErrandButton23.Text = "QuickErrand"
        Me.QuickErrandButton23.Size = New System.Drawing.Size(75, 30)
        Me.QuickErrandButton23.Location = New System.Drawing.Point(162, 140)
        Me.QuickErrandPanel01.Controls.Add(Me.QuickErrandButton23)
        Me.QuickErrandButton24.Name = "QuickErrandButton24"
        Me.QuickErrandButton24.Text = "QuickErrand"
        Me.QuickErrandButton24.Size = New System.Drawing.Size(75, 30)
        Me.QuickErrandButton24.Location = New System.Drawing.Point(241, 140)
        Me.QuickErrandPanel01.Controls.Add(Me.QuickErrandButton24)
        Me.QuickErrandGrid01.Name = "QuickErrandGrid01"
        Me.QuickErrandGrid01.Size = New System.Drawing.Size(480, 220)
        Me.QuickErrandGrid01.Location = New System.Drawing.Point(4, 4)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandGrid01)
        Me.QuickErrandGrid02.Name = "QuickErrandGrid02"
        Me.QuickErrandGrid02.Size = New System.Drawing.Size(480, 220)
        Me.QuickErrandGrid02.Location = New System.Drawing.Point(488, 4)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandGrid02)
        Me.QuickErrandPanel01.Name = "QuickErrandPanel01"
        Me.QuickErrandPanel01.Size = New System.Drawing.Size(420, 178)
        Me.QuickErrandPanel01.Location = New System.Drawing.Point(4, 228)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandPanel01)
        Me.QuickErrandPanel02.Name = "QuickErrandPanel02"
        Me.QuickErrandPanel02.Size = New System.Drawing.Size(320, 120)
        Me.QuickErrandPanel02.Location = New System.Drawing.Point(428, 228)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandPanel02)
        Me.QuickErrandOption01.Name = "QuickErrandOption01"
        Me.QuickErrandOption01.Text = "QuickErrandOption01"
        Me.QuickErrandOption01.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption01.Location = New System.Drawing.Point(4, 4)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption01)
        Me.QuickErrandOption02.Name = "QuickErrandOption02"
        Me.QuickErrandOption02.Text = "QuickErrandOption02"
        Me.QuickErrandOption02.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption02.Location = New System.Drawing.Point(118, 4)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption02)
        Me.QuickErrandOption03.Name = "QuickErrandOption03"
        Me.QuickErrandOption03.Text = "QuickErrandOption03"
        Me.QuickErrandOption03.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption03.Location = New System.Drawing.Point(4, 32)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption03)
        Me.QuickErrandOption04.Name = "QuickErrandOption04"
        Me.QuickErrandOption04.Text = "QuickErrandOption04"
        Me.QuickErrandOption04.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption04.Location = New System.Drawing.Point(118, 32)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption04)
        Me.QuickErrandBrowser.Name = "QuickErrandBrowser"
        Me.QuickErrandBrowser.Size = New System.Drawing.Size(480, 320)
        Me.QuickErrandBrowser.Location = New System.Drawing.Point(4, 410)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandBrowser)
        Me.QuickErrandOption05.Name = "QuickErrandOption05"
        Me.QuickErrandOption05.Text = "QuickErrandOption05"
        Me.QuickErrandOption05.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption05.Location = New System.Drawing.Point(4, 60)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption05)
        Me.QuickErrandOption06.Name = "QuickErrandOption06"
        Me.QuickErrandOption06.Text = "QuickErrandOption06"
        Me.QuickErrandOption06.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption06.Location = New System.Drawing.Point(118, 60)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption06)
        Me.QuickErrandOption07.Name = "QuickErrandOption07"
        Me.QuickErrandOption07.Text = "QuickErrandOption07"
        Me.QuickErrandOption07.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption07.Location = New System.Drawing.Point(4, 88)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption07)
        Me.QuickErrandOption08.Name = "QuickErrandOption08"
        Me.QuickErrandOption08.Text = "QuickErrandOption08"
        Me.QuickErrandOption08.Size = New System.Drawing.Size(110, 24)
        Me.QuickErrandOption08.Location = New System.Drawing.Point(118, 88)
        Me.QuickErrandPanel02.Controls.Add(Me.QuickErrandOption08)
        Me.QuickErrandPanel03.Name = "QuickErrandPanel03"
        Me.QuickErrandPanel03.Size = New System.Drawing.Size(320, 40)
        Me.QuickErrandPanel03.Location = New System.Drawing.Point(488, 410)
        Me.ErrandPanel.Controls.Add(Me.QuickErrandPanel03)
        Me.QuickErrandButton25.Name = "QuickErrandButton25"
        Me.QuickErrandButton25.Text = "QuickErrand"
        Me.QuickErrandButton25.Size = New System.Drawing.Size(75, 30)
        Me.QuickErrandButton25.Location = New System.Drawing.Point(320, 140)
        Me.QuickErrandPanel01.Controls.Add(Me.QuickErrandButton25)
        Me.Column24.Name = "Column24"
        Me.Column24.HeaderText = "Column24"
        Me.QuickErrandGrid02.Columns.Add(Me.Column24)
        Me.Caption26.Name = "Caption26"
        Me.Caption26.Text = "Caption26"
        Me.Caption26.AutoSize = True
        Me.Caption26.Size = New System.Drawing.Size(100, 20)
        Me.Caption26.Location = New System.Drawing.Point(812, 410)
        Me.ErrandPanel.Controls.Add(Me.Caption26)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(320, 40)
        Me.Panel22.Location = New System.Drawing.Point(4, 734)
        Me.ErrandPanel.Controls.Add(Me.Panel22)
        Me.ActionButton152.Name = "ActionButton152"
        Me.ActionButton152.Text = "Action"
        Me.ActionButton152.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton152.Location = New System.Drawing.Point(328, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton152)
        Me.ActionButton153.Name = "ActionButton153"
        Me.ActionButton153.Text = "Action"
        Me.ActionButton153.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton153.Location = New System.Drawing.Point(407, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton153)
        Me.ActionButton154.Name = "ActionButton154"
        Me.ActionButton154.Text = "Action"
        Me.ActionButton154.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton154.Location = New System.Drawing.Point(486, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton154)
        Me.ActionButton155.Name = "ActionButton155"
        Me.ActionButton155.Text = "Action"
        Me.ActionButton155.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton155.Location = New System.Drawing.Point(565, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton155)
        Me.ActionButton156.Name = "ActionButton156"
        Me.ActionButton156.Text = "Action"
        Me.ActionButton156.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton156.Location = New System.Drawing.Point(644, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton156)
        Me.ActionButton157.Name = "ActionButton157"
        Me.ActionButton157.Text = "Action"
        Me.ActionButton157.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton157.Location = New System.Drawing.Point(723, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton157)
        Me.ActionButton158.Name = "ActionButton158"
        Me.ActionButton158.Text = "Action"
        Me.ActionButton158.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton158.Location = New System.Drawing.Point(802, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton158)
        Me.ActionButton159.Name = "ActionButton159"
        Me.ActionButton159.Text = "Action"
        Me.ActionButton159.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton159.Location = New System.Drawing.Point(881, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton159)
        Me.ActionButton160.Name = "ActionButton160"
        Me.ActionButton160.Text = "Action"
        Me.ActionButton160.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton160.Location = New System.Drawing.Point(960, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton160)
        Me.ActionButton161.Name = "ActionButton161"
        Me.ActionButton161.Text = "Action"
        Me.ActionButton161.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton161.Location = New System.Drawing.Point(1039, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton161)
        Me.ActionButton162.Name = "ActionButton162"
        Me.ActionButton162.Text = "Action"
        Me.ActionButton162.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton162.Location = New System.Drawing.Point(1118, 734)
        Me.ErrandPanel.Controls.Add(Me.ActionButton162)
        Me.ActionButton163.Name = "ActionButton163"
        Me.ActionButton163.Text = "Action"
        Me.ActionButton163.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton163.Location = New System.Drawing.Point(4, 778)
        Me.ErrandPanel.Controls.Add(Me.ActionButton163)
        Me.ActionButton164.Name = "ActionButton164"
        Me.ActionButton164.Text = "Action"
        Me.ActionButton164.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton164.Location = New System.Drawing.Point(83, 778)
        Me.ErrandPanel.Controls.Add(Me.ActionButton164)
        Me.ActionButton165.Name = "ActionButton165"
        Me.ActionButton165.Text = "Action"
        Me.ActionButton165.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton165.Location = New System.Drawing.Point(162, 778)
        Me.ErrandPanel.Controls.Add(Me.ActionButton165)
        Me.ActionButton166.Name = "ActionButton166"
        Me.ActionButton166.Text = "Action"
        Me.ActionButton166.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton166.Location = New System.Drawing.Point(241, 778)
        Me.ErrandPanel.Controls.Add(Me.ActionButton166)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(100, 23)
        Me.MaskedTextBox2.Location = New System.Drawing.Point(320, 778)
        Me.ErrandPanel.Controls.Add(Me.MaskedTextBox2)
        Me.ActionButton167.Name = "ActionButton167"
        Me.ActionButton167.Text = "Action"
        Me.ActionButton167.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton167.Location = New System.Drawing.Point(424, 778)
        Me.ErrandPanel.Controls.Add(Me.ActionButton167)
        Me.Caption27.Name = "Caption27"
        Me.Caption27.Text = "Caption27"
        Me.Caption27.AutoSize = True
        Me.Caption27.Size = New System.Drawing.Size(100, 20)
        Me.Caption27.Location = New System.Drawing.Point(503, 778)
        Me.ErrandPanel.Controls.Add(Me.Caption27)
        Me.SenderMapBrowser.Name = "SenderMapBrowser"
        Me.SenderMapBrowser.Size = New System.Drawing.Size(480, 320)
        Me.SenderMapBrowser.Location = New System.Drawing.Point(607, 778)
        Me.ErrandPanel.Controls.Add(Me.SenderMapBrowser)
        Me.DestinationLocationBrowser.Name = "DestinationLocationBrowser"
        Me.DestinationLocationBrowser.Size = New System.Drawing.Size(480, 320)
        Me.DestinationLocationBrowser.Location = New System.Drawing.Point(4, 1102)
        Me.ErrandPanel.Controls.Add(Me.DestinationLocationBrowser)
        Me.PickupLocationBrowser.Name = "PickupLocationBrowser"
        Me.PickupLocationBrowser.Size = New System.Drawing.Size(480, 320)
        Me.PickupLocationBrowser.Location = New System.Drawing.Point(488, 1102)
        Me.ErrandPanel.Controls.Add(Me.PickupLocationBrowser)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(320, 40)
        Me.Panel23.Location = New System.Drawing.Point(4, 1426)
        Me.ErrandPanel.Controls.Add(Me.Panel23)
        Me.PickupAddressPanel.Name = "PickupAddressPanel"
        Me.PickupAddressPanel.Size = New System.Drawing.Size(320, 40)
        Me.PickupAddressPanel.Location = New System.Drawing.Point(328, 1426)
        Me.ErrandPanel.Controls.Add(Me.PickupAddressPanel)
        Me.PickupCustomerPanel.Name = "PickupCustomerPanel"
        Me.PickupCustomerPanel.Size = New System.Drawing.Size(320, 40)
        Me.PickupCustomerPanel.Location = New System.Drawing.Point(652, 1426)
        Me.ErrandPanel.Controls.Add(Me.PickupCustomerPanel)
        Me.DropoffAddButtonPanel.Name = "DropoffAddButtonPanel"
        Me.DropoffAddButtonPanel.Size = New System.Drawing.Size(320, 40)
        Me.DropoffAddButtonPanel.Location = New System.Drawing.Point(4, 1470)
        Me.ErrandPanel.Controls.Add(Me.DropoffAddButtonPanel)
        Me.DropoffCustomerPanel.Name = "DropoffCustomerPanel"
        Me.DropoffCustomerPanel.Size = New System.Drawing.Size(320, 40)
        Me.DropoffCustomerPanel.Location = New System.Drawing.Point(328, 1470)
        Me.ErrandPanel.Controls.Add(Me.DropoffCustomerPanel)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(320, 40)
        Me.Panel24.Location = New System.Drawing.Point(652, 1470)
        Me.ErrandPanel.Controls.Add(Me.Panel24)
        Me.PickupPhonePanel.Name = "PickupPhonePanel"
        Me.PickupPhonePanel.Size = New System.Drawing.Size(320, 40)
        Me.PickupPhonePanel.Location = New System.Drawing.Point(4, 1514)
        Me.ErrandPanel.Controls.Add(Me.PickupPhonePanel)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(640, 110)
        Me.OptionsPanel.Location = New System.Drawing.Point(328, 1514)
        Me.ErrandPanel.Controls.Add(Me.OptionsPanel)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(320, 40)
        Me.Panel32.Location = New System.Drawing.Point(4, 1628)
        Me.ErrandPanel.Controls.Add(Me.Panel32)
        Me.AssignDriverBox.Name = "AssignDriverBox"
        Me.AssignDriverBox.Size = New System.Drawing.Size(150, 23)
        Me.AssignDriverBox.Location = New System.Drawing.Point(328, 1628)
        Me.ErrandPanel.Controls.Add(Me.AssignDriverBox)
        Me.WaitingCallRegisterButton.Name = "WaitingCallRegisterButton"
        Me.WaitingCallRegisterButton.Text = "WaitingCallRegister"
        Me.WaitingCallRegisterButton.Size = New System.Drawing.Size(75, 30)
        Me.WaitingCallRegisterButton.Location = New System.Drawing.Point(482, 1628)
        Me.ErrandPanel.Controls.Add(Me.WaitingCallRegisterButton)
        Me.RegisterCallButton.Name = "RegisterCallButton"
        Me.RegisterCallButton.Text = "RegisterCall"
        Me.RegisterCallButton.Size = New System.Drawing.Size(75, 30)
        Me.RegisterCallButton.Location = New System.Drawing.Point(561, 1628)
        Me.ErrandPanel.Controls.Add(Me.RegisterCallButton)
        Me.CloseButton2.Name = "CloseButton2"
        Me.CloseButton2.Text = "Close"
        Me.CloseButton2.Size = New System.Drawing.Size(75, 30)
        Me.CloseButton2.Location = New System.Drawing.Point(640, 1628)
        Me.ErrandPanel.Controls.Add(Me.CloseButton2)
        Me.BoxSmallButton.Name = "BoxSmallButton"
        Me.BoxSmallButton.Text = "BoxSmall"
        Me.BoxSmallButton.Size = New System.Drawing.Size(75, 30)
        Me.BoxSmallButton.Location = New System.Drawing.Point(4, 4)
        Me.OptionsPanel.Controls.Add(Me.BoxSmallButton)
        Me.VehicleDamasButton.Name = "VehicleDamasButton"
        Me.VehicleDamasButton.Text = "VehicleDamas"
        Me.VehicleDamasButton.Size = New System.Drawing.Size(75, 30)
        Me.VehicleDamasButton.Location = New System.Drawing.Point(83, 4)
        Me.OptionsPanel.Controls.Add(Me.VehicleDamasButton)
        Me.DeliveryOptionButton1.Name = "DeliveryOptionButton1"
        Me.DeliveryOptionButton1.Text = "DeliveryOption"
        Me.DeliveryOptionButton1.Size = New System.Drawing.Size(75, 30)
        Me.DeliveryOptionButton1.Location = New System.Drawing.Point(162, 4)
        Me.OptionsPanel.Controls.Add(Me.DeliveryOptionButton1)
        Me.PaymentOptionButton.Name = "PaymentOptionButton"
        Me.PaymentOptionButton.Text = "PaymentOption"
        Me.PaymentOptionButton.Size = New System.Drawing.Size(75, 30)
        Me.PaymentOptionButton.Location = New System.Drawing.Point(241, 4)
        Me.OptionsPanel.Controls.Add(Me.PaymentOptionButton)
        Me.ItemTypeButton.Name = "ItemTypeButton"
        Me.ItemTypeButton.Text = "ItemType"
        Me.ItemTypeButton.Size = New System.Drawing.Size(75, 30)
        Me.ItemTypeButton.Location = New System.Drawing.Point(320, 4)
        Me.OptionsPanel.Controls.Add(Me.ItemTypeButton)
        Me.VehicleAutoButton.Name = "VehicleAutoButton"
        Me.VehicleAutoButton.Text = "VehicleAuto"
        Me.VehicleAutoButton.Size = New System.Drawing.Size(75, 30)
        Me.VehicleAutoButton.Location = New System.Drawing.Point(399, 4)
        Me.OptionsPanel.Controls.Add(Me.VehicleAutoButton)
        Me.DeliveryExternalButton.Name = "DeliveryExternalButton"
        Me.DeliveryExternalButton.Text = "DeliveryExternal"
        Me.DeliveryExternalButton.Size = New System.Drawing.Size(75, 30)
        Me.DeliveryExternalButton.Location = New System.Drawing.Point(478, 4)
        Me.OptionsPanel.Controls.Add(Me.DeliveryExternalButton)
        Me.PaymentCreditButton.Name = "PaymentCreditButton"
        Me.PaymentCreditButton.Text = "PaymentCredit"
        Me.PaymentCreditButton.Size = New System.Drawing.Size(75, 30)
        Me.PaymentCreditButton.Location = New System.Drawing.Point(557, 4)
        Me.OptionsPanel.Controls.Add(Me.PaymentCreditButton)
        Me.WeightUnder1kgButton.Name = "WeightUnder1kgButton"
        Me.WeightUnder1kgButton.Text = "WeightUnder1kg"
        Me.WeightUnder1kgButton.Size = New System.Drawing.Size(75, 30)
        Me.WeightUnder1kgButton.Location = New System.Drawing.Point(4, 38)
        Me.OptionsPanel.Controls.Add(Me.WeightUnder1kgButton)
        Me.VehicleExpressButton.Name = "VehicleExpressButton"
        Me.VehicleExpressButton.Text = "VehicleExpress"
        Me.VehicleExpressButton.Size = New System.Drawing.Size(75, 30)
        Me.VehicleExpressButton.Location = New System.Drawing.Point(83, 38)
        Me.OptionsPanel.Controls.Add(Me.VehicleExpressButton)
        Me.DeliveryOptionButton2.Name = "DeliveryOptionButton2"
        Me.DeliveryOptionButton2.Text = "DeliveryOption"
        Me.DeliveryOptionButton2.Size = New System.Drawing.Size(75, 30)
        Me.DeliveryOptionButton2.Location = New System.Drawing.Point(162, 38)
        Me.OptionsPanel.Controls.Add(Me.DeliveryOptionButton2)
        Me.PaymentCashButton.Name = "PaymentCashButton"
        Me.PaymentCashButton.Text = "PaymentCash"
        Me.PaymentCashButton.Size = New System.Drawing.Size(75, 30)
        Me.PaymentCashButton.Location = New System.Drawing.Point(241, 38)
        Me.OptionsPanel.Controls.Add(Me.PaymentCashButton)
        Me.DocumentButton.Name = "DocumentButton"
        Me.DocumentButton.Text = "Document"
        Me.DocumentButton.Size = New System.Drawing.Size(75, 30)
        Me.DocumentButton.Location = New System.Drawing.Point(320, 38)
        Me.OptionsPanel.Controls.Add(Me.DocumentButton)
        Me.Vehicle1TonButton.Name = "Vehicle1TonButton"
        Me.Vehicle1TonButton.Text = "Vehicle1Ton"
        Me.Vehicle1TonButton.Size = New System.Drawing.Size(75, 30)
        Me.Vehicle1TonButton.Location = New System.Drawing.Point(399, 38)
        Me.OptionsPanel.Controls.Add(Me.Vehicle1TonButton)
        Me.DeliveryOneWayButton.Name = "DeliveryOneWayButton"
        Me.DeliveryOneWayButton.Text = "DeliveryOneWay"
        Me.DeliveryOneWayButton.Size = New System.Drawing.Size(75, 30)
        Me.DeliveryOneWayButton.Location = New System.Drawing.Point(478, 38)
        Me.OptionsPanel.Controls.Add(Me.DeliveryOneWayButton)
        Me.NewInputButton.Name = "NewInputButton"
        Me.NewInputButton.Text = "NewInput"
        Me.NewInputButton.Size = New System.Drawing.Size(75, 30)
        Me.NewInputButton.Location = New System.Drawing.Point(719, 1628)
        Me.ErrandPanel.Controls.Add(Me.NewInputButton)
        Me.SameNameAsPickupButton.Name = "SameNameAsPickupButton"
        Me.SameNameAsPickupButton.Text = "SameNameAsPickup"
        Me.SameNameAsPickupButton.Size = New System.Drawing.Size(75, 30)
        Me.SameNameAsPickupButton.Location = New System.Drawing.Point(798, 1628)
        Me.ErrandPanel.Controls.Add(Me.SameNameAsPickupButton)
        Me.AddCustomerButton.Name = "AddCustomerButton"
        Me.AddCustomerButton.Text = "AddCustomer"
        Me.AddCustomerButton.Size = New System.Drawing.Size(75, 30)
        Me.AddCustomerButton.Location = New System.Drawing.Point(877, 1628)
        Me.ErrandPanel.Controls.Add(Me.AddCustomerButton)
        Me.CustomerInfoPanel.Name = "CustomerInfoPanel"
        Me.CustomerInfoPanel.Size = New System.Drawing.Size(640, 76)
        Me.CustomerInfoPanel.Location = New System.Drawing.Point(4, 1672)
        Me.ErrandPanel.Controls.Add(Me.CustomerInfoPanel)
        Me.Caption1.Name = "Caption1"
        Me.Caption1.Text = "Caption1"
        Me.Caption1.AutoSize = True
        Me.Caption1.Size = New System.Drawing.Size(100, 20)
        Me.Caption1.Location = New System.Drawing.Point(648, 1672)
        Me.ErrandPanel.Controls.Add(Me.Caption1)
        Me.CustomerNameTextBox.Name = "CustomerNameTextBox"
        Me.CustomerNameTextBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerNameTextBox.Location = New System.Drawing.Point(4, 4)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerNameTextBox)
        Me.CustomerAddressTextBox.Name = "CustomerAddressTextBox"
        Me.CustomerAddressTextBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerAddressTextBox.Location = New System.Drawing.Point(158, 4)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerAddressTextBox)
        Me.CustomerMobileTextBox.Name = "CustomerMobileTextBox"
        Me.CustomerMobileTextBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerMobileTextBox.Location = New System.Drawing.Point(312, 4)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerMobileTextBox)
        Me.Caption4.Name = "Caption4"
        Me.Caption4.Text = "Caption4"
        Me.Caption4.AutoSize = True
        Me.Caption4.Size = New System.Drawing.Size(100, 20)
        Me.Caption4.Location = New System.Drawing.Point(752, 1672)
        Me.ErrandPanel.Controls.Add(Me.Caption4)
        Me.Caption9.Name = "Caption9"
        Me.Caption9.Text = "Caption9"
        Me.Caption9.AutoSize = True
        Me.Caption9.Size = New System.Drawing.Size(100, 20)
        Me.Caption9.Location = New System.Drawing.Point(856, 1672)
        Me.ErrandPanel.Controls.Add(Me.Caption9)
        Me.CustomerSearchButton.Name = "CustomerSearchButton"
        Me.CustomerSearchButton.Text = "CustomerSearch"
        Me.CustomerSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.CustomerSearchButton.Location = New System.Drawing.Point(466, 4)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerSearchButton)
        Me.Caption12.Name = "Caption12"
        Me.Caption12.Text = "Caption12"
        Me.Caption12.AutoSize = True
        Me.Caption12.Size = New System.Drawing.Size(100, 20)
        Me.Caption12.Location = New System.Drawing.Point(960, 1672)
        Me.ErrandPanel.Controls.Add(Me.Caption12)
        Me.RequestNotesBox.Name = "RequestNotesBox"
        Me.RequestNotesBox.Size = New System.Drawing.Size(200, 60)
        Me.RequestNotesBox.Location = New System.Drawing.Point(4, 1752)
        Me.ErrandPanel.Controls.Add(Me.RequestNotesBox)
        Me.PickupExistingCustomerSearchButton.Name = "PickupExistingCustomerSearchButton"
        Me.PickupExistingCustomerSearchButton.Text = "PickupExistingCustomerSearch"
        Me.PickupExistingCustomerSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.PickupExistingCustomerSearchButton.Location = New System.Drawing.Point(208, 1752)
        Me.ErrandPanel.Controls.Add(Me.PickupExistingCustomerSearchButton)
        Me.DropoffExistingCustomerSearchButton.Name = "DropoffExistingCustomerSearchButton"
        Me.DropoffExistingCustomerSearchButton.Text = "DropoffExistingCustomerSearch"
        Me.DropoffExistingCustomerSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.DropoffExistingCustomerSearchButton.Location = New System.Drawing.Point(287, 1752)
        Me.ErrandPanel.Controls.Add(Me.DropoffExistingCustomerSearchButton)
        Me.DropoffMapSearchButton.Name = "DropoffMapSearchButton"
        Me.DropoffMapSearchButton.Text = "DropoffMapSearch"
        Me.DropoffMapSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.DropoffMapSearchButton.Location = New System.Drawing.Point(366, 1752)
        Me.ErrandPanel.Controls.Add(Me.DropoffMapSearchButton)
        Me.CountLabel2.Name = "CountLabel2"
        Me.CountLabel2.Text = "Count"
        Me.CountLabel2.AutoSize = True
        Me.CountLabel2.Size = New System.Drawing.Size(100, 20)
        Me.CountLabel2.Location = New System.Drawing.Point(445, 1752)
        Me.ErrandPanel.Controls.Add(Me.CountLabel2)
        Me.ErrandGrid.Name = "ErrandGrid"
        Me.ErrandGrid.AllowUserToAddRows = False
        Me.ErrandGrid.Size = New System.Drawing.Size(480, 220)
        Me.ErrandGrid.Location = New System.Drawing.Point(549, 1752)
        Me.ErrandPanel.Controls.Add(Me.ErrandGrid)
        Me.TotalAmountLabel.Name = "TotalAmountLabel"
        Me.TotalAmountLabel.Text = "Status"
        Me.TotalAmountLabel.AutoSize = True
        Me.TotalAmountLabel.Size = New System.Drawing.Size(100, 20)
        Me.TotalAmountLabel.Location = New System.Drawing.Point(1033, 1752)
        Me.ErrandPanel.Controls.Add(Me.TotalAmountLabel)
        Me.HeaderPanel2.Name = "HeaderPanel2"
        Me.HeaderPanel2.Size = New System.Drawing.Size(320, 40)
        Me.HeaderPanel2.Location = New System.Drawing.Point(4, 1976)
        Me.ErrandPanel.Controls.Add(Me.HeaderPanel2)
        Me.ConfirmButton2.Name = "ConfirmButton2"
        Me.ConfirmButton2.Text = "Confirm"
        Me.ConfirmButton2.Size = New System.Drawing.Size(75, 30)
        Me.ConfirmButton2.Location = New System.Drawing.Point(328, 1976)
        Me.ErrandPanel.Controls.Add(Me.ConfirmButton2)
        Me.CancelButton4.Name = "CancelButton4"
        Me.CancelButton4.Text = "Cancel"
        Me.CancelButton4.Size = New System.Drawing.Size(75, 30)
        Me.CancelButton4.Location = New System.Drawing.Point(407, 1976)
        Me.ErrandPanel.Controls.Add(Me.CancelButton4)
        Me.PreviewBrowser.Name = "PreviewBrowser"
        Me.PreviewBrowser.Size = New System.Drawing.Size(480, 320)
        Me.PreviewBrowser.Location = New System.Drawing.Point(486, 1976)
        Me.ErrandPanel.Controls.Add(Me.PreviewBrowser)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Text = "Clear"
        Me.ClearButton.Size = New System.Drawing.Size(75, 30)
        Me.ClearButton.Location = New System.Drawing.Point(970, 1976)
        Me.ErrandPanel.Controls.Add(Me.ClearButton)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(320, 40)
        Me.FooterPanel.Location = New System.Drawing.Point(4, 2300)
        Me.ErrandPanel.Controls.Add(Me.FooterPanel)
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.Size = New System.Drawing.Size(150, 23)
        Me.NoteBox.Location = New System.Drawing.Point(328, 2300)
        Me.ErrandPanel.Controls.Add(Me.NoteBox)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(320, 40)
        Me.ContentPanel.Location = New System.Drawing.Point(482, 2300)
        Me.ErrandPanel.Controls.Add(Me.ContentPanel)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(150, 23)
        Me.SearchBox.Location = New System.Drawing.Point(806, 2300)
        Me.ErrandPanel.Controls.Add(Me.SearchBox)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Text = "Refresh"
        Me.RefreshButton.Size = New System.Drawing.Size(75, 30)
        Me.RefreshButton.Location = New System.Drawing.Point(960, 2300)
        Me.ErrandPanel.Controls.Add(Me.RefreshButton)
        Me.PickupRadio.Name = "PickupRadio"
        Me.PickupRadio.Text = "Pickup"
        Me.PickupRadio.Size = New System.Drawing.Size(110, 24)
        Me.PickupRadio.Location = New System.Drawing.Point(1039, 2300)
        Me.ErrandPanel.Controls.Add(Me.PickupRadio)
        Me.DeliveryRadio.Name = "DeliveryRadio"
        Me.DeliveryRadio.Text = "Delivery"
        Me.DeliveryRadio.Size = New System.Drawing.Size(110, 24)
        Me.DeliveryRadio.Location = New System.Drawing.Point(4, 2344)
        Me.ErrandPanel.Controls.Add(Me.DeliveryRadio)
        Me.UrgentRadio.Name = "UrgentRadio"
        Me.UrgentRadio.Text = "Urgent"
        Me.UrgentRadio.Size = New System.Drawing.Size(110, 24)
        Me.UrgentRadio.Location = New System.Drawing.Point(118, 2344)
        Me.ErrandPanel.Controls.Add(Me.UrgentRadio)
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.Size = New System.Drawing.Size(480, 220)
        Me.HistoryGrid.Location = New System.Drawing.Point(232, 2344)
        Me.ErrandPanel.Controls.Add(Me.HistoryGrid)
        Me.NameColumn3.Name = "NameColumn3"
        Me.NameColumn3.HeaderText = "NameColumn3"
        Me.HistoryGrid.Columns.Add(Me.NameColumn3)
        Me.QuantityColumn.Name = "QuantityColumn"
        Me.QuantityColumn.HeaderText = "QuantityColumn"
        Me.HistoryGrid.Columns.Add(Me.QuantityColumn)
        Me.PriceColumn.Name = "PriceColumn"
        Me.PriceColumn.HeaderText = "PriceColumn"
        Me.HistoryGrid.Columns.Add(Me.PriceColumn)
        Me.TotalColumn2.Name = "TotalColumn2"
        Me.TotalColumn2.HeaderText = "TotalColumn2"
        Me.HistoryGrid.Columns.Add(Me.TotalColumn2)
        Me.DateColumn.Name = "DateColumn"
        Me.DateColumn.HeaderText = "DateColumn"
        Me.HistoryGrid.Columns.Add(Me.DateColumn)
        Me.AddressColumn.Name = "AddressColumn"
        Me.AddressColumn.HeaderText = "AddressColumn"
        Me.HistoryGrid.Columns.Add(Me.AddressColumn)
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.HeaderText = "StatusColumn"
        Me.HistoryGrid.Columns.Add(Me.StatusColumn)
        Me.NoteColumn.Name = "NoteColumn"
        Me.NoteColumn.HeaderText = "NoteColumn"
        Me.HistoryGrid.Columns.Add(Me.NoteColumn)
        Me.RemoveColumn.Name = "RemoveColumn"
        Me.RemoveColumn.HeaderText = "RemoveColumn"
        Me.HistoryGrid.Columns.Add(Me.RemoveColumn)
        Me.EditColumn.Name = "EditColumn"
        Me.EditColumn.HeaderText = "EditColumn"
        Me.HistoryGrid.Columns.Add(Me.EditColumn)
        Me.CheckColumn.Name = "CheckColumn"
        Me.CheckColumn.HeaderText = "CheckColumn"
        Me.HistoryGrid.Columns.Add(Me.CheckColumn)
        Me.IdColumn.Name = "IdColumn"
        Me.IdColumn.HeaderText = "IdColumn"
        Me.HistoryGrid.Columns.Add(Me.IdColumn)
        Me.ServiceColumn.Name = "ServiceColumn"
        Me.ServiceColumn.HeaderText = "ServiceColumn"
        Me.HistoryGrid.Columns.Add(Me.ServiceColumn)
        Me.PlaceOrderButton.Name = "PlaceOrderButton"
        Me.PlaceOrderButton.Text = "PlaceOrder"
        Me.PlaceOrderButton.Size = New System.Drawing.Size(75, 30)
        Me.PlaceOrderButton.Location = New System.Drawing.Point(716, 2344)
        Me.ErrandPanel.Controls.Add(Me.PlaceOrderButton)
        Me.SidePanel.Name = "SidePanel"
        Me.SidePanel.Size = New System.Drawing.Size(320, 40)
        Me.SidePanel.Location = New System.Drawing.Point(795, 2344)
        Me.ErrandPanel.Controls.Add(Me.SidePanel)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Text = "Back"
        Me.BackButton.Size = New System.Drawing.Size(75, 30)
        Me.BackButton.Location = New System.Drawing.Point(1119, 2344)
        Me.ErrandPanel.Controls.Add(Me.BackButton)
        Me.DriverSearchGrid.Name = "DriverSearchGrid"
        Me.DriverSearchGrid.Size = New System.Drawing.Size(480, 220)
        Me.DriverSearchGrid.Location = New System.Drawing.Point(4, 4)
        Me.DriverSearchPanel.Controls.Add(Me.DriverSearchGrid)
        Me.DropoffAddressPanel.Name = "DropoffAddressPanel"
        Me.DropoffAddressPanel.Size = New System.Drawing.Size(320, 40)
        Me.DropoffAddressPanel.Location = New System.Drawing.Point(4, 2568)
        Me.ErrandPanel.Controls.Add(Me.DropoffAddressPanel)
        Me.DropoffAddressBox.Name = "DropoffAddressBox"
        Me.DropoffAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.DropoffAddressBox.Location = New System.Drawing.Point(328, 2568)
        Me.ErrandPanel.Controls.Add(Me.DropoffAddressBox)
        Me.DropoffPhoneBox.Name = "DropoffPhoneBox"
        Me.DropoffPhoneBox.Size = New System.Drawing.Size(150, 23)
        Me.DropoffPhoneBox.Location = New System.Drawing.Point(482, 2568)
        Me.ErrandPanel.Controls.Add(Me.DropoffPhoneBox)
        Me.PickupPhoneBox.Name = "PickupPhoneBox"
        Me.PickupPhoneBox.Size = New System.Drawing.Size(150, 23)
        Me.PickupPhoneBox.Location = New System.Drawing.Point(636, 2568)
        Me.ErrandPanel.Controls.Add(Me.PickupPhoneBox)
        Me.StoreSelectCloseButton.Name = "StoreSelectCloseButton"
        Me.StoreSelectCloseButton.Text = "StoreSelectClose"
        Me.StoreSelectCloseButton.Size = New System.Drawing.Size(75, 30)
        Me.StoreSelectCloseButton.Location = New System.Drawing.Point(4, 4)
        Me.StoreInfoPanel.Controls.Add(Me.StoreSelectCloseButton)
        Me.Caption2.Name = "Caption2"
        Me.Caption2.Text = "Caption2"
        Me.Caption2.AutoSize = True
        Me.Caption2.Size = New System.Drawing.Size(100, 20)
        Me.Caption2.Location = New System.Drawing.Point(790, 2568)
        Me.ErrandPanel.Controls.Add(Me.Caption2)
        Me.StoreSearchBox.Name = "StoreSearchBox"
        Me.StoreSearchBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreSearchBox.Location = New System.Drawing.Point(83, 4)
        Me.StoreInfoPanel.Controls.Add(Me.StoreSearchBox)
        Me.StoreInfoPanel.Name = "StoreInfoPanel"
        Me.StoreInfoPanel.Size = New System.Drawing.Size(640, 398)
        Me.StoreInfoPanel.Location = New System.Drawing.Point(4, 2612)
        Me.ErrandPanel.Controls.Add(Me.StoreInfoPanel)
        Me.StoreMobileBox.Name = "StoreMobileBox"
        Me.StoreMobileBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreMobileBox.Location = New System.Drawing.Point(237, 4)
        Me.StoreInfoPanel.Controls.Add(Me.StoreMobileBox)
        Me.StoreAddressBox.Name = "StoreAddressBox"
        Me.StoreAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreAddressBox.Location = New System.Drawing.Point(391, 4)
        Me.StoreInfoPanel.Controls.Add(Me.StoreAddressBox)
        Me.StoreCaption18.Name = "StoreCaption18"
        Me.StoreCaption18.Text = "StoreCaption18"
        Me.StoreCaption18.AutoSize = True
        Me.StoreCaption18.Size = New System.Drawing.Size(100, 20)
        Me.StoreCaption18.Location = New System.Drawing.Point(4, 38)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCaption18)
        Me.StoreLocationButton.Name = "StoreLocationButton"
        Me.StoreLocationButton.Text = "StoreLocation"
        Me.StoreLocationButton.Size = New System.Drawing.Size(75, 30)
        Me.StoreLocationButton.Location = New System.Drawing.Point(108, 38)
        Me.StoreInfoPanel.Controls.Add(Me.StoreLocationButton)
        Me.StoreNameCaption.Name = "StoreNameCaption"
        Me.StoreNameCaption.Text = "StoreNameCaption"
        Me.StoreNameCaption.AutoSize = True
        Me.StoreNameCaption.Size = New System.Drawing.Size(100, 20)
        Me.StoreNameCaption.Location = New System.Drawing.Point(187, 38)
        Me.StoreInfoPanel.Controls.Add(Me.StoreNameCaption)
        Me.StoreCaption11.Name = "StoreCaption11"
        Me.StoreCaption11.Text = "StoreCaption11"
        Me.StoreCaption11.AutoSize = True
        Me.StoreCaption11.Size = New System.Drawing.Size(100, 20)
        Me.StoreCaption11.Location = New System.Drawing.Point(291, 38)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCaption11)
        Me.StoreCaption16.Name = "StoreCaption16"
        Me.StoreCaption16.Text = "StoreCaption16"
        Me.StoreCaption16.AutoSize = True
        Me.StoreCaption16.Size = New System.Drawing.Size(100, 20)
        Me.StoreCaption16.Location = New System.Drawing.Point(395, 38)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCaption16)
        Me.StoreDetailAddressBox.Name = "StoreDetailAddressBox"
        Me.StoreDetailAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreDetailAddressBox.Location = New System.Drawing.Point(4, 72)
        Me.StoreInfoPanel.Controls.Add(Me.StoreDetailAddressBox)
        Me.StoreSaveChangesButton.Name = "StoreSaveChangesButton"
        Me.StoreSaveChangesButton.Text = "StoreSaveChanges"
        Me.StoreSaveChangesButton.Size = New System.Drawing.Size(75, 30)
        Me.StoreSaveChangesButton.Location = New System.Drawing.Point(158, 72)
        Me.StoreInfoPanel.Controls.Add(Me.StoreSaveChangesButton)
        Me.StoreNewAddButton.Name = "StoreNewAddButton"
        Me.StoreNewAddButton.Text = "StoreNewAdd"
        Me.StoreNewAddButton.Size = New System.Drawing.Size(75, 30)
        Me.StoreNewAddButton.Location = New System.Drawing.Point(237, 72)
        Me.StoreInfoPanel.Controls.Add(Me.StoreNewAddButton)
        Me.StoreLandlineBox.Name = "StoreLandlineBox"
        Me.StoreLandlineBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreLandlineBox.Location = New System.Drawing.Point(316, 72)
        Me.StoreInfoPanel.Controls.Add(Me.StoreLandlineBox)
        Me.StoreCloseButton.Name = "StoreCloseButton"
        Me.StoreCloseButton.Text = "StoreClose"
        Me.StoreCloseButton.Size = New System.Drawing.Size(75, 30)
        Me.StoreCloseButton.Location = New System.Drawing.Point(470, 72)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCloseButton)
        Me.StoreCustomerGrid.Name = "StoreCustomerGrid"
        Me.StoreCustomerGrid.Size = New System.Drawing.Size(480, 220)
        Me.StoreCustomerGrid.Location = New System.Drawing.Point(4, 106)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCustomerGrid)
        Me.StoreCustomerNameColumn.Name = "StoreCustomerNameColumn"
        Me.StoreCustomerNameColumn.HeaderText = "StoreCustomerNameColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreCustomerNameColumn)
        Me.StoreContactColumn.Name = "StoreContactColumn"
        Me.StoreContactColumn.HeaderText = "StoreContactColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreContactColumn)
        Me.StoreAddressColumn.Name = "StoreAddressColumn"
        Me.StoreAddressColumn.HeaderText = "StoreAddressColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreAddressColumn)
        Me.StoreDetailColumn.Name = "StoreDetailColumn"
        Me.StoreDetailColumn.HeaderText = "StoreDetailColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreDetailColumn)
        Me.StoreMobileColumn.Name = "StoreMobileColumn"
        Me.StoreMobileColumn.HeaderText = "StoreMobileColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreMobileColumn)
        Me.StorePhoneColumn.Name = "StorePhoneColumn"
        Me.StorePhoneColumn.HeaderText = "StorePhoneColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StorePhoneColumn)
        Me.StoreNoteColumn.Name = "StoreNoteColumn"
        Me.StoreNoteColumn.HeaderText = "StoreNoteColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreNoteColumn)
        Me.StoreGradeColumn.Name = "StoreGradeColumn"
        Me.StoreGradeColumn.HeaderText = "StoreGradeColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreGradeColumn)
        Me.StoreAgencyColumn.Name = "StoreAgencyColumn"
        Me.StoreAgencyColumn.HeaderText = "StoreAgencyColumn"
        Me.StoreCustomerGrid.Columns.Add(Me.StoreAgencyColumn)
        Me.ActionButton136.Name = "ActionButton136"
        Me.ActionButton136.Text = "Action"
        Me.ActionButton136.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton136.Location = New System.Drawing.Point(648, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton136)
        Me.ActionButton137.Name = "ActionButton137"
        Me.ActionButton137.Text = "Action"
        Me.ActionButton137.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton137.Location = New System.Drawing.Point(727, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton137)
        Me.ActionButton138.Name = "ActionButton138"
        Me.ActionButton138.Text = "Action"
        Me.ActionButton138.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton138.Location = New System.Drawing.Point(806, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton138)
        Me.ActionButton139.Name = "ActionButton139"
        Me.ActionButton139.Text = "Action"
        Me.ActionButton139.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton139.Location = New System.Drawing.Point(885, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton139)
        Me.ActionButton140.Name = "ActionButton140"
        Me.ActionButton140.Text = "Action"
        Me.ActionButton140.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton140.Location = New System.Drawing.Point(964, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton140)
        Me.ActionButton141.Name = "ActionButton141"
        Me.ActionButton141.Text = "Action"
        Me.ActionButton141.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton141.Location = New System.Drawing.Point(1043, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton141)
        Me.ActionButton142.Name = "ActionButton142"
        Me.ActionButton142.Text = "Action"
        Me.ActionButton142.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton142.Location = New System.Drawing.Point(1122, 2612)
        Me.ErrandPanel.Controls.Add(Me.ActionButton142)
        Me.ActionButton143.Name = "ActionButton143"
        Me.ActionButton143.Text = "Action"
        Me.ActionButton143.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton143.Location = New System.Drawing.Point(4, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton143)
        Me.ActionButton144.Name = "ActionButton144"
        Me.ActionButton144.Text = "Action"
        Me.ActionButton144.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton144.Location = New System.Drawing.Point(83, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton144)
        Me.ActionButton145.Name = "ActionButton145"
        Me.ActionButton145.Text = "Action"
        Me.ActionButton145.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton145.Location = New System.Drawing.Point(162, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton145)
        Me.ActionButton146.Name = "ActionButton146"
        Me.ActionButton146.Text = "Action"
        Me.ActionButton146.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton146.Location = New System.Drawing.Point(241, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton146)
        Me.ActionButton147.Name = "ActionButton147"
        Me.ActionButton147.Text = "Action"
        Me.ActionButton147.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton147.Location = New System.Drawing.Point(320, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton147)
        Me.ActionButton148.Name = "ActionButton148"
        Me.ActionButton148.Text = "Action"
        Me.ActionButton148.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton148.Location = New System.Drawing.Point(399, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton148)
        Me.ActionButton149.Name = "ActionButton149"
        Me.ActionButton149.Text = "Action"
        Me.ActionButton149.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton149.Location = New System.Drawing.Point(478, 3014)
        Me.ErrandPanel.Controls.Add(Me.ActionButton149)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(320, 40)
        Me.Panel19.Location = New System.Drawing.Point(557, 3014)
        Me.ErrandPanel.Controls.Add(Me.Panel19)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(320, 40)
        Me.Panel20.Location = New System.Drawing.Point(881, 3014)
        Me.ErrandPanel.Controls.Add(Me.Panel20)
        Me.Caption16.Name = "Caption16"
        Me.Caption16.Text = "Caption16"
        Me.Caption16.AutoSize = True
        Me.Caption16.Size = New System.Drawing.Size(100, 20)
        Me.Caption16.Location = New System.Drawing.Point(4, 3058)
        Me.ErrandPanel.Controls.Add(Me.Caption16)
        Me.Caption17.Name = "Caption17"
        Me.Caption17.Text = "Caption17"
        Me.Caption17.AutoSize = True
        Me.Caption17.Size = New System.Drawing.Size(100, 20)
        Me.Caption17.Location = New System.Drawing.Point(108, 3058)
        Me.ErrandPanel.Controls.Add(Me.Caption17)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox6.Location = New System.Drawing.Point(212, 3058)
        Me.ErrandPanel.Controls.Add(Me.CheckBox6)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox7.Location = New System.Drawing.Point(336, 3058)
        Me.ErrandPanel.Controls.Add(Me.CheckBox7)
        Me.Caption18.Name = "Caption18"
        Me.Caption18.Text = "Caption18"
        Me.Caption18.AutoSize = True
        Me.Caption18.Size = New System.Drawing.Size(100, 20)
        Me.Caption18.Location = New System.Drawing.Point(460, 3058)
        Me.ErrandPanel.Controls.Add(Me.Caption18)
        Me.intxtMgrTel.Name = "intxtMgrTel"
        Me.intxtMgrTel.Size = New System.Drawing.Size(150, 23)
        Me.intxtMgrTel.Location = New System.Drawing.Point(564, 3058)
        Me.ErrandPanel.Controls.Add(Me.intxtMgrTel)
        Me.ActionButton150.Name = "ActionButton150"
        Me.ActionButton150.Text = "Action"
        Me.ActionButton150.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton150.Location = New System.Drawing.Point(718, 3058)
        Me.ErrandPanel.Controls.Add(Me.ActionButton150)
        Me.Caption19.Name = "Caption19"
        Me.Caption19.Text = "Caption19"
        Me.Caption19.AutoSize = True
        Me.Caption19.Size = New System.Drawing.Size(100, 20)
        Me.Caption19.Location = New System.Drawing.Point(797, 3058)
        Me.ErrandPanel.Controls.Add(Me.Caption19)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox8.Location = New System.Drawing.Point(901, 3058)
        Me.ErrandPanel.Controls.Add(Me.CheckBox8)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 23)
        Me.TextBox3.Location = New System.Drawing.Point(1025, 3058)
        Me.ErrandPanel.Controls.Add(Me.TextBox3)
        Me.Caption20.Name = "Caption20"
        Me.Caption20.Text = "Caption20"
        Me.Caption20.AutoSize = True
        Me.Caption20.Size = New System.Drawing.Size(100, 20)
        Me.Caption20.Location = New System.Drawing.Point(4, 3092)
        Me.ErrandPanel.Controls.Add(Me.Caption20)
        Me.Caption21.Name = "Caption21"
        Me.Caption21.Text = "Caption21"
        Me.Caption21.AutoSize = True
        Me.Caption21.Size = New System.Drawing.Size(100, 20)
        Me.Caption21.Location = New System.Drawing.Point(108, 3092)
        Me.ErrandPanel.Controls.Add(Me.Caption21)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(320, 40)
        Me.Panel21.Location = New System.Drawing.Point(212, 3092)
        Me.ErrandPanel.Controls.Add(Me.Panel21)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox9.Location = New System.Drawing.Point(536, 3092)
        Me.ErrandPanel.Controls.Add(Me.CheckBox9)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox10.Location = New System.Drawing.Point(660, 3092)
        Me.ErrandPanel.Controls.Add(Me.CheckBox10)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 23)
        Me.TextBox4.Location = New System.Drawing.Point(784, 3092)
        Me.ErrandPanel.Controls.Add(Me.TextBox4)
        Me.Caption22.Name = "Caption22"
        Me.Caption22.Text = "Caption22"
        Me.Caption22.AutoSize = True
        Me.Caption22.Size = New System.Drawing.Size(100, 20)
        Me.Caption22.Location = New System.Drawing.Point(938, 3092)
        Me.ErrandPanel.Controls.Add(Me.Caption22)
        Me.ActionButton151.Name = "ActionButton151"
        Me.ActionButton151.Text = "Action"
        Me.ActionButton151.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton151.Location = New System.Drawing.Point(1042, 3092)
        Me.ErrandPanel.Controls.Add(Me.ActionButton151)
        Me.GridView14.Name = "GridView14"
        Me.GridView14.Size = New System.Drawing.Size(480, 220)
        Me.GridView14.Location = New System.Drawing.Point(4, 3136)
        Me.ErrandPanel.Controls.Add(Me.GridView14)
        Me.Column20.Name = "Column20"
        Me.Column20.HeaderText = "Column20"
        Me.GridView14.Columns.Add(Me.Column20)
        Me.Column21.Name = "Column21"
        Me.Column21.HeaderText = "Column21"
        Me.GridView14.Columns.Add(Me.Column21)
        Me.Column22.Name = "Column22"
        Me.Column22.HeaderText = "Column22"
        Me.GridView14.Columns.Add(Me.Column22)
        Me.Column23.Name = "Column23"
        Me.Column23.HeaderText = "Column23"
        Me.GridView14.Columns.Add(Me.Column23)
        Me.NameColumn2.Name = "NameColumn2"
        Me.NameColumn2.HeaderText = "NameColumn2"
        Me.GridView14.Columns.Add(Me.NameColumn2)
        Me.InitialSearchColumn.Name = "InitialSearchColumn"
        Me.InitialSearchColumn.HeaderText = "InitialSearchColumn"
        Me.GridView14.Columns.Add(Me.InitialSearchColumn)
        Me.OrderHistoryTabs.Name = "OrderHistoryTabs"
        Me.OrderHistoryTabs.Size = New System.Drawing.Size(1252, 8110)
        Me.OrderHistoryTabs.Location = New System.Drawing.Point(4, 4)
        Me.OrderHistoryTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.OrderHistoryTabs)
        Me.ErrandTab.Name = "tb_39"
        Me.ErrandTab.Text = "ErrandTab"
        Me.ErrandPanel.Name = "ErrandPanel"
        Me.ErrandPanel.Size = New System.Drawing.Size(1220, 8058)
        Me.ErrandPanel.Location = New System.Drawing.Point(4, 4)
        Me.ErrandTab.Controls.Add(Me.ErrandPanel)
        Me.P_심부름_도착지선택.Name = "P_심부름_도착지선택"
        Me.P_심부름_도착지선택.Size = New System.Drawing.Size(320, 40)
        Me.P_심부름_도착지선택.Location = New System.Drawing.Point(488, 3136)
        Me.ErrandPanel.Controls.Add(Me.P_심부름_도착지선택)
        Me.DropoffMapBrowser.Name = "DropoffMapBrowser"
        Me.DropoffMapBrowser.Size = New System.Drawing.Size(480, 320)
        Me.DropoffMapBrowser.Location = New System.Drawing.Point(4, 3360)
        Me.ErrandPanel.Controls.Add(Me.DropoffMapBrowser)
        Me.DropoffDetailAddressBox.Name = "DropoffDetailAddressBox"
        Me.DropoffDetailAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.DropoffDetailAddressBox.Location = New System.Drawing.Point(488, 3360)
        Me.ErrandPanel.Controls.Add(Me.DropoffDetailAddressBox)
        Me.DropoffCustomerNameBox.Name = "DropoffCustomerNameBox"
        Me.DropoffCustomerNameBox.Size = New System.Drawing.Size(150, 23)
        Me.DropoffCustomerNameBox.Location = New System.Drawing.Point(642, 3360)
        Me.ErrandPanel.Controls.Add(Me.DropoffCustomerNameBox)
        Me.Caption24.Name = "Caption24"
        Me.Caption24.Text = "Caption24"
        Me.Caption24.AutoSize = True
        Me.Caption24.Size = New System.Drawing.Size(100, 20)
        Me.Caption24.Location = New System.Drawing.Point(796, 3360)
        Me.ErrandPanel.Controls.Add(Me.Caption24)
        Me.GridView3.Name = "GridView3"
        Me.GridView3.Size = New System.Drawing.Size(480, 220)
        Me.GridView3.Location = New System.Drawing.Point(4, 3684)
        Me.ErrandPanel.Controls.Add(Me.GridView3)
        Me.GridView4.Name = "GridView4"
        Me.GridView4.Size = New System.Drawing.Size(480, 220)
        Me.GridView4.Location = New System.Drawing.Point(488, 3684)
        Me.ErrandPanel.Controls.Add(Me.GridView4)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "DataGridViewTextBoxColumn1"
        Me.GridView4.Columns.Add(Me.DataGridViewTextBoxColumn1)
        Me.Column2.Name = "Column2"
        Me.Column2.HeaderText = "Column2"
        Me.GridView4.Columns.Add(Me.Column2)
        Me.Column3.Name = "Column3"
        Me.Column3.HeaderText = "Column3"
        Me.GridView4.Columns.Add(Me.Column3)
        Me.Column4.Name = "Column4"
        Me.Column4.HeaderText = "Column4"
        Me.GridView4.Columns.Add(Me.Column4)
        Me.Column5.Name = "Column5"
        Me.Column5.HeaderText = "Column5"
        Me.GridView4.Columns.Add(Me.Column5)
        Me.Column6.Name = "Column6"
        Me.Column6.HeaderText = "Column6"
        Me.GridView4.Columns.Add(Me.Column6)
        Me.Column7.Name = "Column7"
        Me.Column7.HeaderText = "Column7"
        Me.GridView4.Columns.Add(Me.Column7)
        Me.ActionButton2.Name = "ActionButton2"
        Me.ActionButton2.Text = "Action"
        Me.ActionButton2.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton2.Location = New System.Drawing.Point(972, 3684)
        Me.ErrandPanel.Controls.Add(Me.ActionButton2)
        Me.GridView6.Name = "GridView6"
        Me.GridView6.Size = New System.Drawing.Size(480, 220)
        Me.GridView6.Location = New System.Drawing.Point(4, 3908)
        Me.ErrandPanel.Controls.Add(Me.GridView6)
        Me.GridView7.Name = "GridView7"
        Me.GridView7.Size = New System.Drawing.Size(480, 220)
        Me.GridView7.Location = New System.Drawing.Point(488, 3908)
        Me.ErrandPanel.Controls.Add(Me.GridView7)
        Me.Caption14.Name = "Caption14"
        Me.Caption14.Text = "Caption14"
        Me.Caption14.AutoSize = True
        Me.Caption14.Size = New System.Drawing.Size(100, 20)
        Me.Caption14.Location = New System.Drawing.Point(972, 3908)
        Me.ErrandPanel.Controls.Add(Me.Caption14)
        Me.ActionButton87.Name = "ActionButton87"
        Me.ActionButton87.Text = "Action"
        Me.ActionButton87.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton87.Location = New System.Drawing.Point(1076, 3908)
        Me.ErrandPanel.Controls.Add(Me.ActionButton87)
        Me.Button88.Name = "Button88"
        Me.Button88.Text = "Button88"
        Me.Button88.Size = New System.Drawing.Size(75, 30)
        Me.Button88.Location = New System.Drawing.Point(4, 4132)
        Me.ErrandPanel.Controls.Add(Me.Button88)
        Me.ActionButton89.Name = "ActionButton89"
        Me.ActionButton89.Text = "Action"
        Me.ActionButton89.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton89.Location = New System.Drawing.Point(83, 4132)
        Me.ErrandPanel.Controls.Add(Me.ActionButton89)
        Me.Caption15.Name = "Caption15"
        Me.Caption15.Text = "Caption15"
        Me.Caption15.AutoSize = True
        Me.Caption15.Size = New System.Drawing.Size(100, 20)
        Me.Caption15.Location = New System.Drawing.Point(162, 4132)
        Me.ErrandPanel.Controls.Add(Me.Caption15)
        Me.PickupSelectPanel.Name = "PickupSelectPanel"
        Me.PickupSelectPanel.Size = New System.Drawing.Size(320, 40)
        Me.PickupSelectPanel.Location = New System.Drawing.Point(266, 4132)
        Me.ErrandPanel.Controls.Add(Me.PickupSelectPanel)
        Me.PickupDetailAddressBox.Name = "PickupDetailAddressBox"
        Me.PickupDetailAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.PickupDetailAddressBox.Location = New System.Drawing.Point(590, 4132)
        Me.ErrandPanel.Controls.Add(Me.PickupDetailAddressBox)
        Me.PickupAddressBox.Name = "PickupAddressBox"
        Me.PickupAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.PickupAddressBox.Location = New System.Drawing.Point(744, 4132)
        Me.ErrandPanel.Controls.Add(Me.PickupAddressBox)
        Me.txt_Q_출발지_고객명.Name = "txt_Q_출발지_고객명"
        Me.txt_Q_출발지_고객명.Size = New System.Drawing.Size(150, 23)
        Me.txt_Q_출발지_고객명.Location = New System.Drawing.Point(898, 4132)
        Me.ErrandPanel.Controls.Add(Me.txt_Q_출발지_고객명)
        Me.Caption23.Name = "Caption23"
        Me.Caption23.Text = "Caption23"
        Me.Caption23.AutoSize = True
        Me.Caption23.Size = New System.Drawing.Size(100, 20)
        Me.Caption23.Location = New System.Drawing.Point(1052, 4132)
        Me.ErrandPanel.Controls.Add(Me.Caption23)
        Me.GridView9.Name = "GridView9"
        Me.GridView9.Size = New System.Drawing.Size(480, 220)
        Me.GridView9.Location = New System.Drawing.Point(4, 4176)
        Me.ErrandPanel.Controls.Add(Me.GridView9)
        Me.GridView10.Name = "GridView10"
        Me.GridView10.Size = New System.Drawing.Size(480, 220)
        Me.GridView10.Location = New System.Drawing.Point(488, 4176)
        Me.ErrandPanel.Controls.Add(Me.GridView10)
        Me.Column13.Name = "Column13"
        Me.Column13.HeaderText = "Column13"
        Me.GridView10.Columns.Add(Me.Column13)
        Me.Column14.Name = "Column14"
        Me.Column14.HeaderText = "Column14"
        Me.GridView10.Columns.Add(Me.Column14)
        Me.Column15.Name = "Column15"
        Me.Column15.HeaderText = "Column15"
        Me.GridView10.Columns.Add(Me.Column15)
        Me.Column16.Name = "Column16"
        Me.Column16.HeaderText = "Column16"
        Me.GridView10.Columns.Add(Me.Column16)
        Me.Column17.Name = "Column17"
        Me.Column17.HeaderText = "Column17"
        Me.GridView10.Columns.Add(Me.Column17)
        Me.Column18.Name = "Column18"
        Me.Column18.HeaderText = "Column18"
        Me.GridView10.Columns.Add(Me.Column18)
        Me.Column19.Name = "Column19"
        Me.Column19.HeaderText = "Column19"
        Me.GridView10.Columns.Add(Me.Column19)
        Me.GridView11.Name = "GridView11"
        Me.GridView11.Size = New System.Drawing.Size(480, 220)
        Me.GridView11.Location = New System.Drawing.Point(4, 4400)
        Me.ErrandPanel.Controls.Add(Me.GridView11)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 40)
        Me.Panel5.Location = New System.Drawing.Point(488, 4400)
        Me.ErrandPanel.Controls.Add(Me.Panel5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(320, 40)
        Me.Panel12.Location = New System.Drawing.Point(812, 4400)
        Me.ErrandPanel.Controls.Add(Me.Panel12)
        Me.WebBrowser4.Name = "WebBrowser4"
        Me.WebBrowser4.Size = New System.Drawing.Size(480, 320)
        Me.WebBrowser4.Location = New System.Drawing.Point(4, 4624)
        Me.ErrandPanel.Controls.Add(Me.WebBrowser4)
        Me.ActionButton69.Name = "ActionButton69"
        Me.ActionButton69.Text = "Action"
        Me.ActionButton69.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton69.Location = New System.Drawing.Point(488, 4624)
        Me.ErrandPanel.Controls.Add(Me.ActionButton69)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(320, 40)
        Me.Panel15.Location = New System.Drawing.Point(567, 4624)
        Me.ErrandPanel.Controls.Add(Me.Panel15)
        Me.ActionButton70.Name = "ActionButton70"
        Me.ActionButton70.Text = "Action"
        Me.ActionButton70.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton70.Location = New System.Drawing.Point(891, 4624)
        Me.ErrandPanel.Controls.Add(Me.ActionButton70)
        Me.Button71.Name = "Button71"
        Me.Button71.Text = "Button71"
        Me.Button71.Size = New System.Drawing.Size(75, 30)
        Me.Button71.Location = New System.Drawing.Point(970, 4624)
        Me.ErrandPanel.Controls.Add(Me.Button71)
        Me.ActionButton72.Name = "ActionButton72"
        Me.ActionButton72.Text = "Action"
        Me.ActionButton72.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton72.Location = New System.Drawing.Point(1049, 4624)
        Me.ErrandPanel.Controls.Add(Me.ActionButton72)
        Me.ActionButton73.Name = "ActionButton73"
        Me.ActionButton73.Text = "Action"
        Me.ActionButton73.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton73.Location = New System.Drawing.Point(1128, 4624)
        Me.ErrandPanel.Controls.Add(Me.ActionButton73)
        Me.ActionButton90.Name = "ActionButton90"
        Me.ActionButton90.Text = "Action"
        Me.ActionButton90.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton90.Location = New System.Drawing.Point(4, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton90)
        Me.Button91.Name = "Button91"
        Me.Button91.Text = "Button91"
        Me.Button91.Size = New System.Drawing.Size(75, 30)
        Me.Button91.Location = New System.Drawing.Point(83, 4948)
        Me.ErrandPanel.Controls.Add(Me.Button91)
        Me.ActionButton92.Name = "ActionButton92"
        Me.ActionButton92.Text = "Action"
        Me.ActionButton92.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton92.Location = New System.Drawing.Point(162, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton92)
        Me.ActionButton93.Name = "ActionButton93"
        Me.ActionButton93.Text = "Action"
        Me.ActionButton93.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton93.Location = New System.Drawing.Point(241, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton93)
        Me.ActionButton94.Name = "ActionButton94"
        Me.ActionButton94.Text = "Action"
        Me.ActionButton94.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton94.Location = New System.Drawing.Point(320, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton94)
        Me.ActionButton95.Name = "ActionButton95"
        Me.ActionButton95.Text = "Action"
        Me.ActionButton95.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton95.Location = New System.Drawing.Point(399, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton95)
        Me.ActionButton96.Name = "ActionButton96"
        Me.ActionButton96.Text = "Action"
        Me.ActionButton96.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton96.Location = New System.Drawing.Point(478, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton96)
        Me.ActionButton97.Name = "ActionButton97"
        Me.ActionButton97.Text = "Action"
        Me.ActionButton97.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton97.Location = New System.Drawing.Point(557, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton97)
        Me.ActionButton98.Name = "ActionButton98"
        Me.ActionButton98.Text = "Action"
        Me.ActionButton98.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton98.Location = New System.Drawing.Point(636, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton98)
        Me.ActionButton99.Name = "ActionButton99"
        Me.ActionButton99.Text = "Action"
        Me.ActionButton99.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton99.Location = New System.Drawing.Point(715, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton99)
        Me.ActionButton100.Name = "ActionButton100"
        Me.ActionButton100.Text = "Action"
        Me.ActionButton100.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton100.Location = New System.Drawing.Point(794, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton100)
        Me.ActionButton101.Name = "ActionButton101"
        Me.ActionButton101.Text = "Action"
        Me.ActionButton101.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton101.Location = New System.Drawing.Point(873, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton101)
        Me.ActionButton102.Name = "ActionButton102"
        Me.ActionButton102.Text = "Action"
        Me.ActionButton102.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton102.Location = New System.Drawing.Point(952, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton102)
        Me.ActionButton103.Name = "ActionButton103"
        Me.ActionButton103.Text = "Action"
        Me.ActionButton103.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton103.Location = New System.Drawing.Point(1031, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton103)
        Me.ActionButton104.Name = "ActionButton104"
        Me.ActionButton104.Text = "Action"
        Me.ActionButton104.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton104.Location = New System.Drawing.Point(1110, 4948)
        Me.ErrandPanel.Controls.Add(Me.ActionButton104)
        Me.Button105.Name = "Button105"
        Me.Button105.Text = "Button105"
        Me.Button105.Size = New System.Drawing.Size(75, 30)
        Me.Button105.Location = New System.Drawing.Point(4, 4982)
        Me.ErrandPanel.Controls.Add(Me.Button105)
        Me.ActionButton106.Name = "ActionButton106"
        Me.ActionButton106.Text = "Action"
        Me.ActionButton106.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton106.Location = New System.Drawing.Point(83, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton106)
        Me.ActionButton107.Name = "ActionButton107"
        Me.ActionButton107.Text = "Action"
        Me.ActionButton107.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton107.Location = New System.Drawing.Point(162, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton107)
        Me.ActionButton108.Name = "ActionButton108"
        Me.ActionButton108.Text = "Action"
        Me.ActionButton108.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton108.Location = New System.Drawing.Point(241, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton108)
        Me.ActionButton109.Name = "ActionButton109"
        Me.ActionButton109.Text = "Action"
        Me.ActionButton109.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton109.Location = New System.Drawing.Point(320, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton109)
        Me.ActionButton110.Name = "ActionButton110"
        Me.ActionButton110.Text = "Action"
        Me.ActionButton110.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton110.Location = New System.Drawing.Point(399, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton110)
        Me.ActionButton111.Name = "ActionButton111"
        Me.ActionButton111.Text = "Action"
        Me.ActionButton111.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton111.Location = New System.Drawing.Point(478, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton111)
        Me.ActionButton112.Name = "ActionButton112"
        Me.ActionButton112.Text = "Action"
        Me.ActionButton112.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton112.Location = New System.Drawing.Point(557, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton112)
        Me.ActionButton113.Name = "ActionButton113"
        Me.ActionButton113.Text = "Action"
        Me.ActionButton113.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton113.Location = New System.Drawing.Point(636, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton113)
        Me.ActionButton114.Name = "ActionButton114"
        Me.ActionButton114.Text = "Action"
        Me.ActionButton114.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton114.Location = New System.Drawing.Point(715, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton114)
        Me.ActionButton115.Name = "ActionButton115"
        Me.ActionButton115.Text = "Action"
        Me.ActionButton115.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton115.Location = New System.Drawing.Point(794, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton115)
        Me.ActionButton116.Name = "ActionButton116"
        Me.ActionButton116.Text = "Action"
        Me.ActionButton116.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton116.Location = New System.Drawing.Point(873, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton116)
        Me.ActionButton117.Name = "ActionButton117"
        Me.ActionButton117.Text = "Action"
        Me.ActionButton117.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton117.Location = New System.Drawing.Point(952, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton117)
        Me.ActionButton118.Name = "ActionButton118"
        Me.ActionButton118.Text = "Action"
        Me.ActionButton118.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton118.Location = New System.Drawing.Point(1031, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton118)
        Me.ActionButton119.Name = "ActionButton119"
        Me.ActionButton119.Text = "Action"
        Me.ActionButton119.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton119.Location = New System.Drawing.Point(1110, 4982)
        Me.ErrandPanel.Controls.Add(Me.ActionButton119)
        Me.ActionButton120.Name = "ActionButton120"
        Me.ActionButton120.Text = "Action"
        Me.ActionButton120.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton120.Location = New System.Drawing.Point(4, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton120)
        Me.ActionButton121.Name = "ActionButton121"
        Me.ActionButton121.Text = "Action"
        Me.ActionButton121.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton121.Location = New System.Drawing.Point(83, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton121)
        Me.ActionButton122.Name = "ActionButton122"
        Me.ActionButton122.Text = "Action"
        Me.ActionButton122.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton122.Location = New System.Drawing.Point(162, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton122)
        Me.ActionButton123.Name = "ActionButton123"
        Me.ActionButton123.Text = "Action"
        Me.ActionButton123.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton123.Location = New System.Drawing.Point(241, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton123)
        Me.Button124.Name = "Button124"
        Me.Button124.Text = "Button124"
        Me.Button124.Size = New System.Drawing.Size(75, 30)
        Me.Button124.Location = New System.Drawing.Point(320, 5016)
        Me.ErrandPanel.Controls.Add(Me.Button124)
        Me.ActionButton125.Name = "ActionButton125"
        Me.ActionButton125.Text = "Action"
        Me.ActionButton125.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton125.Location = New System.Drawing.Point(399, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton125)
        Me.ActionButton126.Name = "ActionButton126"
        Me.ActionButton126.Text = "Action"
        Me.ActionButton126.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton126.Location = New System.Drawing.Point(478, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton126)
        Me.ActionButton127.Name = "ActionButton127"
        Me.ActionButton127.Text = "Action"
        Me.ActionButton127.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton127.Location = New System.Drawing.Point(557, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton127)
        Me.ActionButton128.Name = "ActionButton128"
        Me.ActionButton128.Text = "Action"
        Me.ActionButton128.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton128.Location = New System.Drawing.Point(636, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton128)
        Me.ActionButton129.Name = "ActionButton129"
        Me.ActionButton129.Text = "Action"
        Me.ActionButton129.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton129.Location = New System.Drawing.Point(715, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton129)
        Me.ActionButton130.Name = "ActionButton130"
        Me.ActionButton130.Text = "Action"
        Me.ActionButton130.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton130.Location = New System.Drawing.Point(794, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton130)
        Me.ActionButton131.Name = "ActionButton131"
        Me.ActionButton131.Text = "Action"
        Me.ActionButton131.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton131.Location = New System.Drawing.Point(873, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton131)
        Me.ActionButton132.Name = "ActionButton132"
        Me.ActionButton132.Text = "Action"
        Me.ActionButton132.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton132.Location = New System.Drawing.Point(952, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton132)
        Me.ActionButton133.Name = "ActionButton133"
        Me.ActionButton133.Text = "Action"
        Me.ActionButton133.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton133.Location = New System.Drawing.Point(1031, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton133)
        Me.ActionButton134.Name = "ActionButton134"
        Me.ActionButton134.Text = "Action"
        Me.ActionButton134.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton134.Location = New System.Drawing.Point(1110, 5016)
        Me.ErrandPanel.Controls.Add(Me.ActionButton134)
        Me.GridView12.Name = "GridView12"
        Me.GridView12.Size = New System.Drawing.Size(480, 220)
        Me.GridView12.Location = New System.Drawing.Point(4, 5050)
        Me.ErrandPanel.Controls.Add(Me.GridView12)
        Me.GridView13.Name = "GridView13"
        Me.GridView13.Size = New System.Drawing.Size(480, 220)
        Me.GridView13.Location = New System.Drawing.Point(488, 5050)
        Me.ErrandPanel.Controls.Add(Me.GridView13)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(320, 40)
        Me.Panel16.Location = New System.Drawing.Point(4, 5274)
        Me.ErrandPanel.Controls.Add(Me.Panel16)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(320, 40)
        Me.Panel17.Location = New System.Drawing.Point(328, 5274)
        Me.ErrandPanel.Controls.Add(Me.Panel17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Radio"
        Me.RadioButton1.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton1.Location = New System.Drawing.Point(652, 5274)
        Me.ErrandPanel.Controls.Add(Me.RadioButton1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Radio"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton2.Location = New System.Drawing.Point(766, 5274)
        Me.ErrandPanel.Controls.Add(Me.RadioButton2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = "Radio"
        Me.RadioButton3.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton3.Location = New System.Drawing.Point(880, 5274)
        Me.ErrandPanel.Controls.Add(Me.RadioButton3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "Radio"
        Me.RadioButton4.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton4.Location = New System.Drawing.Point(994, 5274)
        Me.ErrandPanel.Controls.Add(Me.RadioButton4)
        Me.WebBrowser5.Name = "WebBrowser5"
        Me.WebBrowser5.Size = New System.Drawing.Size(480, 320)
        Me.WebBrowser5.Location = New System.Drawing.Point(4, 5318)
        Me.ErrandPanel.Controls.Add(Me.WebBrowser5)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Text = "Radio"
        Me.RadioButton5.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton5.Location = New System.Drawing.Point(488, 5318)
        Me.ErrandPanel.Controls.Add(Me.RadioButton5)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Text = "Radio"
        Me.RadioButton6.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton6.Location = New System.Drawing.Point(602, 5318)
        Me.ErrandPanel.Controls.Add(Me.RadioButton6)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Text = "Radio"
        Me.RadioButton7.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton7.Location = New System.Drawing.Point(716, 5318)
        Me.ErrandPanel.Controls.Add(Me.RadioButton7)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Text = "Radio"
        Me.RadioButton8.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton8.Location = New System.Drawing.Point(830, 5318)
        Me.ErrandPanel.Controls.Add(Me.RadioButton8)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(320, 40)
        Me.Panel18.Location = New System.Drawing.Point(4, 5642)
        Me.ErrandPanel.Controls.Add(Me.Panel18)
        Me.ActionButton135.Name = "ActionButton135"
        Me.ActionButton135.Text = "Action"
        Me.ActionButton135.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton135.Location = New System.Drawing.Point(328, 5642)
        Me.ErrandPanel.Controls.Add(Me.ActionButton135)
        Me.InputTel2.Name = "InputTel2"
        Me.InputTel2.Size = New System.Drawing.Size(150, 23)
        Me.InputTel2.Location = New System.Drawing.Point(407, 5642)
        Me.ErrandPanel.Controls.Add(Me.InputTel2)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Size = New System.Drawing.Size(100, 20)
        Me.Label21.Location = New System.Drawing.Point(561, 5642)
        Me.ErrandPanel.Controls.Add(Me.Label21)
        Me.Button162.Name = "Button162"
        Me.Button162.Text = "Button162"
        Me.Button162.Size = New System.Drawing.Size(75, 30)
        Me.Button162.Location = New System.Drawing.Point(665, 5642)
        Me.ErrandPanel.Controls.Add(Me.Button162)
        Me.p_심부름_출발_추가.Name = "p_심부름_출발_추가"
        Me.p_심부름_출발_추가.Size = New System.Drawing.Size(320, 40)
        Me.p_심부름_출발_추가.Location = New System.Drawing.Point(744, 5642)
        Me.ErrandPanel.Controls.Add(Me.p_심부름_출발_추가)
        Me.P_심부름_도착_전화번호.Name = "P_심부름_도착_전화번호"
        Me.P_심부름_도착_전화번호.Size = New System.Drawing.Size(320, 40)
        Me.P_심부름_도착_전화번호.Location = New System.Drawing.Point(4, 5686)
        Me.ErrandPanel.Controls.Add(Me.P_심부름_도착_전화번호)
        Me.EditContentButton.Name = "EditContentButton"
        Me.EditContentButton.Text = "EditContent"
        Me.EditContentButton.Size = New System.Drawing.Size(75, 30)
        Me.EditContentButton.Location = New System.Drawing.Point(328, 5686)
        Me.ErrandPanel.Controls.Add(Me.EditContentButton)
        Me.CancelCallButton.Name = "CancelCallButton"
        Me.CancelCallButton.Text = "CancelCall"
        Me.CancelCallButton.Size = New System.Drawing.Size(75, 30)
        Me.CancelCallButton.Location = New System.Drawing.Point(407, 5686)
        Me.ErrandPanel.Controls.Add(Me.CancelCallButton)
        Me.Caption45.Name = "Caption45"
        Me.Caption45.Text = "Caption45"
        Me.Caption45.AutoSize = True
        Me.Caption45.Size = New System.Drawing.Size(100, 20)
        Me.Caption45.Location = New System.Drawing.Point(486, 5686)
        Me.ErrandPanel.Controls.Add(Me.Caption45)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(320, 40)
        Me.Panel29.Location = New System.Drawing.Point(590, 5686)
        Me.ErrandPanel.Controls.Add(Me.Panel29)
        Me.DeliveryFeeInput.Name = "DeliveryFeeInput"
        Me.DeliveryFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.DeliveryFeeInput.Location = New System.Drawing.Point(914, 5686)
        Me.ErrandPanel.Controls.Add(Me.DeliveryFeeInput)
        Me.Caption44.Name = "Caption44"
        Me.Caption44.Text = "Caption44"
        Me.Caption44.AutoSize = True
        Me.Caption44.Size = New System.Drawing.Size(100, 20)
        Me.Caption44.Location = New System.Drawing.Point(1018, 5686)
        Me.ErrandPanel.Controls.Add(Me.Caption44)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(320, 40)
        Me.Panel31.Location = New System.Drawing.Point(4, 5730)
        Me.ErrandPanel.Controls.Add(Me.Panel31)
        Me.OtherSurchargeInput.Name = "OtherSurchargeInput"
        Me.OtherSurchargeInput.Size = New System.Drawing.Size(100, 23)
        Me.OtherSurchargeInput.Location = New System.Drawing.Point(328, 5730)
        Me.ErrandPanel.Controls.Add(Me.OtherSurchargeInput)
        Me.Caption47.Name = "Caption47"
        Me.Caption47.Text = "Caption47"
        Me.Caption47.AutoSize = True
        Me.Caption47.Size = New System.Drawing.Size(100, 20)
        Me.Caption47.Location = New System.Drawing.Point(432, 5730)
        Me.ErrandPanel.Controls.Add(Me.Caption47)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(320, 40)
        Me.Panel30.Location = New System.Drawing.Point(536, 5730)
        Me.ErrandPanel.Controls.Add(Me.Panel30)
        Me.WaitingSurchargeInput.Name = "WaitingSurchargeInput"
        Me.WaitingSurchargeInput.Size = New System.Drawing.Size(100, 23)
        Me.WaitingSurchargeInput.Location = New System.Drawing.Point(860, 5730)
        Me.ErrandPanel.Controls.Add(Me.WaitingSurchargeInput)
        Me.Caption46.Name = "Caption46"
        Me.Caption46.Text = "Caption46"
        Me.Caption46.AutoSize = True
        Me.Caption46.Size = New System.Drawing.Size(100, 20)
        Me.Caption46.Location = New System.Drawing.Point(964, 5730)
        Me.ErrandPanel.Controls.Add(Me.Caption46)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Label43"
        Me.Label43.AutoSize = True
        Me.Label43.Size = New System.Drawing.Size(100, 20)
        Me.Label43.Location = New System.Drawing.Point(1068, 5730)
        Me.ErrandPanel.Controls.Add(Me.Label43)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(320, 40)
        Me.Panel28.Location = New System.Drawing.Point(4, 5774)
        Me.ErrandPanel.Controls.Add(Me.Panel28)
        Me.Caption42.Name = "Caption42"
        Me.Caption42.Text = "Caption42"
        Me.Caption42.AutoSize = True
        Me.Caption42.Size = New System.Drawing.Size(100, 20)
        Me.Caption42.Location = New System.Drawing.Point(328, 5774)
        Me.ErrandPanel.Controls.Add(Me.Caption42)
        Me.Caption48.Name = "Caption48"
        Me.Caption48.Text = "Caption48"
        Me.Caption48.AutoSize = True
        Me.Caption48.Size = New System.Drawing.Size(100, 20)
        Me.Caption48.Location = New System.Drawing.Point(432, 5774)
        Me.ErrandPanel.Controls.Add(Me.Caption48)
        Me.Caption41.Name = "Caption41"
        Me.Caption41.Text = "Caption41"
        Me.Caption41.AutoSize = True
        Me.Caption41.Size = New System.Drawing.Size(100, 20)
        Me.Caption41.Location = New System.Drawing.Point(536, 5774)
        Me.ErrandPanel.Controls.Add(Me.Caption41)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(320, 40)
        Me.Panel27.Location = New System.Drawing.Point(640, 5774)
        Me.ErrandPanel.Controls.Add(Me.Panel27)
        Me.DistanceSurchargeInput.Name = "DistanceSurchargeInput"
        Me.DistanceSurchargeInput.Size = New System.Drawing.Size(100, 23)
        Me.DistanceSurchargeInput.Location = New System.Drawing.Point(964, 5774)
        Me.ErrandPanel.Controls.Add(Me.DistanceSurchargeInput)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Label40"
        Me.Label40.AutoSize = True
        Me.Label40.Size = New System.Drawing.Size(100, 20)
        Me.Label40.Location = New System.Drawing.Point(1068, 5774)
        Me.ErrandPanel.Controls.Add(Me.Label40)
        Me.ReservationTimePanel.Name = "ReservationTimePanel"
        Me.ReservationTimePanel.Size = New System.Drawing.Size(320, 40)
        Me.ReservationTimePanel.Location = New System.Drawing.Point(4, 5818)
        Me.ErrandPanel.Controls.Add(Me.ReservationTimePanel)
        Me.ReservationDateBox.Name = "ReservationDateBox"
        Me.ReservationDateBox.Size = New System.Drawing.Size(100, 23)
        Me.ReservationDateBox.Location = New System.Drawing.Point(4, 4)
        Me.ReservationTimePanel.Controls.Add(Me.ReservationDateBox)
        Me.ReservationHourUpDown.Name = "ReservationHourUpDown"
        Me.ReservationHourUpDown.Size = New System.Drawing.Size(60, 23)
        Me.ReservationHourUpDown.Location = New System.Drawing.Point(108, 4)
        Me.ReservationTimePanel.Controls.Add(Me.ReservationHourUpDown)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Label39"
        Me.Label39.AutoSize = True
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.Location = New System.Drawing.Point(328, 5818)
        Me.ErrandPanel.Controls.Add(Me.Label39)
        Me.ReservationMinuteUpDown.Name = "ReservationMinuteUpDown"
        Me.ReservationMinuteUpDown.Size = New System.Drawing.Size(60, 23)
        Me.ReservationMinuteUpDown.Location = New System.Drawing.Point(172, 4)
        Me.ReservationTimePanel.Controls.Add(Me.ReservationMinuteUpDown)
        Me.CommissionCheckBox.Name = "CommissionCheckBox"
        Me.CommissionCheckBox.Text = "Commission"
        Me.CommissionCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.CommissionCheckBox.Location = New System.Drawing.Point(432, 5818)
        Me.ErrandPanel.Controls.Add(Me.CommissionCheckBox)
        Me.ReservationCheckBox.Name = "ReservationCheckBox"
        Me.ReservationCheckBox.Text = "Reservation"
        Me.ReservationCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.ReservationCheckBox.Location = New System.Drawing.Point(556, 5818)
        Me.ErrandPanel.Controls.Add(Me.ReservationCheckBox)
        Me.PaymentCardButton.Name = "PaymentCardButton"
        Me.PaymentCardButton.Text = "PaymentCard"
        Me.PaymentCardButton.Size = New System.Drawing.Size(75, 30)
        Me.PaymentCardButton.Location = New System.Drawing.Point(557, 38)
        Me.OptionsPanel.Controls.Add(Me.PaymentCardButton)
        Me.Btn_Q_종류_중박스.Name = "Btn_Q_종류_중박스"
        Me.Btn_Q_종류_중박스.Text = "Btn Q 종류 중박스"
        Me.Btn_Q_종류_중박스.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Q_종류_중박스.Location = New System.Drawing.Point(4, 72)
        Me.OptionsPanel.Controls.Add(Me.Btn_Q_종류_중박스)
        Me.VehicleLaboButton.Name = "VehicleLaboButton"
        Me.VehicleLaboButton.Text = "VehicleLabo"
        Me.VehicleLaboButton.Size = New System.Drawing.Size(75, 30)
        Me.VehicleLaboButton.Location = New System.Drawing.Point(83, 72)
        Me.OptionsPanel.Controls.Add(Me.VehicleLaboButton)
        Me.RouteViaButton.Name = "RouteViaButton"
        Me.RouteViaButton.Text = "RouteVia"
        Me.RouteViaButton.Size = New System.Drawing.Size(75, 30)
        Me.RouteViaButton.Location = New System.Drawing.Point(680, 5818)
        Me.ErrandPanel.Controls.Add(Me.RouteViaButton)
        Me.PaymentCollectButton.Name = "PaymentCollectButton"
        Me.PaymentCollectButton.Text = "PaymentCollect"
        Me.PaymentCollectButton.Size = New System.Drawing.Size(75, 30)
        Me.PaymentCollectButton.Location = New System.Drawing.Point(162, 72)
        Me.OptionsPanel.Controls.Add(Me.PaymentCollectButton)
        Me.Btn_Q_배송_왕복.Name = "Btn_Q_배송_왕복"
        Me.Btn_Q_배송_왕복.Text = "Btn Q 배송 왕복"
        Me.Btn_Q_배송_왕복.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Q_배송_왕복.Location = New System.Drawing.Point(241, 72)
        Me.OptionsPanel.Controls.Add(Me.Btn_Q_배송_왕복)
        Me.Btn_Q_결제_이체.Name = "Btn_Q_결제_이체"
        Me.Btn_Q_결제_이체.Text = "Btn Q 결제 이체"
        Me.Btn_Q_결제_이체.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Q_결제_이체.Location = New System.Drawing.Point(320, 72)
        Me.OptionsPanel.Controls.Add(Me.Btn_Q_결제_이체)
        Me.Btn_Q_종류_쇼핑백.Name = "Btn_Q_종류_쇼핑백"
        Me.Btn_Q_종류_쇼핑백.Text = "Btn Q 종류 쇼핑백"
        Me.Btn_Q_종류_쇼핑백.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Q_종류_쇼핑백.Location = New System.Drawing.Point(399, 72)
        Me.OptionsPanel.Controls.Add(Me.Btn_Q_종류_쇼핑백)
        Me.Btn_Q_배송_찾아오기.Name = "Btn_Q_배송_찾아오기"
        Me.Btn_Q_배송_찾아오기.Text = "Btn Q 배송 찾아오기"
        Me.Btn_Q_배송_찾아오기.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Q_배송_찾아오기.Location = New System.Drawing.Point(478, 72)
        Me.OptionsPanel.Controls.Add(Me.Btn_Q_배송_찾아오기)
        Me.Btn_신규고객등록.Name = "Btn_신규고객등록"
        Me.Btn_신규고객등록.Text = "Btn 신규고객등록"
        Me.Btn_신규고객등록.Size = New System.Drawing.Size(75, 30)
        Me.Btn_신규고객등록.Location = New System.Drawing.Point(759, 5818)
        Me.ErrandPanel.Controls.Add(Me.Btn_신규고객등록)
        Me.PickupMapSearchButton.Name = "PickupMapSearchButton"
        Me.PickupMapSearchButton.Text = "PickupMapSearch"
        Me.PickupMapSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.PickupMapSearchButton.Location = New System.Drawing.Point(838, 5818)
        Me.ErrandPanel.Controls.Add(Me.PickupMapSearchButton)
        Me.ActionButton5.Name = "ActionButton5"
        Me.ActionButton5.Text = "Action"
        Me.ActionButton5.Size = New System.Drawing.Size(75, 30)
        Me.ActionButton5.Location = New System.Drawing.Point(917, 5818)
        Me.ErrandPanel.Controls.Add(Me.ActionButton5)
        Me.PickupDropoffSearchPanel.Name = "PickupDropoffSearchPanel"
        Me.PickupDropoffSearchPanel.Size = New System.Drawing.Size(320, 322)
        Me.PickupDropoffSearchPanel.Location = New System.Drawing.Point(4, 5862)
        Me.ErrandPanel.Controls.Add(Me.PickupDropoffSearchPanel)
        Me.SearchCloseButton.Name = "SearchCloseButton"
        Me.SearchCloseButton.Text = "SearchClose"
        Me.SearchCloseButton.Size = New System.Drawing.Size(75, 30)
        Me.SearchCloseButton.Location = New System.Drawing.Point(4, 4)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.SearchCloseButton)
        Me.PickupDropoffGrid.Name = "PickupDropoffGrid"
        Me.PickupDropoffGrid.Size = New System.Drawing.Size(480, 220)
        Me.PickupDropoffGrid.Location = New System.Drawing.Point(4, 38)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.PickupDropoffGrid)
        Me.Caption10.Name = "Caption10"
        Me.Caption10.Text = "Caption10"
        Me.Caption10.AutoSize = True
        Me.Caption10.Size = New System.Drawing.Size(100, 20)
        Me.Caption10.Location = New System.Drawing.Point(328, 5862)
        Me.ErrandPanel.Controls.Add(Me.Caption10)
        Me.PickupDropoffSearchBox.Name = "PickupDropoffSearchBox"
        Me.PickupDropoffSearchBox.Size = New System.Drawing.Size(150, 23)
        Me.PickupDropoffSearchBox.Location = New System.Drawing.Point(4, 262)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.PickupDropoffSearchBox)
        Me.ExistingCustomerSearchPanel.Name = "ExistingCustomerSearchPanel"
        Me.ExistingCustomerSearchPanel.Size = New System.Drawing.Size(320, 42)
        Me.ExistingCustomerSearchPanel.Location = New System.Drawing.Point(432, 5862)
        Me.ErrandPanel.Controls.Add(Me.ExistingCustomerSearchPanel)
        Me.SelectCloseButton.Name = "SelectCloseButton"
        Me.SelectCloseButton.Text = "SelectClose"
        Me.SelectCloseButton.Size = New System.Drawing.Size(75, 30)
        Me.SelectCloseButton.Location = New System.Drawing.Point(756, 5862)
        Me.ErrandPanel.Controls.Add(Me.SelectCloseButton)
        Me.dbg_Q_고객.Name = "dbg_Q_고객"
        Me.dbg_Q_고객.Size = New System.Drawing.Size(480, 220)
        Me.dbg_Q_고객.Location = New System.Drawing.Point(4, 6188)
        Me.ErrandPanel.Controls.Add(Me.dbg_Q_고객)
        Me.CustomerNameColumn.Name = "CustomerNameColumn"
        Me.CustomerNameColumn.HeaderText = "CustomerNameColumn"
        Me.dbg_Q_고객.Columns.Add(Me.CustomerNameColumn)
        Me.ContactColumn.Name = "ContactColumn"
        Me.ContactColumn.HeaderText = "ContactColumn"
        Me.dbg_Q_고객.Columns.Add(Me.ContactColumn)
        Me.AddressColumn2.Name = "AddressColumn2"
        Me.AddressColumn2.HeaderText = "AddressColumn2"
        Me.dbg_Q_고객.Columns.Add(Me.AddressColumn2)
        Me.상세주소.Name = "상세주소"
        Me.상세주소.HeaderText = "상세주소"
        Me.dbg_Q_고객.Columns.Add(Me.상세주소)
        Me.휴대전화.Name = "휴대전화"
        Me.휴대전화.HeaderText = "휴대전화"
        Me.dbg_Q_고객.Columns.Add(Me.휴대전화)
        Me.PhoneColumn.Name = "PhoneColumn"
        Me.PhoneColumn.HeaderText = "PhoneColumn"
        Me.dbg_Q_고객.Columns.Add(Me.PhoneColumn)
        Me.추가사항.Name = "추가사항"
        Me.추가사항.HeaderText = "추가사항"
        Me.dbg_Q_고객.Columns.Add(Me.추가사항)
        Me.고객등급.Name = "고객등급"
        Me.고객등급.HeaderText = "고객등급"
        Me.dbg_Q_고객.Columns.Add(Me.고객등급)
        Me.AgencyNameColumn.Name = "AgencyNameColumn"
        Me.AgencyNameColumn.HeaderText = "AgencyNameColumn"
        Me.dbg_Q_고객.Columns.Add(Me.AgencyNameColumn)
        Me.StoreNameColumn.Name = "StoreNameColumn"
        Me.StoreNameColumn.HeaderText = "StoreNameColumn"
        Me.dbg_Q_고객.Columns.Add(Me.StoreNameColumn)
        Me.LongitudeColumn.Name = "LongitudeColumn"
        Me.LongitudeColumn.HeaderText = "LongitudeColumn"
        Me.dbg_Q_고객.Columns.Add(Me.LongitudeColumn)
        Me.LatitudeColumn.Name = "LatitudeColumn"
        Me.LatitudeColumn.HeaderText = "LatitudeColumn"
        Me.dbg_Q_고객.Columns.Add(Me.LatitudeColumn)
        Me.RecordNumberColumn.Name = "RecordNumberColumn"
        Me.RecordNumberColumn.HeaderText = "RecordNumberColumn"
        Me.dbg_Q_고객.Columns.Add(Me.RecordNumberColumn)
        Me.Caption13.Name = "Caption13"
        Me.Caption13.Text = "Caption13"
        Me.Caption13.AutoSize = True
        Me.Caption13.Size = New System.Drawing.Size(100, 20)
        Me.Caption13.Location = New System.Drawing.Point(488, 6188)
        Me.ErrandPanel.Controls.Add(Me.Caption13)
        Me.ExistingCustomerSearchBox.Name = "ExistingCustomerSearchBox"
        Me.ExistingCustomerSearchBox.Size = New System.Drawing.Size(150, 23)
        Me.ExistingCustomerSearchBox.Location = New System.Drawing.Point(4, 4)
        Me.ExistingCustomerSearchPanel.Controls.Add(Me.ExistingCustomerSearchBox)
        Me.QuickCustomersOnlyRadio.Name = "QuickCustomersOnlyRadio"
        Me.QuickCustomersOnlyRadio.Text = "QuickCustomersOnly"
        Me.QuickCustomersOnlyRadio.Size = New System.Drawing.Size(110, 24)
        Me.QuickCustomersOnlyRadio.Location = New System.Drawing.Point(592, 6188)
        Me.ErrandPanel.Controls.Add(Me.QuickCustomersOnlyRadio)
        Me.AllViewRadio.Name = "AllViewRadio"
        Me.AllViewRadio.Text = "AllView"
        Me.AllViewRadio.Size = New System.Drawing.Size(110, 24)
        Me.AllViewRadio.Location = New System.Drawing.Point(706, 6188)
        Me.ErrandPanel.Controls.Add(Me.AllViewRadio)
        Me.StoreCustomersOnlyRadio.Name = "StoreCustomersOnlyRadio"
        Me.StoreCustomersOnlyRadio.Text = "StoreCustomersOnly"
        Me.StoreCustomersOnlyRadio.Size = New System.Drawing.Size(110, 24)
        Me.StoreCustomersOnlyRadio.Location = New System.Drawing.Point(820, 6188)
        Me.ErrandPanel.Controls.Add(Me.StoreCustomersOnlyRadio)
        Me.UpButton.Name = "UpButton"
        Me.UpButton.Text = "Up"
        Me.UpButton.Size = New System.Drawing.Size(75, 30)
        Me.UpButton.Location = New System.Drawing.Point(934, 6188)
        Me.ErrandPanel.Controls.Add(Me.UpButton)
        Me.DownButton.Name = "DownButton"
        Me.DownButton.Text = "Down"
        Me.DownButton.Size = New System.Drawing.Size(75, 30)
        Me.DownButton.Location = New System.Drawing.Point(1013, 6188)
        Me.ErrandPanel.Controls.Add(Me.DownButton)
        Me.ErrandCustomerAllGrid.Name = "ErrandCustomerAllGrid"
        Me.ErrandCustomerAllGrid.Size = New System.Drawing.Size(480, 220)
        Me.ErrandCustomerAllGrid.Location = New System.Drawing.Point(4, 6412)
        Me.ErrandPanel.Controls.Add(Me.ErrandCustomerAllGrid)
        Me.TotalAmountCaption.Name = "TotalAmountCaption"
        Me.TotalAmountCaption.Text = "TotalAmountCaption"
        Me.TotalAmountCaption.AutoSize = True
        Me.TotalAmountCaption.Size = New System.Drawing.Size(100, 20)
        Me.TotalAmountCaption.Location = New System.Drawing.Point(488, 6412)
        Me.ErrandPanel.Controls.Add(Me.TotalAmountCaption)
        Me.CustomerAddressSearchPanel.Name = "CustomerAddressSearchPanel"
        Me.CustomerAddressSearchPanel.Size = New System.Drawing.Size(320, 40)
        Me.CustomerAddressSearchPanel.Location = New System.Drawing.Point(592, 6412)
        Me.ErrandPanel.Controls.Add(Me.CustomerAddressSearchPanel)
        Me.CustomerAddressSearchButton.Name = "CustomerAddressSearchButton"
        Me.CustomerAddressSearchButton.Text = "CustomerAddressSearch"
        Me.CustomerAddressSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.CustomerAddressSearchButton.Location = New System.Drawing.Point(545, 4)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerAddressSearchButton)
        Me.SelectConfirmButton.Name = "SelectConfirmButton"
        Me.SelectConfirmButton.Text = "SelectConfirm"
        Me.SelectConfirmButton.Size = New System.Drawing.Size(75, 30)
        Me.SelectConfirmButton.Location = New System.Drawing.Point(916, 6412)
        Me.ErrandPanel.Controls.Add(Me.SelectConfirmButton)
        Me.CustomerMapBrowser.Name = "CustomerMapBrowser"
        Me.CustomerMapBrowser.Size = New System.Drawing.Size(480, 320)
        Me.CustomerMapBrowser.Location = New System.Drawing.Point(4, 6636)
        Me.ErrandPanel.Controls.Add(Me.CustomerMapBrowser)
        Me.AddressSearchButton.Name = "AddressSearchButton"
        Me.AddressSearchButton.Text = "AddressSearch"
        Me.AddressSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.AddressSearchButton.Location = New System.Drawing.Point(488, 6636)
        Me.ErrandPanel.Controls.Add(Me.AddressSearchButton)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 40)
        Me.Panel1.Location = New System.Drawing.Point(567, 6636)
        Me.ErrandPanel.Controls.Add(Me.Panel1)
        Me.CustomerDetailAddressBox.Name = "CustomerDetailAddressBox"
        Me.CustomerDetailAddressBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerDetailAddressBox.Location = New System.Drawing.Point(4, 38)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerDetailAddressBox)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 40)
        Me.Panel3.Location = New System.Drawing.Point(891, 6636)
        Me.ErrandPanel.Controls.Add(Me.Panel3)
        Me.AddressSearchBox.Name = "AddressSearchBox"
        Me.AddressSearchBox.Size = New System.Drawing.Size(150, 23)
        Me.AddressSearchBox.Location = New System.Drawing.Point(4, 6960)
        Me.ErrandPanel.Controls.Add(Me.AddressSearchBox)
        Me.CancelButton2.Name = "CancelButton2"
        Me.CancelButton2.Text = "Cancel"
        Me.CancelButton2.Size = New System.Drawing.Size(75, 30)
        Me.CancelButton2.Location = New System.Drawing.Point(158, 6960)
        Me.ErrandPanel.Controls.Add(Me.CancelButton2)
        Me.PickupCustomerRadio.Name = "PickupCustomerRadio"
        Me.PickupCustomerRadio.Text = "PickupCustomer"
        Me.PickupCustomerRadio.Size = New System.Drawing.Size(110, 24)
        Me.PickupCustomerRadio.Location = New System.Drawing.Point(158, 262)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.PickupCustomerRadio)
        Me.PickupDropoffAllRadio.Name = "PickupDropoffAllRadio"
        Me.PickupDropoffAllRadio.Text = "PickupDropoffAll"
        Me.PickupDropoffAllRadio.Size = New System.Drawing.Size(110, 24)
        Me.PickupDropoffAllRadio.Location = New System.Drawing.Point(4, 290)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.PickupDropoffAllRadio)
        Me.DropoffCustomerRadio.Name = "DropoffCustomerRadio"
        Me.DropoffCustomerRadio.Text = "DropoffCustomer"
        Me.DropoffCustomerRadio.Size = New System.Drawing.Size(110, 24)
        Me.DropoffCustomerRadio.Location = New System.Drawing.Point(118, 290)
        Me.PickupDropoffSearchPanel.Controls.Add(Me.DropoffCustomerRadio)
        Me.PickupDropoffAllGrid.Name = "PickupDropoffAllGrid"
        Me.PickupDropoffAllGrid.Size = New System.Drawing.Size(480, 220)
        Me.PickupDropoffAllGrid.Location = New System.Drawing.Point(237, 6960)
        Me.ErrandPanel.Controls.Add(Me.PickupDropoffAllGrid)
        Me.CallTableGrid.Name = "CallTableGrid"
        Me.CallTableGrid.Size = New System.Drawing.Size(480, 220)
        Me.CallTableGrid.Location = New System.Drawing.Point(721, 6960)
        Me.ErrandPanel.Controls.Add(Me.CallTableGrid)
        Me.PickupDropoffCustomerColumn.Name = "PickupDropoffCustomerColumn"
        Me.PickupDropoffCustomerColumn.HeaderText = "PickupDropoffCustomerColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffCustomerColumn)
        Me.PickupDropoffDestinationColumn.Name = "PickupDropoffDestinationColumn"
        Me.PickupDropoffDestinationColumn.HeaderText = "PickupDropoffDestinationColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffDestinationColumn)
        Me.PickupDropoffDirectionColumn.Name = "PickupDropoffDirectionColumn"
        Me.PickupDropoffDirectionColumn.HeaderText = "PickupDropoffDirectionColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffDirectionColumn)
        Me.PickupDropoffPhoneColumn.Name = "PickupDropoffPhoneColumn"
        Me.PickupDropoffPhoneColumn.HeaderText = "PickupDropoffPhoneColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffPhoneColumn)
        Me.PickupDropoffAddressColumn.Name = "PickupDropoffAddressColumn"
        Me.PickupDropoffAddressColumn.HeaderText = "PickupDropoffAddressColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffAddressColumn)
        Me.PickupDropoffDetailColumn.Name = "PickupDropoffDetailColumn"
        Me.PickupDropoffDetailColumn.HeaderText = "PickupDropoffDetailColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffDetailColumn)
        Me.PickupDropoffContentColumn.Name = "PickupDropoffContentColumn"
        Me.PickupDropoffContentColumn.HeaderText = "PickupDropoffContentColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffContentColumn)
        Me.PickupDropoffLatitudeColumn.Name = "PickupDropoffLatitudeColumn"
        Me.PickupDropoffLatitudeColumn.HeaderText = "PickupDropoffLatitudeColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffLatitudeColumn)
        Me.PickupDropoffLongitudeColumn.Name = "PickupDropoffLongitudeColumn"
        Me.PickupDropoffLongitudeColumn.HeaderText = "PickupDropoffLongitudeColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffLongitudeColumn)
        Me.PickupDropoffFeeColumn.Name = "PickupDropoffFeeColumn"
        Me.PickupDropoffFeeColumn.HeaderText = "PickupDropoffFeeColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffFeeColumn)
        Me.PickupDropoffDateColumn.Name = "PickupDropoffDateColumn"
        Me.PickupDropoffDateColumn.HeaderText = "PickupDropoffDateColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffDateColumn)
        Me.PickupDropoffStoreColumn.Name = "PickupDropoffStoreColumn"
        Me.PickupDropoffStoreColumn.HeaderText = "PickupDropoffStoreColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffStoreColumn)
        Me.PickupDropoffRecordColumn.Name = "PickupDropoffRecordColumn"
        Me.PickupDropoffRecordColumn.HeaderText = "PickupDropoffRecordColumn"
        Me.PickupDropoffGrid.Columns.Add(Me.PickupDropoffRecordColumn)
        Me.DriverSearchButton.Name = "DriverSearchButton"
        Me.DriverSearchButton.Text = "DriverSearch"
        Me.DriverSearchButton.Size = New System.Drawing.Size(75, 30)
        Me.DriverSearchButton.Location = New System.Drawing.Point(4, 7184)
        Me.ErrandPanel.Controls.Add(Me.DriverSearchButton)
        Me.DriverSearchPanel.Name = "DriverSearchPanel"
        Me.DriverSearchPanel.Size = New System.Drawing.Size(320, 266)
        Me.DriverSearchPanel.Location = New System.Drawing.Point(83, 7184)
        Me.ErrandPanel.Controls.Add(Me.DriverSearchPanel)
        Me.DriverSearchCloseButton.Name = "DriverSearchCloseButton"
        Me.DriverSearchCloseButton.Text = "DriverSearchClose"
        Me.DriverSearchCloseButton.Size = New System.Drawing.Size(75, 30)
        Me.DriverSearchCloseButton.Location = New System.Drawing.Point(4, 228)
        Me.DriverSearchPanel.Controls.Add(Me.DriverSearchCloseButton)
        Me.P_QN_기존고객_검색하기.Name = "P_QN_기존고객_검색하기"
        Me.P_QN_기존고객_검색하기.Size = New System.Drawing.Size(320, 40)
        Me.P_QN_기존고객_검색하기.Location = New System.Drawing.Point(407, 7184)
        Me.ErrandPanel.Controls.Add(Me.P_QN_기존고객_검색하기)
        Me.Btn_QN_그냥닫기.Name = "Btn_QN_그냥닫기"
        Me.Btn_QN_그냥닫기.Text = "Btn QN 그냥닫기"
        Me.Btn_QN_그냥닫기.Size = New System.Drawing.Size(75, 30)
        Me.Btn_QN_그냥닫기.Location = New System.Drawing.Point(158, 4)
        Me.ExistingCustomerSearchPanel.Controls.Add(Me.Btn_QN_그냥닫기)
        Me.StoreShopNameColumn.Name = "StoreShopNameColumn"
        Me.StoreShopNameColumn.HeaderText = "StoreShopNameColumn"
        Me.CallTableGrid.Columns.Add(Me.StoreShopNameColumn)
        Me.StoreLongitudeColumn.Name = "StoreLongitudeColumn"
        Me.StoreLongitudeColumn.HeaderText = "StoreLongitudeColumn"
        Me.CallTableGrid.Columns.Add(Me.StoreLongitudeColumn)
        Me.StoreLatitudeColumn.Name = "StoreLatitudeColumn"
        Me.StoreLatitudeColumn.HeaderText = "StoreLatitudeColumn"
        Me.CallTableGrid.Columns.Add(Me.StoreLatitudeColumn)
        Me.StoreRecordColumn.Name = "StoreRecordColumn"
        Me.StoreRecordColumn.HeaderText = "StoreRecordColumn"
        Me.CallTableGrid.Columns.Add(Me.StoreRecordColumn)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(320, 40)
        Me.Panel4.Location = New System.Drawing.Point(731, 7184)
        Me.ErrandPanel.Controls.Add(Me.Panel4)
        Me.StoreCustomerNameBox.Name = "StoreCustomerNameBox"
        Me.StoreCustomerNameBox.Size = New System.Drawing.Size(150, 23)
        Me.StoreCustomerNameBox.Location = New System.Drawing.Point(488, 106)
        Me.StoreInfoPanel.Controls.Add(Me.StoreCustomerNameBox)
        Me.CoordinatesCaption.Name = "CoordinatesCaption"
        Me.CoordinatesCaption.Text = "CoordinatesCaption"
        Me.CoordinatesCaption.AutoSize = True
        Me.CoordinatesCaption.Size = New System.Drawing.Size(100, 20)
        Me.CoordinatesCaption.Location = New System.Drawing.Point(1055, 7184)
        Me.ErrandPanel.Controls.Add(Me.CoordinatesCaption)
        Me.SwapPickupDropoffButton.Name = "SwapPickupDropoffButton"
        Me.SwapPickupDropoffButton.Text = "SwapPickupDropoff"
        Me.SwapPickupDropoffButton.Size = New System.Drawing.Size(75, 30)
        Me.SwapPickupDropoffButton.Location = New System.Drawing.Point(4, 7454)
        Me.ErrandPanel.Controls.Add(Me.SwapPickupDropoffButton)
        Me.Caption5.Name = "Caption5"
        Me.Caption5.Text = "Caption5"
        Me.Caption5.AutoSize = True
        Me.Caption5.Size = New System.Drawing.Size(100, 20)
        Me.Caption5.Location = New System.Drawing.Point(83, 7454)
        Me.ErrandPanel.Controls.Add(Me.Caption5)
        Me.SameAsPickupButton.Name = "SameAsPickupButton"
        Me.SameAsPickupButton.Text = "SameAsPickup"
        Me.SameAsPickupButton.Size = New System.Drawing.Size(75, 30)
        Me.SameAsPickupButton.Location = New System.Drawing.Point(187, 7454)
        Me.ErrandPanel.Controls.Add(Me.SameAsPickupButton)
        Me.AdditionalInfoBox.Name = "AdditionalInfoBox"
        Me.AdditionalInfoBox.Size = New System.Drawing.Size(200, 60)
        Me.AdditionalInfoBox.Location = New System.Drawing.Point(266, 7454)
        Me.ErrandPanel.Controls.Add(Me.AdditionalInfoBox)
        Me.Caption3.Name = "Caption3"
        Me.Caption3.Text = "Caption3"
        Me.Caption3.AutoSize = True
        Me.Caption3.Size = New System.Drawing.Size(100, 20)
        Me.Caption3.Location = New System.Drawing.Point(470, 7454)
        Me.ErrandPanel.Controls.Add(Me.Caption3)
        Me.Caption6.Name = "Caption6"
        Me.Caption6.Text = "Caption6"
        Me.Caption6.AutoSize = True
        Me.Caption6.Size = New System.Drawing.Size(100, 20)
        Me.Caption6.Location = New System.Drawing.Point(574, 7454)
        Me.ErrandPanel.Controls.Add(Me.Caption6)
        Me.StoreAdditionalInfoBox.Name = "StoreAdditionalInfoBox"
        Me.StoreAdditionalInfoBox.Size = New System.Drawing.Size(200, 60)
        Me.StoreAdditionalInfoBox.Location = New System.Drawing.Point(4, 330)
        Me.StoreInfoPanel.Controls.Add(Me.StoreAdditionalInfoBox)
        Me.Caption8.Name = "Caption8"
        Me.Caption8.Text = "Caption8"
        Me.Caption8.AutoSize = True
        Me.Caption8.Size = New System.Drawing.Size(100, 20)
        Me.Caption8.Location = New System.Drawing.Point(678, 7454)
        Me.ErrandPanel.Controls.Add(Me.Caption8)
        Me.CustomerInfoSaveButton.Name = "CustomerInfoSaveButton"
        Me.CustomerInfoSaveButton.Text = "CustomerInfoSave"
        Me.CustomerInfoSaveButton.Size = New System.Drawing.Size(75, 30)
        Me.CustomerInfoSaveButton.Location = New System.Drawing.Point(158, 38)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerInfoSaveButton)
        Me.Caption7.Name = "Caption7"
        Me.Caption7.Text = "Caption7"
        Me.Caption7.AutoSize = True
        Me.Caption7.Size = New System.Drawing.Size(100, 20)
        Me.Caption7.Location = New System.Drawing.Point(782, 7454)
        Me.ErrandPanel.Controls.Add(Me.Caption7)
        Me.CustomerLandlineBox.Name = "CustomerLandlineBox"
        Me.CustomerLandlineBox.Size = New System.Drawing.Size(150, 23)
        Me.CustomerLandlineBox.Location = New System.Drawing.Point(237, 38)
        Me.CustomerInfoPanel.Controls.Add(Me.CustomerLandlineBox)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.DistanceFeeBackPanel.Name = "DistanceFeeBackPanel"
        Me.DistanceFeeBackPanel.Size = New System.Drawing.Size(320, 40)
        Me.DistanceFeeBackPanel.Location = New System.Drawing.Point(886, 7454)
        Me.ErrandPanel.Controls.Add(Me.DistanceFeeBackPanel)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 40)
        Me.Panel2.Location = New System.Drawing.Point(4, 7518)
        Me.ErrandPanel.Controls.Add(Me.Panel2)
        Me.Caption11.Name = "Caption11"
        Me.Caption11.Text = "Caption11"
        Me.Caption11.AutoSize = True
        Me.Caption11.Size = New System.Drawing.Size(100, 20)
        Me.Caption11.Location = New System.Drawing.Point(328, 7518)
        Me.ErrandPanel.Controls.Add(Me.Caption11)
        Me.BaseDistanceInput.Name = "BaseDistanceInput"
        Me.BaseDistanceInput.Size = New System.Drawing.Size(100, 23)
        Me.BaseDistanceInput.Location = New System.Drawing.Point(432, 7518)
        Me.ErrandPanel.Controls.Add(Me.BaseDistanceInput)
        Me.ExtraDistanceInput.Name = "ExtraDistanceInput"
        Me.ExtraDistanceInput.Size = New System.Drawing.Size(100, 23)
        Me.ExtraDistanceInput.Location = New System.Drawing.Point(536, 7518)
        Me.ErrandPanel.Controls.Add(Me.ExtraDistanceInput)
        Me.Caption25.Name = "Caption25"
        Me.Caption25.Text = "Caption25"
        Me.Caption25.AutoSize = True
        Me.Caption25.Size = New System.Drawing.Size(100, 20)
        Me.Caption25.Location = New System.Drawing.Point(640, 7518)
        Me.ErrandPanel.Controls.Add(Me.Caption25)
        Me.ExtraFeeInput.Name = "ExtraFeeInput"
        Me.ExtraFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.ExtraFeeInput.Location = New System.Drawing.Point(744, 7518)
        Me.ErrandPanel.Controls.Add(Me.ExtraFeeInput)
        Me.Caption28.Name = "Caption28"
        Me.Caption28.Text = "Caption28"
        Me.Caption28.AutoSize = True
        Me.Caption28.Size = New System.Drawing.Size(100, 20)
        Me.Caption28.Location = New System.Drawing.Point(848, 7518)
        Me.ErrandPanel.Controls.Add(Me.Caption28)
        Me.BaseFeeInput.Name = "BaseFeeInput"
        Me.BaseFeeInput.Size = New System.Drawing.Size(100, 23)
        Me.BaseFeeInput.Location = New System.Drawing.Point(952, 7518)
        Me.ErrandPanel.Controls.Add(Me.BaseFeeInput)
        Me.Caption29.Name = "Caption29"
        Me.Caption29.Text = "Caption29"
        Me.Caption29.AutoSize = True
        Me.Caption29.Size = New System.Drawing.Size(100, 20)
        Me.Caption29.Location = New System.Drawing.Point(1056, 7518)
        Me.ErrandPanel.Controls.Add(Me.Caption29)
        Me.Caption30.Name = "Caption30"
        Me.Caption30.Text = "Caption30"
        Me.Caption30.AutoSize = True
        Me.Caption30.Size = New System.Drawing.Size(100, 20)
        Me.Caption30.Location = New System.Drawing.Point(4, 7562)
        Me.ErrandPanel.Controls.Add(Me.Caption30)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Size = New System.Drawing.Size(100, 20)
        Me.Label31.Location = New System.Drawing.Point(108, 7562)
        Me.ErrandPanel.Controls.Add(Me.Label31)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(320, 40)
        Me.Panel6.Location = New System.Drawing.Point(212, 7562)
        Me.ErrandPanel.Controls.Add(Me.Panel6)
        Me.SaveDistanceFeeButton.Name = "SaveDistanceFeeButton"
        Me.SaveDistanceFeeButton.Text = "SaveDistanceFee"
        Me.SaveDistanceFeeButton.Size = New System.Drawing.Size(75, 30)
        Me.SaveDistanceFeeButton.Location = New System.Drawing.Point(536, 7562)
        Me.ErrandPanel.Controls.Add(Me.SaveDistanceFeeButton)
        Me.Caption32.Name = "Caption32"
        Me.Caption32.Text = "Caption32"
        Me.Caption32.AutoSize = True
        Me.Caption32.Size = New System.Drawing.Size(100, 20)
        Me.Caption32.Location = New System.Drawing.Point(615, 7562)
        Me.ErrandPanel.Controls.Add(Me.Caption32)
        Me.get_ResultGrid.Name = "get_ResultGrid"
        Me.get_ResultGrid.Size = New System.Drawing.Size(480, 220)
        Me.get_ResultGrid.Location = New System.Drawing.Point(719, 7562)
        Me.ErrandPanel.Controls.Add(Me.get_ResultGrid)
        Me.GetContentPanel2.Name = "GetContentPanel2"
        Me.GetContentPanel2.Size = New System.Drawing.Size(320, 40)
        Me.GetContentPanel2.Location = New System.Drawing.Point(4, 7786)
        Me.ErrandPanel.Controls.Add(Me.GetContentPanel2)
        Me.CancelButton3.Name = "CancelButton3"
        Me.CancelButton3.Text = "Cancel"
        Me.CancelButton3.Size = New System.Drawing.Size(75, 30)
        Me.CancelButton3.Location = New System.Drawing.Point(328, 7786)
        Me.ErrandPanel.Controls.Add(Me.CancelButton3)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(150, 23)
        Me.SearchTextBox.Location = New System.Drawing.Point(407, 7786)
        Me.ErrandPanel.Controls.Add(Me.SearchTextBox)
        Me.OrderGrid.Name = "OrderGrid"
        Me.OrderGrid.Size = New System.Drawing.Size(480, 220)
        Me.OrderGrid.Location = New System.Drawing.Point(561, 7786)
        Me.ErrandPanel.Controls.Add(Me.OrderGrid)
        Me.CanvasPanel.Name = "CanvasPanel"
        Me.CanvasPanel.Size = New System.Drawing.Size(320, 40)
        Me.CanvasPanel.Location = New System.Drawing.Point(4, 8010)
        Me.ErrandPanel.Controls.Add(Me.CanvasPanel)
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn13", "PickupDropoffGridColumn13")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn14", "PickupDropoffGridColumn14")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn15", "PickupDropoffGridColumn15")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn16", "PickupDropoffGridColumn16")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn17", "PickupDropoffGridColumn17")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn18", "PickupDropoffGridColumn18")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn19", "PickupDropoffGridColumn19")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn20", "PickupDropoffGridColumn20")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn21", "PickupDropoffGridColumn21")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn22", "PickupDropoffGridColumn22")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn23", "PickupDropoffGridColumn23")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn24", "PickupDropoffGridColumn24")
        Me.PickupDropoffGrid.Columns.Add("PickupDropoffGridColumn25", "PickupDropoffGridColumn25")
        Me.OrderHistoryTabs.TabPages.Add(Me.ErrandTab)
        Me.OrderHistoryTabs.TabPages.Add(Me.TabPage1)
        Me.OrderHistoryTabs.TabPages.Add(Me.TabPage2)
        AddHandler Me.CargoDeliveryButton.Click, AddressOf OnDeliveryButtonClick
        AddHandler Me.SmallCargoButton.Click, AddressOf OnDeliveryButtonClick
        AddHandler Me.MediumCargoButton.Click, AddressOf OnDeliveryButtonClick
        AddHandler Me.HandCargoButton.Click, AddressOf OnDeliveryButtonClick
        AddHandler Me.LargeCargoButton.Click, AddressOf OnDeliveryButtonClick
        AddHandler Me.DirectDispatchButton.Click, AddressOf OnDispatchButtonClick
        AddHandler Me.DesignatedDispatchButton.Click, AddressOf OnDispatchButtonClick
        AddHandler Me.FreeCompetitionButton.Click, AddressOf OnDispatchButtonClick
        AddHandler Me.ContractVehicleButton.Click, AddressOf OnDispatchButtonClick
        AddHandler Me.SameDayDispatchButton.Click, AddressOf OnDispatchButtonClick
        AddHandler Me.RoundTripButton.Click, AddressOf OnDeliveryKindButtonClick
        AddHandler Me.OneWayButton.Click, AddressOf OnDeliveryKindButtonClick
        AddHandler Me.ViaButton.Click, AddressOf OnDeliveryKindButtonClick
        AddHandler Me.CombinedLoadButton.Click, AddressOf OnDeliveryKindButtonClick
        AddHandler Me.CircuitDeliveryButton.Click, AddressOf OnDeliveryKindButtonClick
        AddHandler Me.RecipientButton.Click, AddressOf OnPaymentButtonClick
        AddHandler Me.PickupBusinessNameButton.Click, AddressOf OnPaymentButtonClick
        AddHandler Me.PersonInChargeButton.Click, AddressOf OnPaymentButtonClick
        AddHandler Me.PickupPhoneButton.Click, AddressOf OnPaymentButtonClick
        AddHandler Me.PhoneCallButton.Click, AddressOf OnPaymentButtonClick
        AddHandler Me.CustomerMobileTextBox.LostFocus, AddressOf Q_검색단어_LostFocus
        AddHandler Me.CustomerMobileTextBox.KeyUp, AddressOf OnCustomerKeyUp
        AddHandler Me.ExistingCustomerSearchBox.KeyPress, AddressOf OnStartAddressKeyPress
        AddHandler Me.ExistingCustomerSearchBox.KeyUp, AddressOf OnStartAddressKeyUp
        AddHandler Me.PickupDropoffAllGrid.CellMouseUp, AddressOf OnRouteCellMouseUp
        AddHandler Me.PickupDropoffAllGrid.CellMouseDown, AddressOf OnRouteCellMouseDown
        AddHandler Me.CustomerLandlineBox.KeyPress, AddressOf OnDestinationKeyPress
        AddHandler Me.PickupAddressBox.KeyPress, AddressOf OnPickupKeyPress
        AddHandler Me.DropoffAddressBox.KeyPress, AddressOf DepartureKeyPress
        AddHandler Me.DistanceSurchargeInput.KeyUp, AddressOf RecalculateTotal
        AddHandler Me.WaitingSurchargeInput.KeyUp, AddressOf RecalculateTotal
        AddHandler Me.OtherSurchargeInput.KeyUp, AddressOf RecalculateTotal
        AddHandler Me.SearchBox.KeyPress, AddressOf ArrivalKeyPress
        AddHandler Me.PickupCustomerRadio.CheckedChanged, AddressOf OnDepartureTabChecked
        AddHandler Me.DropoffCustomerRadio.CheckedChanged, AddressOf OnArrivalTabChecked
        AddHandler Me.PickupDropoffAllRadio.CheckedChanged, AddressOf OnAllTabChecked
        AddHandler Me.PickupExistingCustomerSearchButton.Click, AddressOf OnDepartureTabLoad
        AddHandler Me.DropoffExistingCustomerSearchButton.Click, AddressOf OnArrivalTabLoad
        AddHandler Me.SelectConfirmButton.Click, AddressOf CopySelectedAndHide
        AddHandler Me.CustomerInfoSaveButton.Click, AddressOf OnSaveCustomerClick
        AddHandler Me.OrderGrid.CellMouseDoubleClick, AddressOf 퀵심부름_Q_자료선택_고객검색_CellContentDoubleClick
        AddHandler Me.SwapPickupDropoffButton.Click, AddressOf SwapRoutePoints
        AddHandler Me.StoreMobileBox.KeyUp, AddressOf OnSearchKeyUp
        AddHandler Me.NewInputButton.Click, AddressOf OnClearInputClick
        AddHandler Me.SameAsPickupButton.Click, AddressOf SyncAddressLabels
        AddHandler Me.SaveDistanceFeeButton.Click, AddressOf OnSaveRateClick
        AddHandler Me.FormClosed, AddressOf HideOnFormClosed
        AddHandler Me.FormClosing, AddressOf CancelCloseAndHide
        AddHandler Me.Load, AddressOf InitializeOnLoad
        AddHandler Me.txt_Q_출발지_고객명.KeyPress, AddressOf OnPhoneKeyPress
        AddHandler Me.PickupPhoneBox.Enter, AddressOf HighlightInputsOnEnter
        AddHandler Me.PickupPhoneBox.Leave, AddressOf ClearPhoneHighlights
        AddHandler Me.txt_Q_출발지_고객명.Enter, AddressOf HighlightPhoneOnEnter
        AddHandler Me.DropoffCustomerNameBox.Enter, AddressOf HighlightAddressOnEnter
        AddHandler Me.DropoffPhoneBox.Enter, AddressOf HighlightTimeOnEnter
        AddHandler Me.DropoffPhoneBox.Leave, AddressOf ClearWaypointHighlights
        AddHandler Me.PickupAddressBox.Enter, AddressOf HighlightPriceOnEnter
        AddHandler Me.PickupAddressBox.Leave, AddressOf ClearHighlightPrice
        AddHandler Me.DropoffAddressBox.Enter, AddressOf HighlightMemoOnEnter
        AddHandler Me.DropoffAddressBox.Leave, AddressOf ClearHighlightMemo
        AddHandler Me.NoteBox.Enter, AddressOf HighlightNoteOnEnter
        AddHandler Me.NoteBox.Leave, AddressOf ClearHighlightName
        AddHandler Me.SearchBox.Enter, AddressOf HighlightFieldsOnEnter
        AddHandler Me.SearchBox.Leave, AddressOf ResetFieldHighlights
        AddHandler Me.OrderHistoryTabs.SelectedIndexChanged, AddressOf OnSearchModeChanged
        AddHandler Me.UpButton.Click, AddressOf MoveBoxUp
        AddHandler Me.DownButton.Click, AddressOf MoveBoxDown
        AddHandler Me.SearchCloseButton.Click, AddressOf HideSearchPanel
        AddHandler Me.SelectCloseButton.Click, AddressOf HideDetailPanel
        AddHandler Me.get_ResultGrid.CellMouseClick, AddressOf OnSearchGridCellClick
        AddHandler Me.RegisterCallButton.Click, AddressOf OnRegisterCallClick
        AddHandler Me.PlaceOrderButton.Click, AddressOf OnRegisterOrderClick
        AddHandler Me.Btn_신규고객등록.Click, AddressOf OnNewRegistrationClick
        AddHandler Me.AddCustomerButton.Click, AddressOf OnAddCustomerClick
        AddHandler Me.PickupMapSearchButton.MouseClick, AddressOf DepartureSearchClicked
        AddHandler Me.DropoffMapSearchButton.MouseClick, AddressOf ArrivalSearchClicked
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frm_41_퀵심부름_2023"
        Me.Text = "frm_41_퀵심부름_2023"
        Me.AutoScroll = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
