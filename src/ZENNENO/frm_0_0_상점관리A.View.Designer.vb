' Designer code for frm_0_0_상점관리A: the controls its code declares and uses, created and laid out plainly.
' The names the code uses for them (Get..., get_... and bare names) point at these controls.
Namespace ZENNENO
Partial Class frm_0_0_상점관리A

    Friend WithEvents CategoryComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SupplierCombo As System.Windows.Forms.ComboBox
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityInput As NumberInputControl.NumberInput
    Friend WithEvents SupplierCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ThirdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StatusBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EnabledCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AddressBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterLabel5 As System.Windows.Forms.PictureBox
    Friend WithEvents KakaoLinkCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceInput2 As NumberInputControl.NumberInput
    Friend WithEvents SecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BarcodeBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StockTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumber3Box As System.Windows.Forms.TextBox
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityInput4 As NumberInputControl.NumberInput
    Friend WithEvents CodeLabel5 As System.Windows.Forms.Label
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents KeywordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents BusinessNumber1Box As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumber2Box As System.Windows.Forms.TextBox
    Friend WithEvents DiscountInput2 As NumberInputControl.NumberInput
    Friend WithEvents InfoLabel2 As System.Windows.Forms.Label
    Friend WithEvents DiscountInput As NumberInputControl.NumberInput
    Friend WithEvents UnitBox As System.Windows.Forms.ComboBox
    Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoSaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents P4_대리점_콜제한값입력 As System.Windows.Forms.Panel
    Friend WithEvents ShopSelector As System.Windows.Forms.ComboBox
    Friend WithEvents UnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FilterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents RegionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PriceInput As NumberInputControl.NumberInput
    Friend WithEvents StatusLabel4 As System.Windows.Forms.Label
    Friend WithEvents SixthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BarcodeBox4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CategoryComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BannerPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents CodeLabel3 As System.Windows.Forms.Label
    Friend WithEvents RegistrationDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ActiveCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents BarcodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NotesBox As System.Windows.Forms.TextBox
    Friend WithEvents SortBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ItemPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel3 As System.Windows.Forms.Panel
    Friend WithEvents NameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents SortCombo3 As System.Windows.Forms.ComboBox
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettleModeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SupplierTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FilterBox As System.Windows.Forms.ComboBox
    Friend WithEvents TypeBox As System.Windows.Forms.ComboBox
    Friend WithEvents ListPanel2 As System.Windows.Forms.Panel
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents PaidCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TaxableCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ListPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents SearchBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ResidenceTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents QuantityInput3 As NumberInputControl.NumberInput
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents StockInput As NumberInputControl.NumberInput
    Friend WithEvents VisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnabledCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Tbx_입금계좌 As System.Windows.Forms.TextBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryBox As System.Windows.Forms.ComboBox
    Friend WithEvents SupplierBox As System.Windows.Forms.ComboBox
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents NameLabel5 As System.Windows.Forms.Label
    Friend WithEvents ck_샘연동제외 As System.Windows.Forms.CheckBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents ImagePanel As System.Windows.Forms.Panel
    Friend WithEvents TaxCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents HeaderLabel2 As System.Windows.Forms.Label
    Friend WithEvents ActionPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ActionLabel2 As System.Windows.Forms.Label
    Friend WithEvents FooterLabel2 As System.Windows.Forms.Label
    Friend WithEvents ReasonLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents CodeHintLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel2 As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents StockLabel4 As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel3 As System.Windows.Forms.Label
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TBcode As System.Windows.Forms.TextBox
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents TaxInput As NumberInputControl.NumberInput
    Friend WithEvents SaveButton4 As System.Windows.Forms.Button
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents AdminButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel4 As System.Windows.Forms.Label
    Friend WithEvents ShortNameBox As System.Windows.Forms.TextBox
    Friend WithEvents lab_Add_Pay_Option_Depo As System.Windows.Forms.Label
    Friend WithEvents SurchargeSignBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel4 As System.Windows.Forms.Label
    Friend WithEvents ExtraInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PaymentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionalPanel As System.Windows.Forms.Panel
    Friend WithEvents Label08 As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StoreIdBox As System.Windows.Forms.TextBox
    Friend WithEvents AgencyNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents LaunchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EntranceSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ContractNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents InstallAddressBox As System.Windows.Forms.TextBox
    Friend WithEvents InvoiceNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents BranchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 통합가상계좌_예금주 As System.Windows.Forms.TextBox
    Friend WithEvents BarcodeBox3 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityInput2 As NumberInputControl.NumberInput
    Friend WithEvents SupplierNameLabel As System.Windows.Forms.Label
    Friend WithEvents TenthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NinthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ThirdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EighthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SixthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FifthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AccountLabel As System.Windows.Forms.Label
    Friend WithEvents tbx_보너스 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_메모 As System.Windows.Forms.TextBox
    Friend WithEvents MemoBox As System.Windows.Forms.TextBox
    Friend WithEvents FourthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SeventhCheckBox As System.Windows.Forms.CheckBox

    Private ReadOnly chr34 As String = Chr(34)
    Private ReadOnly chr39 As String = Chr(39)
    Private ReadOnly chrComma As String = ","
    Private ReadOnly cma32 As String = Chr(32)
    Private m_b동기화실행여부 As Boolean
    Private _launchFlag As Integer
    Private _standardTermsFlag As Integer
    Private _stageAmount As Long
    Private _powerInfo As String = ""
    Private _signName As String = ""
    Private _gasGrade As String = ""
    Private _previousAddressText As String = ""
    Private _newOpacityValue As Single
    Private _previousCapacity As Long
    Private m_S_마스터_상점KEY As String
    Private m_S_사은품_사용_아니오_같은등급_다른등급 As String
    Private m_S_FAX사용유무_0_아니오_1_예 As String
    Private m_S_계정별추가설정_장바구니표시금액 As String
    Private m_발주서인쇄메세지사용유무_0_아니오_1_예 As String
    Private m_일괄작업_일련번호_상점관리A As String
    Private m_S_상품구분명 As String
    Private m_S_승인여부통합값 As String
    Private m_S_매입처연계_품명과_거래처 As String
    Private m_S_매입처연계_품명만 As String
    Private m_S_매입처명 As String
    Private m_매입처명_변경 As String
    Private m_S_매입처명변경사용유무 As String
    Private m_S_승인대기_자동승인_0_불가__1_가능 As String
    Private m_S_전화번호_0_01012341234_1_010_1234_1234 As String
    Private m_S_수신번호_0_고정_1_사용자번호 As String
    Private m_S_식단가d1조사 As String
    Private m_S_마스터_상점 As String
    Private m_S_승인여부 As String
    Private m_S_매입처연계_거래처만 As String
    Private m_S_운임변경구분_변경안함 As String
    Private m_S_운임변경구분_변경함 As String
    Private m_S_SMS20자이내 As String
    Private m_S_SMS80자이내 As String
    Private m_매입처명_변경_안함 As String
    Private m_승인대기_사용불가 As String
    Private m_제품_대행사무상공급_변경 As String
    Private m_FAX사용_아니오 As String
    Private m_S_계정별추가설정_장바구니표시금액_변경 As String
    Private m_발주서인쇄메세지사용유무_아니오 As String
    Private m_Log_관리A_수정 As String
    Private m_S_관리내용 As String
    Private m_S_일괄작업 As String
    Private m_S_종료시간 As String
    Private m_S_진행단계 As String

    Friend ReadOnly Property StoreGrid As System.Windows.Forms.DataGridView
        Get
            Return dbg_상점_상점관리
        End Get
    End Property
    Friend ReadOnly Property DeliveryTimeSettingCheckBox As System.Windows.Forms.CheckBox
        Get
            Return chk_상점_배달시간설정
        End Get
    End Property
    Friend ReadOnly Property ExpenseEvidenceCheckBox As System.Windows.Forms.CheckBox
        Get
            Return CHK_지출증빙
        End Get
    End Property
    Friend ReadOnly Property MainTabs As System.Windows.Forms.TabControl
        Get
            Return tab_상점관리
        End Get
    End Property
    Friend ReadOnly Property MobilePhoneInput As InputTel
        Get
            Return txt_상점_휴대전화
        End Get
    End Property
    Friend ReadOnly Property PhoneInput As InputTel
        Get
            Return txt_상점_전화번호
        End Get
    End Property
    Friend ReadOnly Property OrderStartHourUpDown As System.Windows.Forms.NumericUpDown
        Get
            Return N_상점_주문시간시작시
        End Get
    End Property
    Friend ReadOnly Property OrderStartMinuteUpDown As System.Windows.Forms.NumericUpDown
        Get
            Return N_상점_주문시간시작분
        End Get
    End Property
    Friend ReadOnly Property OrderEndHourUpDown As System.Windows.Forms.NumericUpDown
        Get
            Return N_상점_주문종료시간시
        End Get
    End Property
    Friend ReadOnly Property OrderEndMinuteUpDown As System.Windows.Forms.NumericUpDown
        Get
            Return N_상점_주문종료시간분
        End Get
    End Property
    Friend Function GetSpcBrandComboBox() As System.Windows.Forms.ComboBox
        Return CMB_SPC브랜드
    End Function
    Friend Function GetSpcStoreCodeTextBox() As System.Windows.Forms.TextBox
        Return TXT_SPC_상점코드
    End Function
    Friend Function GetSpcUsageCheckBox() As System.Windows.Forms.CheckBox
        Return CHK_SPC사용여부
    End Function
    Friend Function GetKisPaymentInfoButton() As System.Windows.Forms.Button
        Return btn_결제정보_KIS
    End Function
    Friend Function GetKiccPaymentInfoButton() As System.Windows.Forms.Button
        Return btn_결제정보_KICC
    End Function
    Friend Function GetKcpPaymentInfoButton() As System.Windows.Forms.Button
        Return btn_결제정보_KCP
    End Function
    Friend Function GetStoreGrid() As System.Windows.Forms.DataGridView
        Return dbg_상점_상점관리
    End Function
    Friend Function GetCategoryCombo() As System.Windows.Forms.ComboBox
        Return CategoryCombo
    End Function
    Friend Function GetSupplierCombo() As System.Windows.Forms.ComboBox
        Return SupplierCombo
    End Function
    Friend Function GetQuantityInput() As NumberInputControl.NumberInput
        Return QuantityInput
    End Function
    Friend Function GetSupplierCombo2() As System.Windows.Forms.ComboBox
        Return SupplierCombo2
    End Function
    Friend Function GetThirdComboBox() As System.Windows.Forms.ComboBox
        Return ThirdComboBox
    End Function
    Friend Function GetStatusBox() As System.Windows.Forms.ComboBox
        Return StatusBox
    End Function
    Friend Function GetAddButton() As System.Windows.Forms.Button
        Return AddButton
    End Function
    Friend Function GetCodeTextBox() As System.Windows.Forms.TextBox
        Return CodeTextBox
    End Function
    Friend Function GetStoreCombo() As System.Windows.Forms.ComboBox
        Return StoreCombo
    End Function
    Friend Function GetEnabledCheck() As System.Windows.Forms.CheckBox
        Return EnabledCheck
    End Function
    Friend Function GetDeliveryTimeSettingCheckBox() As System.Windows.Forms.CheckBox
        Return chk_상점_배달시간설정
    End Function
    Friend Function GetDiscountCheckBox() As System.Windows.Forms.CheckBox
        Return DiscountCheckBox
    End Function
    Friend Function GetNameTextBox2() As System.Windows.Forms.TextBox
        Return NameTextBox2
    End Function
    Friend Function GetStoreServerComboBox() As System.Windows.Forms.ComboBox
        Return cmb_상점_서버선택
    End Function
    Friend Function GetSortCombo() As System.Windows.Forms.ComboBox
        Return SortCombo
    End Function
    Friend Function GetAddressBox() As System.Windows.Forms.MaskedTextBox
        Return AddressBox
    End Function
    Friend Function GetMemoTextBox() As System.Windows.Forms.TextBox
        Return MemoTextBox
    End Function
    Friend Function GetFooterLabel5() As System.Windows.Forms.PictureBox
        Return FooterLabel5
    End Function
    Friend Function GetKakaoLinkCodeTextBox() As System.Windows.Forms.TextBox
        Return KakaoLinkCodeTextBox
    End Function
    Friend Function GetPriceInput2() As NumberInputControl.NumberInput
        Return PriceInput2
    End Function
    Friend Function GetSecondCheckBox() As System.Windows.Forms.CheckBox
        Return SecondCheckBox
    End Function
    Friend Function GetCommentTextBox() As System.Windows.Forms.TextBox
        Return CommentTextBox
    End Function
    Friend Function GetBarcodeBox2() As System.Windows.Forms.MaskedTextBox
        Return BarcodeBox2
    End Function
    Friend Sub SetBarcodeBox2(value As System.Windows.Forms.MaskedTextBox)
        BarcodeBox2 = value
    End Sub
    Friend Function GetDescriptionTextBox() As System.Windows.Forms.TextBox
        Return DescriptionTextBox
    End Function
    Friend Function GetStockTextBox() As System.Windows.Forms.TextBox
        Return StockTextBox
    End Function
    Friend Function GetBusinessNumber3Box() As System.Windows.Forms.TextBox
        Return BusinessNumber3Box
    End Function
    Friend Function GetFooterLabel() As System.Windows.Forms.Label
        Return FooterLabel
    End Function
    Friend Function GetQuantityInput4() As NumberInputControl.NumberInput
        Return QuantityInput4
    End Function
    Friend Function GetCodeLabel5() As System.Windows.Forms.Label
        Return CodeLabel5
    End Function
    Friend Function GetUnitCombo() As System.Windows.Forms.ComboBox
        Return UnitCombo
    End Function
    Friend Function GetKeywordTextBox() As System.Windows.Forms.TextBox
        Return KeywordTextBox
    End Function
    Friend Function GetActiveCheckBox3() As System.Windows.Forms.CheckBox
        Return ActiveCheckBox3
    End Function
    Friend Function GetBusinessNumber1Box() As System.Windows.Forms.TextBox
        Return BusinessNumber1Box
    End Function
    Friend Function GetBusinessNumber2Box() As System.Windows.Forms.TextBox
        Return BusinessNumber2Box
    End Function
    Friend Function GetDiscountInput2() As NumberInputControl.NumberInput
        Return DiscountInput2
    End Function
    Friend Function GetInfoLabel2() As System.Windows.Forms.Label
        Return InfoLabel2
    End Function
    Friend Function GetDiscountInput() As NumberInputControl.NumberInput
        Return DiscountInput
    End Function
    Friend Function GetUnitBox() As System.Windows.Forms.ComboBox
        Return UnitBox
    End Function
    Friend Function GetFifthTextBox() As System.Windows.Forms.TextBox
        Return FifthTextBox
    End Function
    Friend Function GetShopSelector() As System.Windows.Forms.ComboBox
        Return ShopSelector
    End Function
    Friend Function GetFilterCombo() As System.Windows.Forms.ComboBox
        Return FilterCombo
    End Function
    Friend Function GetPriceInput() As NumberInputControl.NumberInput
        Return PriceInput
    End Function
    Friend Function GetKakaoLinkCheckBox() As System.Windows.Forms.CheckBox
        Return CHK_카카오연동코드
    End Function
    Friend Function GetStatusLabel4() As System.Windows.Forms.Label
        Return StatusLabel4
    End Function
    Friend Function GetSixthTextBox() As System.Windows.Forms.TextBox
        Return SixthTextBox
    End Function
    Friend Function GetBarcodeBox4() As System.Windows.Forms.MaskedTextBox
        Return BarcodeBox4
    End Function
    Friend Function GetCategoryComboBox3() As System.Windows.Forms.ComboBox
        Return CategoryComboBox3
    End Function
    Friend Function GetNoteBox() As System.Windows.Forms.TextBox
        Return NoteBox
    End Function
    Friend Function GetCodeBox() As System.Windows.Forms.TextBox
        Return CodeBox
    End Function
    Friend Function GetActiveCheck2() As System.Windows.Forms.CheckBox
        Return ActiveCheck2
    End Function
    Friend Function GetBranchComboBox() As System.Windows.Forms.ComboBox
        Return CMB_지사선택
    End Function
    Friend Function GetTaxableCheckBox() As System.Windows.Forms.CheckBox
        Return TaxableCheckBox
    End Function
    Friend Function GetCodeLabel3() As System.Windows.Forms.Label
        Return CodeLabel3
    End Function
    Friend Function GetRegistrationDateBox() As System.Windows.Forms.MaskedTextBox
        Return RegistrationDateBox
    End Function
    Friend Function GetActiveCheck3() As System.Windows.Forms.CheckBox
        Return ActiveCheck3
    End Function
    Friend Function GetCodeBox2() As System.Windows.Forms.TextBox
        Return CodeBox2
    End Function
    Friend Function GetNotesBox() As System.Windows.Forms.TextBox
        Return NotesBox
    End Function
    Friend Function GetTabs() As System.Windows.Forms.TabControl
        Return tab_대리점_메뉴
    End Function
    Friend Function GetSortBox() As System.Windows.Forms.ComboBox
        Return SortBox
    End Function
    Friend Function GetItemPanel() As System.Windows.Forms.Panel
        Return ItemPanel
    End Function
    Friend Function GetDetailPanel3() As System.Windows.Forms.Panel
        Return DetailPanel3
    End Function
    Friend Function GetNameTextBox3() As System.Windows.Forms.TextBox
        Return NameTextBox3
    End Function
    Friend Function GetSortCombo3() As System.Windows.Forms.ComboBox
        Return SortCombo3
    End Function
    Friend Function GetDescriptionBox() As System.Windows.Forms.TextBox
        Return DescriptionBox
    End Function
    Friend Function GetPriceTextBox() As System.Windows.Forms.TextBox
        Return PriceTextBox
    End Function
    Friend Function GetSettleModeTextBox() As System.Windows.Forms.TextBox
        Return SettleModeTextBox
    End Function
    Friend Function GetPriceTextBox2() As System.Windows.Forms.TextBox
        Return PriceTextBox2
    End Function
    Friend Function GetActiveCheck() As System.Windows.Forms.CheckBox
        Return ActiveCheck
    End Function
    Friend Function GetFilterBox() As System.Windows.Forms.ComboBox
        Return FilterBox
    End Function
    Friend Function GetTypeBox() As System.Windows.Forms.ComboBox
        Return TypeBox
    End Function
    Friend Function GetDiscountLabel() As System.Windows.Forms.Label
        Return DiscountLabel
    End Function
    Friend Function GetPaidCheck() As System.Windows.Forms.CheckBox
        Return PaidCheck
    End Function
    Friend Function GetTaxableCheck() As System.Windows.Forms.CheckBox
        Return TaxableCheck
    End Function
    Friend Function GetSaveButton2() As System.Windows.Forms.Button
        Return SaveButton2
    End Function
    Friend Function GetSearchBox3() As System.Windows.Forms.TextBox
        Return SearchBox3
    End Function
    Friend Function GetVersionUpDown() As System.Windows.Forms.NumericUpDown
        Return num_상점_버전
    End Function
    Friend Function GetResidenceTypeCombo() As System.Windows.Forms.ComboBox
        Return ResidenceTypeCombo
    End Function
    Friend Function GetQuantityInput3() As NumberInputControl.NumberInput
        Return QuantityInput3
    End Function
    Friend Function GetStockInput() As NumberInputControl.NumberInput
        Return StockInput
    End Function
    Friend Function GetVisibleCheckBox() As System.Windows.Forms.CheckBox
        Return VisibleCheckBox
    End Function
    Friend Function GetEnabledCheckBox2() As System.Windows.Forms.CheckBox
        Return EnabledCheckBox2
    End Function
    Friend Function GetSecondComboBox() As System.Windows.Forms.ComboBox
        Return SecondComboBox
    End Function
    Friend Function GetCategoryBox() As System.Windows.Forms.ComboBox
        Return CategoryBox
    End Function
    Friend Function GetSupplierBox() As System.Windows.Forms.ComboBox
        Return SupplierBox
    End Function
    Friend Function GetCancelButton2() As System.Windows.Forms.Button
        Return CancelButton2
    End Function
    Friend Function GetNameLabel5() As System.Windows.Forms.Label
        Return NameLabel5
    End Function
    Friend Function GetSecondLabel() As System.Windows.Forms.Label
        Return SecondLabel
    End Function
    Friend Function GetTaxCheckBox2() As System.Windows.Forms.CheckBox
        Return TaxCheckBox2
    End Function
    Friend Function GetHeaderLabel2() As System.Windows.Forms.Label
        Return HeaderLabel2
    End Function
    Friend Function GetActionPanel() As System.Windows.Forms.Panel
        Return ActionPanel
    End Function
    Friend Function GetDetailPanel2() As System.Windows.Forms.Panel
        Return DetailPanel2
    End Function
    Friend Function GetActionLabel2() As System.Windows.Forms.Label
        Return ActionLabel2
    End Function
    Friend Function GetFooterLabel2() As System.Windows.Forms.Label
        Return FooterLabel2
    End Function
    Friend Function GetReasonLabel() As System.Windows.Forms.Label
        Return ReasonLabel
    End Function
    Friend Function GetWarningLabel() As System.Windows.Forms.Label
        Return WarningLabel
    End Function
    Friend Function GetCodeHintLabel() As System.Windows.Forms.Label
        Return CodeHintLabel
    End Function
    Friend Function GetTaxLabel2() As System.Windows.Forms.Label
        Return TaxLabel2
    End Function
    Friend Function GetUnitLabel() As System.Windows.Forms.Label
        Return UnitLabel
    End Function
    Friend Function GetCodeLabel2() As System.Windows.Forms.Label
        Return CodeLabel2
    End Function
    Friend Function GetStockLabel4() As System.Windows.Forms.Label
        Return StockLabel4
    End Function
    Friend Function GetPriceLabel() As System.Windows.Forms.Label
        Return PriceLabel
    End Function
    Friend Function GetNameLabel3() As System.Windows.Forms.Label
        Return NameLabel3
    End Function
    Friend Function GetFifteenthLabel() As System.Windows.Forms.Label
        Return FifteenthLabel
    End Function
    Friend Function GetThirteenthLabel() As System.Windows.Forms.Label
        Return ThirteenthLabel
    End Function
    Friend Function GetEleventhLabel() As System.Windows.Forms.Label
        Return EleventhLabel
    End Function
    Friend Function GetSaveButton4() As System.Windows.Forms.Button
        Return SaveButton4
    End Function
    Friend Function GetSearchLabel() As System.Windows.Forms.Label
        Return SearchLabel
    End Function
    Friend Function GetHeaderLabel4() As System.Windows.Forms.Label
        Return HeaderLabel4
    End Function
    Friend Function GetShortNameBox() As System.Windows.Forms.TextBox
        Return ShortNameBox
    End Function
    Friend Function GetOptionCombo() As System.Windows.Forms.ComboBox
        Return OptionCombo
    End Function
    Friend Function GetFirstComboBox() As System.Windows.Forms.ComboBox
        Return FirstComboBox
    End Function
    Friend Function GetNoteLabel2() As System.Windows.Forms.Label
        Return NoteLabel2
    End Function
    Friend Function GetMessageLabel() As System.Windows.Forms.Label
        Return MessageLabel
    End Function
    Friend Function GetUnitLabel4() As System.Windows.Forms.Label
        Return UnitLabel4
    End Function
    Friend Function GetPaymentTextBox() As System.Windows.Forms.TextBox
        Return PaymentTextBox
    End Function
    Friend Function GetLabel08() As System.Windows.Forms.Label
        Return Label08
    End Function
    Friend Function GetFourteenthLabel() As System.Windows.Forms.Label
        Return FourteenthLabel
    End Function
    Friend Function GetTwelfthLabel() As System.Windows.Forms.Label
        Return TwelfthLabel
    End Function
    Friend Function GetRefreshButton() As System.Windows.Forms.Button
        Return RefreshButton
    End Function
    Friend Function GetFirstTextBox() As System.Windows.Forms.TextBox
        Return FirstTextBox
    End Function
    Friend Function GetSecondTextBox() As System.Windows.Forms.TextBox
        Return SecondTextBox
    End Function
    Friend Function GetStoreIdBox() As System.Windows.Forms.TextBox
        Return StoreIdBox
    End Function
    Friend Function GetAgencyNumberBox() As System.Windows.Forms.TextBox
        Return AgencyNumberBox
    End Function
    Friend Function GetLaunchCheckBox() As System.Windows.Forms.CheckBox
        Return LaunchCheckBox
    End Function
    Friend Function GetEntranceSearchBox() As System.Windows.Forms.TextBox
        Return EntranceSearchBox
    End Function
    Friend Function GetContractNumberBox() As System.Windows.Forms.TextBox
        Return ContractNumberBox
    End Function
    Friend Function GetInstallAddressBox() As System.Windows.Forms.TextBox
        Return InstallAddressBox
    End Function
    Friend Function GetInvoiceNumberBox() As System.Windows.Forms.TextBox
        Return InvoiceNumberBox
    End Function
    Friend Function GetBranchCheckBox() As System.Windows.Forms.CheckBox
        Return BranchCheckBox
    End Function
    Friend Function GetBarcodeBox3() As System.Windows.Forms.TextBox
        Return BarcodeBox3
    End Function
    Friend Function GetQuantityInput2() As NumberInputControl.NumberInput
        Return QuantityInput2
    End Function
    Friend Function GetSupplierNameLabel() As System.Windows.Forms.Label
        Return SupplierNameLabel
    End Function
    Friend Function GetTenthCheckBox() As System.Windows.Forms.CheckBox
        Return TenthCheckBox
    End Function
    Friend Function GetNinthCheckBox() As System.Windows.Forms.CheckBox
        Return NinthCheckBox
    End Function
    Friend Function GetThirdCheckBox() As System.Windows.Forms.CheckBox
        Return ThirdCheckBox
    End Function
    Friend Function GetEighthCheckBox() As System.Windows.Forms.CheckBox
        Return EighthCheckBox
    End Function
    Friend Function GetSixthCheckBox() As System.Windows.Forms.CheckBox
        Return SixthCheckBox
    End Function
    Friend Function GetFifthCheckBox() As System.Windows.Forms.CheckBox
        Return FifthCheckBox
    End Function
    Friend Function GetMemoBox() As System.Windows.Forms.TextBox
        Return MemoBox
    End Function
    Friend Function GetFourthCheckBox() As System.Windows.Forms.CheckBox
        Return FourthCheckBox
    End Function
    Friend Function GetSeventhCheckBox() As System.Windows.Forms.CheckBox
        Return SeventhCheckBox
    End Function
    Friend Function GetActiveCheckBox() As System.Windows.Forms.CheckBox
        Return ActiveCheckBox
    End Function
    Friend Function GetTaxCheckBox() As System.Windows.Forms.CheckBox
        Return TaxCheckBox
    End Function
    Friend Function GetInfoLabel() As System.Windows.Forms.Label
        Return InfoLabel
    End Function
    Friend Function GetSaveButton() As System.Windows.Forms.Button
        Return SaveButton
    End Function
    Friend Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function
    Friend Function GetMainTabControl() As System.Windows.Forms.TabControl
        Return MainTabControl
    End Function
    Friend Function GetOptionCheckBox() As System.Windows.Forms.CheckBox
        Return OptionCheckBox
    End Function
    Friend Function GetCategoryComboBox() As System.Windows.Forms.ComboBox
        Return CategoryComboBox
    End Function

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.tab_대리점_메뉴 = New System.Windows.Forms.TabControl()
        Me.dbg_상점_상점관리 = New System.Windows.Forms.DataGridView()
        Me.num_상점_버전 = New System.Windows.Forms.NumericUpDown()
        Me.btn_상점_상점전체선택 = New System.Windows.Forms.Button()
        Me.chk_상점_문자발송 = New System.Windows.Forms.CheckBox()
        Me.btn_상점_종료 = New System.Windows.Forms.Button()
        Me.txt_상점_검색내용 = New System.Windows.Forms.TextBox()
        Me.상점_조회항목 = New System.Windows.Forms.ComboBox()
        Me.btn_상점_검색 = New System.Windows.Forms.Button()
        Me.btn_상점_excel = New System.Windows.Forms.Button()
        Me.상점_Button1 = New System.Windows.Forms.Button()
        Me.txt_상점_화면표시 = New System.Windows.Forms.TextBox()
        Me.Lab_상점_el24 = New System.Windows.Forms.Label()
        Me.CHK_상점_카드현금호출시금액필수_상점개별 = New System.Windows.Forms.CheckBox()
        Me.ChK_상점_신주소사용_안함 = New System.Windows.Forms.CheckBox()
        Me.cm_상점_menu변경 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.상점_배달대행퀵심부름으로변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.상점_퀵심부름배달대행으로변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pic_상점_신규 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Pic_상점_엑셀 = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_삭제 = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_저장 = New System.Windows.Forms.PictureBox()
        Me.Pic_상점_종료 = New System.Windows.Forms.PictureBox()
        Me.배달운영설정 = New System.Windows.Forms.GroupBox()
        Me.P_카카오주문코드입력 = New System.Windows.Forms.Panel()
        Me.P_통합가상계좌사용여부 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lab_가상계좌번호_표시 = New System.Windows.Forms.Label()
        Me.Lab_가상계좌은행_표시 = New System.Windows.Forms.Label()
        Me.tab_설명모음 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.IconLIST = New System.Windows.Forms.ImageList(Me._components)
        Me.P_묶음콜_사용 = New System.Windows.Forms.Panel()
        Me.tab_상점관리 = New System.Windows.Forms.TabControl()
        Me.txt_상점_휴대전화 = New InputTel()
        Me.txt_상점_전화번호 = New InputTel()
        Me.btn_상점_상호변경 = New System.Windows.Forms.Button()
        Me.btn_상점_지도위치지정 = New System.Windows.Forms.Button()
        Me.btn__상점_kcpIC카드등록 = New System.Windows.Forms.Button()
        Me.CHK_카카오연동코드 = New System.Windows.Forms.CheckBox()
        Me.btn_결제정보_KCP = New System.Windows.Forms.Button()
        Me.KCP신청 = New System.Windows.Forms.Label()
        Me.chk_상점_배달시간설정 = New System.Windows.Forms.CheckBox()
        Me.CHK_지출증빙 = New System.Windows.Forms.CheckBox()
        Me.N_상점_주문종료시간분 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_상점_일월콜제한설정 = New System.Windows.Forms.ComboBox()
        Me.N_상점_주문시간시작분 = New System.Windows.Forms.NumericUpDown()
        Me.N_상점_주문시간시작시 = New System.Windows.Forms.NumericUpDown()
        Me.N_상점_주문종료시간시 = New System.Windows.Forms.NumericUpDown()
        Me.cmb_상점_월자동차감 = New System.Windows.Forms.ComboBox()
        Me.Btn_가상계좌충전 = New System.Windows.Forms.Button()
        Me.btn_통합가상계좌_번호_신청 = New System.Windows.Forms.Button()
        Me.CHK_SPC사용여부 = New System.Windows.Forms.CheckBox()
        Me.TXT_SPC_상점코드 = New System.Windows.Forms.TextBox()
        Me.CMB_SPC브랜드 = New System.Windows.Forms.ComboBox()
        Me.Btn_SPC사용여부저장 = New System.Windows.Forms.Button()
        Me.cmb_상점_일자동차감 = New System.Windows.Forms.ComboBox()
        Me.btn_결제정보_KICC = New System.Windows.Forms.Button()
        Me.KICC신청 = New System.Windows.Forms.Label()
        Me.btn_결제정보_KIS = New System.Windows.Forms.Button()
        Me.Btn_선택항목_일괄변경 = New System.Windows.Forms.Button()
        Me.A_cmb_상점_일자동차감 = New System.Windows.Forms.ComboBox()
        Me.A_cmb_상점_월자동차감 = New System.Windows.Forms.ComboBox()
        Me.Btn_PGM합산표시_설정 = New System.Windows.Forms.Button()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.LS_사용 = New System.Windows.Forms.Label()
        Me.LS_중지 = New System.Windows.Forms.Label()
        Me.LS_미사용 = New System.Windows.Forms.Label()
        Me.L_사용중지 = New System.Windows.Forms.Label()
        Me.L_기사배정후콜취소 = New System.Windows.Forms.Label()
        Me.L_선결제금액입력의무사용 = New System.Windows.Forms.Label()
        Me.L_상점PGM합산표기 = New System.Windows.Forms.Label()
        Me.L_포장완료사용 = New System.Windows.Forms.Label()
        Me.L_할증영격상점보기설정 = New System.Windows.Forms.Label()
        Me.L_배정대기전환허용여부 = New System.Windows.Forms.Label()
        Me.L_현금결제자동충전 = New System.Windows.Forms.Label()
        Me.L_호출시결제금액입력의무사용 = New System.Windows.Forms.Label()
        Me.L_시간변경 = New System.Windows.Forms.Label()
        Me.L_목적지변경 = New System.Windows.Forms.Label()
        Me.L_좌표없는목적지호출 = New System.Windows.Forms.Label()
        Me.L_고객전화번호입력의무사용 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Btn_상점엑셀 = New System.Windows.Forms.Button()
        Me.Btn_상점신규 = New System.Windows.Forms.Button()
        Me.Btn_상점삭제 = New System.Windows.Forms.Button()
        Me.Btn_상점저장 = New System.Windows.Forms.Button()
        Me.Num_거리요금제옵션 = New NumberInputControl.NumberInput()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.A_num_상점_거리요금제욥션 = New NumberInputControl.NumberInput()
        Me.L18_거리요금제옵션 = New System.Windows.Forms.Label()
        Me.P_지사관리자_대리점선택 = New System.Windows.Forms.Panel()
        Me.P_지사선택 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CMB_지사선택 = New System.Windows.Forms.ComboBox()
        Me.cmb_상점_서버선택 = New System.Windows.Forms.ComboBox()
        Me.CategoryComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.SupplierCombo = New System.Windows.Forms.ComboBox()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.QuantityInput = New NumberInputControl.NumberInput()
        Me.SupplierCombo2 = New System.Windows.Forms.ComboBox()
        Me.ThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.StatusBox = New System.Windows.Forms.ComboBox()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.CodeTextBox = New System.Windows.Forms.TextBox()
        Me.StoreCombo = New System.Windows.Forms.ComboBox()
        Me.EnabledCheck = New System.Windows.Forms.CheckBox()
        Me.DiscountCheckBox = New System.Windows.Forms.CheckBox()
        Me.NameTextBox2 = New System.Windows.Forms.TextBox()
        Me.SortCombo = New System.Windows.Forms.ComboBox()
        Me.AddressBox = New System.Windows.Forms.MaskedTextBox()
        Me.MemoTextBox = New System.Windows.Forms.TextBox()
        Me.FooterLabel5 = New System.Windows.Forms.PictureBox()
        Me.KakaoLinkCodeTextBox = New System.Windows.Forms.TextBox()
        Me.PriceInput2 = New NumberInputControl.NumberInput()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.BarcodeBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.StockTextBox = New System.Windows.Forms.TextBox()
        Me.BusinessNumber3Box = New System.Windows.Forms.TextBox()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.QuantityInput4 = New NumberInputControl.NumberInput()
        Me.CodeLabel5 = New System.Windows.Forms.Label()
        Me.UnitCombo = New System.Windows.Forms.ComboBox()
        Me.KeywordTextBox = New System.Windows.Forms.TextBox()
        Me.ActiveCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.BusinessNumber1Box = New System.Windows.Forms.TextBox()
        Me.BusinessNumber2Box = New System.Windows.Forms.TextBox()
        Me.DiscountInput2 = New NumberInputControl.NumberInput()
        Me.InfoLabel2 = New System.Windows.Forms.Label()
        Me.DiscountInput = New NumberInputControl.NumberInput()
        Me.UnitBox = New System.Windows.Forms.ComboBox()
        Me.FifthTextBox = New System.Windows.Forms.TextBox()
        Me.AutoSaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.P4_대리점_콜제한값입력 = New System.Windows.Forms.Panel()
        Me.ShopSelector = New System.Windows.Forms.ComboBox()
        Me.UnitComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterCombo = New System.Windows.Forms.ComboBox()
        Me.RegionComboBox = New System.Windows.Forms.ComboBox()
        Me.PriceInput = New NumberInputControl.NumberInput()
        Me.StatusLabel4 = New System.Windows.Forms.Label()
        Me.SixthTextBox = New System.Windows.Forms.TextBox()
        Me.BarcodeBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.CategoryComboBox3 = New System.Windows.Forms.ComboBox()
        Me.NoteBox = New System.Windows.Forms.TextBox()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.ActiveCheck2 = New System.Windows.Forms.CheckBox()
        Me.UnitPriceTextBox = New System.Windows.Forms.TextBox()
        Me.TaxableCheckBox = New System.Windows.Forms.CheckBox()
        Me.BannerPanel = New System.Windows.Forms.Panel()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.CodeLabel3 = New System.Windows.Forms.Label()
        Me.RegistrationDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.ActiveCheck3 = New System.Windows.Forms.CheckBox()
        Me.BarcodeTextBox = New System.Windows.Forms.TextBox()
        Me.CodeBox2 = New System.Windows.Forms.TextBox()
        Me.NotesBox = New System.Windows.Forms.TextBox()
        Me.SortBox = New System.Windows.Forms.ComboBox()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.FooterPanel2 = New System.Windows.Forms.Panel()
        Me.ItemPanel = New System.Windows.Forms.Panel()
        Me.DetailPanel3 = New System.Windows.Forms.Panel()
        Me.NameTextBox3 = New System.Windows.Forms.TextBox()
        Me.SortCombo3 = New System.Windows.Forms.ComboBox()
        Me.DescriptionBox = New System.Windows.Forms.TextBox()
        Me.PriceTextBox = New System.Windows.Forms.TextBox()
        Me.SettleModeTextBox = New System.Windows.Forms.TextBox()
        Me.SupplierTextBox = New System.Windows.Forms.TextBox()
        Me.PriceTextBox2 = New System.Windows.Forms.TextBox()
        Me.ActiveCheck = New System.Windows.Forms.CheckBox()
        Me.FilterBox = New System.Windows.Forms.ComboBox()
        Me.TypeBox = New System.Windows.Forms.ComboBox()
        Me.ListPanel2 = New System.Windows.Forms.Panel()
        Me.DiscountLabel = New System.Windows.Forms.Label()
        Me.PaidCheck = New System.Windows.Forms.CheckBox()
        Me.TaxableCheck = New System.Windows.Forms.CheckBox()
        Me.ListPanel = New System.Windows.Forms.Panel()
        Me.SaveButton2 = New System.Windows.Forms.Button()
        Me.SearchBox3 = New System.Windows.Forms.TextBox()
        Me.ResidenceTypeCombo = New System.Windows.Forms.ComboBox()
        Me.QuantityInput3 = New NumberInputControl.NumberInput()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.StockInput = New NumberInputControl.NumberInput()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.EnabledCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Tbx_입금계좌 = New System.Windows.Forms.TextBox()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryBox = New System.Windows.Forms.ComboBox()
        Me.SupplierBox = New System.Windows.Forms.ComboBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        Me.NameLabel5 = New System.Windows.Forms.Label()
        Me.ck_샘연동제외 = New System.Windows.Forms.CheckBox()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.ImagePanel = New System.Windows.Forms.Panel()
        Me.TaxCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.HeaderLabel2 = New System.Windows.Forms.Label()
        Me.ActionPanel = New System.Windows.Forms.Panel()
        Me.DetailPanel2 = New System.Windows.Forms.Panel()
        Me.ActionLabel2 = New System.Windows.Forms.Label()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.ReasonLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.CodeHintLabel = New System.Windows.Forms.Label()
        Me.TaxLabel2 = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.CodeLabel2 = New System.Windows.Forms.Label()
        Me.StockLabel4 = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.NameLabel3 = New System.Windows.Forms.Label()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TBcode = New System.Windows.Forms.TextBox()
        Me.AmountInput = New NumberInputControl.NumberInput()
        Me.TaxInput = New NumberInputControl.NumberInput()
        Me.SaveButton4 = New System.Windows.Forms.Button()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.AdminButton = New System.Windows.Forms.Button()
        Me.HeaderLabel4 = New System.Windows.Forms.Label()
        Me.ShortNameBox = New System.Windows.Forms.TextBox()
        Me.lab_Add_Pay_Option_Depo = New System.Windows.Forms.Label()
        Me.SurchargeSignBox = New System.Windows.Forms.TextBox()
        Me.OptionCombo = New System.Windows.Forms.ComboBox()
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.NoteLabel2 = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.UnitLabel4 = New System.Windows.Forms.Label()
        Me.ExtraInfoTextBox = New System.Windows.Forms.TextBox()
        Me.PaymentTextBox = New System.Windows.Forms.TextBox()
        Me.OptionalPanel = New System.Windows.Forms.Panel()
        Me.Label08 = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.FirstTextBox = New System.Windows.Forms.TextBox()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.StoreIdBox = New System.Windows.Forms.TextBox()
        Me.AgencyNumberBox = New System.Windows.Forms.TextBox()
        Me.LaunchCheckBox = New System.Windows.Forms.CheckBox()
        Me.EntranceSearchBox = New System.Windows.Forms.TextBox()
        Me.ContractNumberBox = New System.Windows.Forms.TextBox()
        Me.InstallAddressBox = New System.Windows.Forms.TextBox()
        Me.InvoiceNumberBox = New System.Windows.Forms.TextBox()
        Me.BranchCheckBox = New System.Windows.Forms.CheckBox()
        Me.통합가상계좌_예금주 = New System.Windows.Forms.TextBox()
        Me.BarcodeBox3 = New System.Windows.Forms.TextBox()
        Me.QuantityInput2 = New NumberInputControl.NumberInput()
        Me.SupplierNameLabel = New System.Windows.Forms.Label()
        Me.TenthCheckBox = New System.Windows.Forms.CheckBox()
        Me.NinthCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThirdCheckBox = New System.Windows.Forms.CheckBox()
        Me.EighthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SixthCheckBox = New System.Windows.Forms.CheckBox()
        Me.FifthCheckBox = New System.Windows.Forms.CheckBox()
        Me.AccountLabel = New System.Windows.Forms.Label()
        Me.tbx_보너스 = New System.Windows.Forms.TextBox()
        Me.tbx_메모 = New System.Windows.Forms.TextBox()
        Me.MemoBox = New System.Windows.Forms.TextBox()
        Me.FourthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SeventhCheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.num_상점_버전.Name = "num_상점_버전"
        Me.num_상점_버전.Location = New System.Drawing.Point(8, 8)
        Me.num_상점_버전.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.num_상점_버전)
        Me.btn_상점_상점전체선택.Name = "btn_상점_상점전체선택"
        Me.btn_상점_상점전체선택.Text = "btn_상점_상점전체선택"
        Me.btn_상점_상점전체선택.Location = New System.Drawing.Point(198, 8)
        Me.btn_상점_상점전체선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_상점전체선택)
        Me.chk_상점_문자발송.Name = "chk_상점_문자발송"
        Me.chk_상점_문자발송.Text = "chk_상점_문자발송"
        Me.chk_상점_문자발송.Location = New System.Drawing.Point(388, 8)
        Me.chk_상점_문자발송.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chk_상점_문자발송)
        Me.btn_상점_종료.Name = "btn_상점_종료"
        Me.btn_상점_종료.Text = "btn_상점_종료"
        Me.btn_상점_종료.Location = New System.Drawing.Point(578, 8)
        Me.btn_상점_종료.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_종료)
        Me.txt_상점_검색내용.Name = "txt_상점_검색내용"
        Me.txt_상점_검색내용.Location = New System.Drawing.Point(768, 8)
        Me.txt_상점_검색내용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_상점_검색내용)
        Me.상점_조회항목.Name = "상점_조회항목"
        Me.상점_조회항목.Location = New System.Drawing.Point(958, 8)
        Me.상점_조회항목.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.상점_조회항목)
        Me.btn_상점_검색.Name = "btn_상점_검색"
        Me.btn_상점_검색.Text = "btn_상점_검색"
        Me.btn_상점_검색.Location = New System.Drawing.Point(8, 36)
        Me.btn_상점_검색.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_검색)
        Me.btn_상점_excel.Name = "btn_상점_excel"
        Me.btn_상점_excel.Text = "btn_상점_excel"
        Me.btn_상점_excel.Location = New System.Drawing.Point(198, 36)
        Me.btn_상점_excel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_excel)
        Me.상점_Button1.Name = "상점_Button1"
        Me.상점_Button1.Text = "상점_Button1"
        Me.상점_Button1.Location = New System.Drawing.Point(388, 36)
        Me.상점_Button1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.상점_Button1)
        Me.txt_상점_화면표시.Name = "txt_상점_화면표시"
        Me.txt_상점_화면표시.Location = New System.Drawing.Point(578, 36)
        Me.txt_상점_화면표시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_상점_화면표시)
        Me.Lab_상점_el24.Name = "Lab_상점_el24"
        Me.Lab_상점_el24.Text = "Lab_상점_el24"
        Me.Lab_상점_el24.Location = New System.Drawing.Point(768, 36)
        Me.Lab_상점_el24.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Lab_상점_el24)
        Me.CHK_상점_카드현금호출시금액필수_상점개별.Name = "CHK_상점_카드현금호출시금액필수_상점개별"
        Me.CHK_상점_카드현금호출시금액필수_상점개별.Text = "CHK_상점_카드현금호출시금액필수_상점개별"
        Me.CHK_상점_카드현금호출시금액필수_상점개별.Location = New System.Drawing.Point(958, 36)
        Me.CHK_상점_카드현금호출시금액필수_상점개별.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_상점_카드현금호출시금액필수_상점개별)
        Me.ChK_상점_신주소사용_안함.Name = "ChK_상점_신주소사용_안함"
        Me.ChK_상점_신주소사용_안함.Text = "ChK_상점_신주소사용_안함"
        Me.ChK_상점_신주소사용_안함.Location = New System.Drawing.Point(8, 64)
        Me.ChK_상점_신주소사용_안함.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ChK_상점_신주소사용_안함)
        Me.cm_상점_menu변경.Name = "cm_상점_menu변경"
        Me.상점_배달대행퀵심부름으로변경ToolStripMenuItem.Name = "상점_배달대행퀵심부름으로변경ToolStripMenuItem"
        Me.상점_배달대행퀵심부름으로변경ToolStripMenuItem.Text = "상점_배달대행퀵심부름으로변경ToolStripMenuItem"
        Me.cm_상점_menu변경.Items.Add(Me.상점_배달대행퀵심부름으로변경ToolStripMenuItem)
        Me.상점_퀵심부름배달대행으로변경ToolStripMenuItem.Name = "상점_퀵심부름배달대행으로변경ToolStripMenuItem"
        Me.상점_퀵심부름배달대행으로변경ToolStripMenuItem.Text = "상점_퀵심부름배달대행으로변경ToolStripMenuItem"
        Me.cm_상점_menu변경.Items.Add(Me.상점_퀵심부름배달대행으로변경ToolStripMenuItem)
        Me.Pic_상점_신규.Name = "Pic_상점_신규"
        Me.Pic_상점_신규.Location = New System.Drawing.Point(198, 64)
        Me.Pic_상점_신규.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_상점_신규)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(388, 64)
        Me.Panel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel3)
        Me.Pic_상점_엑셀.Name = "Pic_상점_엑셀"
        Me.Pic_상점_엑셀.Location = New System.Drawing.Point(578, 64)
        Me.Pic_상점_엑셀.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_상점_엑셀)
        Me.Pic_상점_삭제.Name = "Pic_상점_삭제"
        Me.Pic_상점_삭제.Location = New System.Drawing.Point(768, 64)
        Me.Pic_상점_삭제.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_상점_삭제)
        Me.Pic_상점_저장.Name = "Pic_상점_저장"
        Me.Pic_상점_저장.Location = New System.Drawing.Point(958, 64)
        Me.Pic_상점_저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_상점_저장)
        Me.Pic_상점_종료.Name = "Pic_상점_종료"
        Me.Pic_상점_종료.Location = New System.Drawing.Point(8, 92)
        Me.Pic_상점_종료.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_상점_종료)
        Me.배달운영설정.Name = "배달운영설정"
        Me.배달운영설정.Text = "배달운영설정"
        Me.배달운영설정.Location = New System.Drawing.Point(198, 92)
        Me.배달운영설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.배달운영설정)
        Me.P_카카오주문코드입력.Name = "P_카카오주문코드입력"
        Me.P_카카오주문코드입력.Location = New System.Drawing.Point(388, 92)
        Me.P_카카오주문코드입력.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_카카오주문코드입력)
        Me.P_통합가상계좌사용여부.Name = "P_통합가상계좌사용여부"
        Me.P_통합가상계좌사용여부.Location = New System.Drawing.Point(578, 92)
        Me.P_통합가상계좌사용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_통합가상계좌사용여부)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Label44"
        Me.Label44.Location = New System.Drawing.Point(768, 92)
        Me.Label44.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label44)
        Me.lab_가상계좌번호_표시.Name = "lab_가상계좌번호_표시"
        Me.lab_가상계좌번호_표시.Text = "lab_가상계좌번호_표시"
        Me.lab_가상계좌번호_표시.Location = New System.Drawing.Point(958, 92)
        Me.lab_가상계좌번호_표시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab_가상계좌번호_표시)
        Me.Lab_가상계좌은행_표시.Name = "Lab_가상계좌은행_표시"
        Me.Lab_가상계좌은행_표시.Text = "Lab_가상계좌은행_표시"
        Me.Lab_가상계좌은행_표시.Location = New System.Drawing.Point(8, 120)
        Me.Lab_가상계좌은행_표시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Lab_가상계좌은행_표시)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.P_묶음콜_사용.Name = "P_묶음콜_사용"
        Me.P_묶음콜_사용.Location = New System.Drawing.Point(198, 120)
        Me.P_묶음콜_사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_묶음콜_사용)
        Me.txt_상점_휴대전화.Name = "txt_상점_휴대전화"
        Me.txt_상점_휴대전화.Location = New System.Drawing.Point(388, 120)
        Me.txt_상점_휴대전화.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_상점_휴대전화)
        Me.txt_상점_전화번호.Name = "txt_상점_전화번호"
        Me.txt_상점_전화번호.Location = New System.Drawing.Point(578, 120)
        Me.txt_상점_전화번호.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_상점_전화번호)
        Me.btn_상점_상호변경.Name = "btn_상점_상호변경"
        Me.btn_상점_상호변경.Text = "btn_상점_상호변경"
        Me.btn_상점_상호변경.Location = New System.Drawing.Point(768, 120)
        Me.btn_상점_상호변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_상호변경)
        Me.btn_상점_지도위치지정.Name = "btn_상점_지도위치지정"
        Me.btn_상점_지도위치지정.Text = "btn_상점_지도위치지정"
        Me.btn_상점_지도위치지정.Location = New System.Drawing.Point(958, 120)
        Me.btn_상점_지도위치지정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_상점_지도위치지정)
        Me.btn__상점_kcpIC카드등록.Name = "btn__상점_kcpIC카드등록"
        Me.btn__상점_kcpIC카드등록.Text = "btn__상점_kcpIC카드등록"
        Me.btn__상점_kcpIC카드등록.Location = New System.Drawing.Point(8, 148)
        Me.btn__상점_kcpIC카드등록.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn__상점_kcpIC카드등록)
        Me.CHK_카카오연동코드.Name = "CHK_카카오연동코드"
        Me.CHK_카카오연동코드.Text = "CHK_카카오연동코드"
        Me.CHK_카카오연동코드.Location = New System.Drawing.Point(198, 148)
        Me.CHK_카카오연동코드.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_카카오연동코드)
        Me.btn_결제정보_KCP.Name = "btn_결제정보_KCP"
        Me.btn_결제정보_KCP.Text = "btn_결제정보_KCP"
        Me.btn_결제정보_KCP.Location = New System.Drawing.Point(388, 148)
        Me.btn_결제정보_KCP.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_결제정보_KCP)
        Me.KCP신청.Name = "KCP신청"
        Me.KCP신청.Text = "KCP신청"
        Me.KCP신청.Location = New System.Drawing.Point(578, 148)
        Me.KCP신청.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.KCP신청)
        Me.chk_상점_배달시간설정.Name = "chk_상점_배달시간설정"
        Me.chk_상점_배달시간설정.Text = "chk_상점_배달시간설정"
        Me.chk_상점_배달시간설정.Location = New System.Drawing.Point(768, 148)
        Me.chk_상점_배달시간설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chk_상점_배달시간설정)
        Me.CHK_지출증빙.Name = "CHK_지출증빙"
        Me.CHK_지출증빙.Text = "CHK_지출증빙"
        Me.CHK_지출증빙.Location = New System.Drawing.Point(958, 148)
        Me.CHK_지출증빙.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_지출증빙)
        Me.N_상점_주문종료시간분.Name = "N_상점_주문종료시간분"
        Me.N_상점_주문종료시간분.Location = New System.Drawing.Point(8, 176)
        Me.N_상점_주문종료시간분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_상점_주문종료시간분)
        Me.cmb_상점_일월콜제한설정.Name = "cmb_상점_일월콜제한설정"
        Me.cmb_상점_일월콜제한설정.Location = New System.Drawing.Point(198, 176)
        Me.cmb_상점_일월콜제한설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.cmb_상점_일월콜제한설정)
        Me.N_상점_주문시간시작분.Name = "N_상점_주문시간시작분"
        Me.N_상점_주문시간시작분.Location = New System.Drawing.Point(388, 176)
        Me.N_상점_주문시간시작분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_상점_주문시간시작분)
        Me.N_상점_주문시간시작시.Name = "N_상점_주문시간시작시"
        Me.N_상점_주문시간시작시.Location = New System.Drawing.Point(578, 176)
        Me.N_상점_주문시간시작시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_상점_주문시간시작시)
        Me.N_상점_주문종료시간시.Name = "N_상점_주문종료시간시"
        Me.N_상점_주문종료시간시.Location = New System.Drawing.Point(768, 176)
        Me.N_상점_주문종료시간시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_상점_주문종료시간시)
        Me.cmb_상점_월자동차감.Name = "cmb_상점_월자동차감"
        Me.cmb_상점_월자동차감.Location = New System.Drawing.Point(958, 176)
        Me.cmb_상점_월자동차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.cmb_상점_월자동차감)
        Me.Btn_가상계좌충전.Name = "Btn_가상계좌충전"
        Me.Btn_가상계좌충전.Text = "Btn_가상계좌충전"
        Me.Btn_가상계좌충전.Location = New System.Drawing.Point(8, 204)
        Me.Btn_가상계좌충전.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_가상계좌충전)
        Me.btn_통합가상계좌_번호_신청.Name = "btn_통합가상계좌_번호_신청"
        Me.btn_통합가상계좌_번호_신청.Text = "btn_통합가상계좌_번호_신청"
        Me.btn_통합가상계좌_번호_신청.Location = New System.Drawing.Point(198, 204)
        Me.btn_통합가상계좌_번호_신청.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_통합가상계좌_번호_신청)
        Me.CHK_SPC사용여부.Name = "CHK_SPC사용여부"
        Me.CHK_SPC사용여부.Text = "CHK_SPC사용여부"
        Me.CHK_SPC사용여부.Location = New System.Drawing.Point(388, 204)
        Me.CHK_SPC사용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_SPC사용여부)
        Me.TXT_SPC_상점코드.Name = "TXT_SPC_상점코드"
        Me.TXT_SPC_상점코드.Location = New System.Drawing.Point(578, 204)
        Me.TXT_SPC_상점코드.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TXT_SPC_상점코드)
        Me.CMB_SPC브랜드.Name = "CMB_SPC브랜드"
        Me.CMB_SPC브랜드.Location = New System.Drawing.Point(768, 204)
        Me.CMB_SPC브랜드.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CMB_SPC브랜드)
        Me.Btn_SPC사용여부저장.Name = "Btn_SPC사용여부저장"
        Me.Btn_SPC사용여부저장.Text = "Btn_SPC사용여부저장"
        Me.Btn_SPC사용여부저장.Location = New System.Drawing.Point(958, 204)
        Me.Btn_SPC사용여부저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_SPC사용여부저장)
        Me.cmb_상점_일자동차감.Name = "cmb_상점_일자동차감"
        Me.cmb_상점_일자동차감.Location = New System.Drawing.Point(8, 232)
        Me.cmb_상점_일자동차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.cmb_상점_일자동차감)
        Me.btn_결제정보_KICC.Name = "btn_결제정보_KICC"
        Me.btn_결제정보_KICC.Text = "btn_결제정보_KICC"
        Me.btn_결제정보_KICC.Location = New System.Drawing.Point(198, 232)
        Me.btn_결제정보_KICC.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_결제정보_KICC)
        Me.KICC신청.Name = "KICC신청"
        Me.KICC신청.Text = "KICC신청"
        Me.KICC신청.Location = New System.Drawing.Point(388, 232)
        Me.KICC신청.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.KICC신청)
        Me.btn_결제정보_KIS.Name = "btn_결제정보_KIS"
        Me.btn_결제정보_KIS.Text = "btn_결제정보_KIS"
        Me.btn_결제정보_KIS.Location = New System.Drawing.Point(578, 232)
        Me.btn_결제정보_KIS.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_결제정보_KIS)
        Me.Btn_선택항목_일괄변경.Name = "Btn_선택항목_일괄변경"
        Me.Btn_선택항목_일괄변경.Text = "Btn_선택항목_일괄변경"
        Me.Btn_선택항목_일괄변경.Location = New System.Drawing.Point(768, 232)
        Me.Btn_선택항목_일괄변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_선택항목_일괄변경)
        Me.A_cmb_상점_일자동차감.Name = "A_cmb_상점_일자동차감"
        Me.A_cmb_상점_일자동차감.Location = New System.Drawing.Point(958, 232)
        Me.A_cmb_상점_일자동차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.A_cmb_상점_일자동차감)
        Me.A_cmb_상점_월자동차감.Name = "A_cmb_상점_월자동차감"
        Me.A_cmb_상점_월자동차감.Location = New System.Drawing.Point(8, 260)
        Me.A_cmb_상점_월자동차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.A_cmb_상점_월자동차감)
        Me.Btn_PGM합산표시_설정.Name = "Btn_PGM합산표시_설정"
        Me.Btn_PGM합산표시_설정.Text = "Btn_PGM합산표시_설정"
        Me.Btn_PGM합산표시_설정.Location = New System.Drawing.Point(198, 260)
        Me.Btn_PGM합산표시_설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_PGM합산표시_설정)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "Label80"
        Me.Label80.Location = New System.Drawing.Point(388, 260)
        Me.Label80.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label80)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Label79"
        Me.Label79.Location = New System.Drawing.Point(578, 260)
        Me.Label79.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label79)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "Label81"
        Me.Label81.Location = New System.Drawing.Point(768, 260)
        Me.Label81.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label81)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Label75"
        Me.Label75.Location = New System.Drawing.Point(958, 260)
        Me.Label75.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label75)
        Me.LS_사용.Name = "LS_사용"
        Me.LS_사용.Text = "LS_사용"
        Me.LS_사용.Location = New System.Drawing.Point(8, 288)
        Me.LS_사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_사용)
        Me.LS_중지.Name = "LS_중지"
        Me.LS_중지.Text = "LS_중지"
        Me.LS_중지.Location = New System.Drawing.Point(198, 288)
        Me.LS_중지.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_중지)
        Me.LS_미사용.Name = "LS_미사용"
        Me.LS_미사용.Text = "LS_미사용"
        Me.LS_미사용.Location = New System.Drawing.Point(388, 288)
        Me.LS_미사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_미사용)
        Me.L_사용중지.Name = "L_사용중지"
        Me.L_사용중지.Text = "L_사용중지"
        Me.L_사용중지.Location = New System.Drawing.Point(578, 288)
        Me.L_사용중지.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_사용중지)
        Me.L_기사배정후콜취소.Name = "L_기사배정후콜취소"
        Me.L_기사배정후콜취소.Text = "L_기사배정후콜취소"
        Me.L_기사배정후콜취소.Location = New System.Drawing.Point(768, 288)
        Me.L_기사배정후콜취소.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_기사배정후콜취소)
        Me.L_선결제금액입력의무사용.Name = "L_선결제금액입력의무사용"
        Me.L_선결제금액입력의무사용.Text = "L_선결제금액입력의무사용"
        Me.L_선결제금액입력의무사용.Location = New System.Drawing.Point(958, 288)
        Me.L_선결제금액입력의무사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_선결제금액입력의무사용)
        Me.L_상점PGM합산표기.Name = "L_상점PGM합산표기"
        Me.L_상점PGM합산표기.Text = "L_상점PGM합산표기"
        Me.L_상점PGM합산표기.Location = New System.Drawing.Point(8, 316)
        Me.L_상점PGM합산표기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_상점PGM합산표기)
        Me.L_포장완료사용.Name = "L_포장완료사용"
        Me.L_포장완료사용.Text = "L_포장완료사용"
        Me.L_포장완료사용.Location = New System.Drawing.Point(198, 316)
        Me.L_포장완료사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_포장완료사용)
        Me.L_할증영격상점보기설정.Name = "L_할증영격상점보기설정"
        Me.L_할증영격상점보기설정.Text = "L_할증영격상점보기설정"
        Me.L_할증영격상점보기설정.Location = New System.Drawing.Point(388, 316)
        Me.L_할증영격상점보기설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_할증영격상점보기설정)
        Me.L_배정대기전환허용여부.Name = "L_배정대기전환허용여부"
        Me.L_배정대기전환허용여부.Text = "L_배정대기전환허용여부"
        Me.L_배정대기전환허용여부.Location = New System.Drawing.Point(578, 316)
        Me.L_배정대기전환허용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_배정대기전환허용여부)
        Me.L_현금결제자동충전.Name = "L_현금결제자동충전"
        Me.L_현금결제자동충전.Text = "L_현금결제자동충전"
        Me.L_현금결제자동충전.Location = New System.Drawing.Point(768, 316)
        Me.L_현금결제자동충전.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_현금결제자동충전)
        Me.L_호출시결제금액입력의무사용.Name = "L_호출시결제금액입력의무사용"
        Me.L_호출시결제금액입력의무사용.Text = "L_호출시결제금액입력의무사용"
        Me.L_호출시결제금액입력의무사용.Location = New System.Drawing.Point(958, 316)
        Me.L_호출시결제금액입력의무사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_호출시결제금액입력의무사용)
        Me.L_시간변경.Name = "L_시간변경"
        Me.L_시간변경.Text = "L_시간변경"
        Me.L_시간변경.Location = New System.Drawing.Point(8, 344)
        Me.L_시간변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_시간변경)
        Me.L_목적지변경.Name = "L_목적지변경"
        Me.L_목적지변경.Text = "L_목적지변경"
        Me.L_목적지변경.Location = New System.Drawing.Point(198, 344)
        Me.L_목적지변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_목적지변경)
        Me.L_좌표없는목적지호출.Name = "L_좌표없는목적지호출"
        Me.L_좌표없는목적지호출.Text = "L_좌표없는목적지호출"
        Me.L_좌표없는목적지호출.Location = New System.Drawing.Point(388, 344)
        Me.L_좌표없는목적지호출.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_좌표없는목적지호출)
        Me.L_고객전화번호입력의무사용.Name = "L_고객전화번호입력의무사용"
        Me.L_고객전화번호입력의무사용.Text = "L_고객전화번호입력의무사용"
        Me.L_고객전화번호입력의무사용.Location = New System.Drawing.Point(578, 344)
        Me.L_고객전화번호입력의무사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_고객전화번호입력의무사용)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.Label17.Location = New System.Drawing.Point(768, 344)
        Me.Label17.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label17)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Label65"
        Me.Label65.Location = New System.Drawing.Point(958, 344)
        Me.Label65.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label65)
        Me.Btn_상점엑셀.Name = "Btn_상점엑셀"
        Me.Btn_상점엑셀.Text = "Btn_상점엑셀"
        Me.Btn_상점엑셀.Location = New System.Drawing.Point(8, 372)
        Me.Btn_상점엑셀.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_상점엑셀)
        Me.Btn_상점신규.Name = "Btn_상점신규"
        Me.Btn_상점신규.Text = "Btn_상점신규"
        Me.Btn_상점신규.Location = New System.Drawing.Point(198, 372)
        Me.Btn_상점신규.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_상점신규)
        Me.Btn_상점삭제.Name = "Btn_상점삭제"
        Me.Btn_상점삭제.Text = "Btn_상점삭제"
        Me.Btn_상점삭제.Location = New System.Drawing.Point(388, 372)
        Me.Btn_상점삭제.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_상점삭제)
        Me.Btn_상점저장.Name = "Btn_상점저장"
        Me.Btn_상점저장.Text = "Btn_상점저장"
        Me.Btn_상점저장.Location = New System.Drawing.Point(578, 372)
        Me.Btn_상점저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_상점저장)
        Me.Num_거리요금제옵션.Name = "Num_거리요금제옵션"
        Me.Num_거리요금제옵션.Location = New System.Drawing.Point(768, 372)
        Me.Num_거리요금제옵션.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Num_거리요금제옵션)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Label45"
        Me.Label45.Location = New System.Drawing.Point(958, 372)
        Me.Label45.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label45)
        Me.A_num_상점_거리요금제욥션.Name = "A_num_상점_거리요금제욥션"
        Me.A_num_상점_거리요금제욥션.Location = New System.Drawing.Point(8, 400)
        Me.A_num_상점_거리요금제욥션.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.A_num_상점_거리요금제욥션)
        Me.L18_거리요금제옵션.Name = "L18_거리요금제옵션"
        Me.L18_거리요금제옵션.Text = "L18_거리요금제옵션"
        Me.L18_거리요금제옵션.Location = New System.Drawing.Point(198, 400)
        Me.L18_거리요금제옵션.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L18_거리요금제옵션)
        Me.P_지사관리자_대리점선택.Name = "P_지사관리자_대리점선택"
        Me.P_지사관리자_대리점선택.Location = New System.Drawing.Point(388, 400)
        Me.P_지사관리자_대리점선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_지사관리자_대리점선택)
        Me.P_지사선택.Name = "P_지사선택"
        Me.P_지사선택.Location = New System.Drawing.Point(578, 400)
        Me.P_지사선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_지사선택)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Location = New System.Drawing.Point(768, 400)
        Me.Button1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Button1)
        Me.CMB_지사선택.Name = "CMB_지사선택"
        Me.CMB_지사선택.Location = New System.Drawing.Point(958, 400)
        Me.CMB_지사선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CMB_지사선택)
        Me.cmb_상점_서버선택.Name = "cmb_상점_서버선택"
        Me.cmb_상점_서버선택.Location = New System.Drawing.Point(8, 428)
        Me.cmb_상점_서버선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.cmb_상점_서버선택)
        Me.CategoryComboBox2.Name = "CategoryComboBox2"
        Me.CategoryComboBox2.Location = New System.Drawing.Point(198, 428)
        Me.CategoryComboBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CategoryComboBox2)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Location = New System.Drawing.Point(388, 428)
        Me.CategoryCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CategoryCombo)
        Me.SupplierCombo.Name = "SupplierCombo"
        Me.SupplierCombo.Location = New System.Drawing.Point(578, 428)
        Me.SupplierCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SupplierCombo)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Location = New System.Drawing.Point(768, 428)
        Me.NameBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameBox)
        Me.QuantityInput.Name = "QuantityInput"
        Me.QuantityInput.Location = New System.Drawing.Point(958, 428)
        Me.QuantityInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.QuantityInput)
        Me.SupplierCombo2.Name = "SupplierCombo2"
        Me.SupplierCombo2.Location = New System.Drawing.Point(8, 456)
        Me.SupplierCombo2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SupplierCombo2)
        Me.ThirdComboBox.Name = "ThirdComboBox"
        Me.ThirdComboBox.Location = New System.Drawing.Point(198, 456)
        Me.ThirdComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ThirdComboBox)
        Me.StatusBox.Name = "StatusBox"
        Me.StatusBox.Location = New System.Drawing.Point(388, 456)
        Me.StatusBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StatusBox)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Text = "AddButton"
        Me.AddButton.Location = New System.Drawing.Point(578, 456)
        Me.AddButton.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AddButton)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Location = New System.Drawing.Point(768, 456)
        Me.CodeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeTextBox)
        Me.StoreCombo.Name = "StoreCombo"
        Me.StoreCombo.Location = New System.Drawing.Point(958, 456)
        Me.StoreCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StoreCombo)
        Me.EnabledCheck.Name = "EnabledCheck"
        Me.EnabledCheck.Text = "EnabledCheck"
        Me.EnabledCheck.Location = New System.Drawing.Point(8, 484)
        Me.EnabledCheck.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EnabledCheck)
        Me.DiscountCheckBox.Name = "DiscountCheckBox"
        Me.DiscountCheckBox.Text = "DiscountCheckBox"
        Me.DiscountCheckBox.Location = New System.Drawing.Point(198, 484)
        Me.DiscountCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DiscountCheckBox)
        Me.NameTextBox2.Name = "NameTextBox2"
        Me.NameTextBox2.Location = New System.Drawing.Point(388, 484)
        Me.NameTextBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameTextBox2)
        Me.SortCombo.Name = "SortCombo"
        Me.SortCombo.Location = New System.Drawing.Point(578, 484)
        Me.SortCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SortCombo)
        Me.AddressBox.Name = "AddressBox"
        Me.AddressBox.Location = New System.Drawing.Point(768, 484)
        Me.AddressBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AddressBox)
        Me.MemoTextBox.Name = "MemoTextBox"
        Me.MemoTextBox.Location = New System.Drawing.Point(958, 484)
        Me.MemoTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MemoTextBox)
        Me.FooterLabel5.Name = "FooterLabel5"
        Me.FooterLabel5.Location = New System.Drawing.Point(8, 512)
        Me.FooterLabel5.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FooterLabel5)
        Me.KakaoLinkCodeTextBox.Name = "KakaoLinkCodeTextBox"
        Me.KakaoLinkCodeTextBox.Location = New System.Drawing.Point(198, 512)
        Me.KakaoLinkCodeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.KakaoLinkCodeTextBox)
        Me.PriceInput2.Name = "PriceInput2"
        Me.PriceInput2.Location = New System.Drawing.Point(388, 512)
        Me.PriceInput2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceInput2)
        Me.SecondCheckBox.Name = "SecondCheckBox"
        Me.SecondCheckBox.Text = "SecondCheckBox"
        Me.SecondCheckBox.Location = New System.Drawing.Point(578, 512)
        Me.SecondCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SecondCheckBox)
        Me.CommentTextBox.Name = "CommentTextBox"
        Me.CommentTextBox.Location = New System.Drawing.Point(768, 512)
        Me.CommentTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CommentTextBox)
        Me.BarcodeBox2.Name = "BarcodeBox2"
        Me.BarcodeBox2.Location = New System.Drawing.Point(958, 512)
        Me.BarcodeBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BarcodeBox2)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Location = New System.Drawing.Point(8, 540)
        Me.DescriptionTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.StockTextBox.Name = "StockTextBox"
        Me.StockTextBox.Location = New System.Drawing.Point(198, 540)
        Me.StockTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StockTextBox)
        Me.BusinessNumber3Box.Name = "BusinessNumber3Box"
        Me.BusinessNumber3Box.Location = New System.Drawing.Point(388, 540)
        Me.BusinessNumber3Box.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BusinessNumber3Box)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Text = "FooterLabel"
        Me.FooterLabel.Location = New System.Drawing.Point(578, 540)
        Me.FooterLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FooterLabel)
        Me.QuantityInput4.Name = "QuantityInput4"
        Me.QuantityInput4.Location = New System.Drawing.Point(768, 540)
        Me.QuantityInput4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.QuantityInput4)
        Me.CodeLabel5.Name = "CodeLabel5"
        Me.CodeLabel5.Text = "CodeLabel5"
        Me.CodeLabel5.Location = New System.Drawing.Point(958, 540)
        Me.CodeLabel5.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeLabel5)
        Me.UnitCombo.Name = "UnitCombo"
        Me.UnitCombo.Location = New System.Drawing.Point(8, 568)
        Me.UnitCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitCombo)
        Me.KeywordTextBox.Name = "KeywordTextBox"
        Me.KeywordTextBox.Location = New System.Drawing.Point(198, 568)
        Me.KeywordTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.KeywordTextBox)
        Me.ActiveCheckBox3.Name = "ActiveCheckBox3"
        Me.ActiveCheckBox3.Text = "ActiveCheckBox3"
        Me.ActiveCheckBox3.Location = New System.Drawing.Point(388, 568)
        Me.ActiveCheckBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActiveCheckBox3)
        Me.BusinessNumber1Box.Name = "BusinessNumber1Box"
        Me.BusinessNumber1Box.Location = New System.Drawing.Point(578, 568)
        Me.BusinessNumber1Box.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BusinessNumber1Box)
        Me.BusinessNumber2Box.Name = "BusinessNumber2Box"
        Me.BusinessNumber2Box.Location = New System.Drawing.Point(768, 568)
        Me.BusinessNumber2Box.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BusinessNumber2Box)
        Me.DiscountInput2.Name = "DiscountInput2"
        Me.DiscountInput2.Location = New System.Drawing.Point(958, 568)
        Me.DiscountInput2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DiscountInput2)
        Me.InfoLabel2.Name = "InfoLabel2"
        Me.InfoLabel2.Text = "InfoLabel2"
        Me.InfoLabel2.Location = New System.Drawing.Point(8, 596)
        Me.InfoLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.InfoLabel2)
        Me.DiscountInput.Name = "DiscountInput"
        Me.DiscountInput.Location = New System.Drawing.Point(198, 596)
        Me.DiscountInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DiscountInput)
        Me.UnitBox.Name = "UnitBox"
        Me.UnitBox.Location = New System.Drawing.Point(388, 596)
        Me.UnitBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitBox)
        Me.FifthTextBox.Name = "FifthTextBox"
        Me.FifthTextBox.Location = New System.Drawing.Point(578, 596)
        Me.FifthTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FifthTextBox)
        Me.AutoSaveCheckBox.Name = "AutoSaveCheckBox"
        Me.AutoSaveCheckBox.Text = "AutoSaveCheckBox"
        Me.AutoSaveCheckBox.Location = New System.Drawing.Point(768, 596)
        Me.AutoSaveCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AutoSaveCheckBox)
        Me.P4_대리점_콜제한값입력.Name = "P4_대리점_콜제한값입력"
        Me.P4_대리점_콜제한값입력.Location = New System.Drawing.Point(958, 596)
        Me.P4_대리점_콜제한값입력.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P4_대리점_콜제한값입력)
        Me.ShopSelector.Name = "ShopSelector"
        Me.ShopSelector.Location = New System.Drawing.Point(8, 624)
        Me.ShopSelector.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ShopSelector)
        Me.UnitComboBox.Name = "UnitComboBox"
        Me.UnitComboBox.Location = New System.Drawing.Point(198, 624)
        Me.UnitComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitComboBox)
        Me.FilterCombo.Name = "FilterCombo"
        Me.FilterCombo.Location = New System.Drawing.Point(388, 624)
        Me.FilterCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FilterCombo)
        Me.RegionComboBox.Name = "RegionComboBox"
        Me.RegionComboBox.Location = New System.Drawing.Point(578, 624)
        Me.RegionComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RegionComboBox)
        Me.PriceInput.Name = "PriceInput"
        Me.PriceInput.Location = New System.Drawing.Point(768, 624)
        Me.PriceInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceInput)
        Me.StatusLabel4.Name = "StatusLabel4"
        Me.StatusLabel4.Text = "StatusLabel4"
        Me.StatusLabel4.Location = New System.Drawing.Point(8, 652)
        Me.StatusLabel4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StatusLabel4)
        Me.SixthTextBox.Name = "SixthTextBox"
        Me.SixthTextBox.Location = New System.Drawing.Point(198, 652)
        Me.SixthTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SixthTextBox)
        Me.BarcodeBox4.Name = "BarcodeBox4"
        Me.BarcodeBox4.Location = New System.Drawing.Point(388, 652)
        Me.BarcodeBox4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BarcodeBox4)
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Location = New System.Drawing.Point(578, 652)
        Me.NotesTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NotesTextBox)
        Me.CategoryComboBox3.Name = "CategoryComboBox3"
        Me.CategoryComboBox3.Location = New System.Drawing.Point(768, 652)
        Me.CategoryComboBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CategoryComboBox3)
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.Location = New System.Drawing.Point(958, 652)
        Me.NoteBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NoteBox)
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Location = New System.Drawing.Point(8, 680)
        Me.CodeBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeBox)
        Me.ActiveCheck2.Name = "ActiveCheck2"
        Me.ActiveCheck2.Text = "ActiveCheck2"
        Me.ActiveCheck2.Location = New System.Drawing.Point(198, 680)
        Me.ActiveCheck2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActiveCheck2)
        Me.UnitPriceTextBox.Name = "UnitPriceTextBox"
        Me.UnitPriceTextBox.Location = New System.Drawing.Point(388, 680)
        Me.UnitPriceTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitPriceTextBox)
        Me.TaxableCheckBox.Name = "TaxableCheckBox"
        Me.TaxableCheckBox.Text = "TaxableCheckBox"
        Me.TaxableCheckBox.Location = New System.Drawing.Point(578, 680)
        Me.TaxableCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxableCheckBox)
        Me.BannerPanel.Name = "BannerPanel"
        Me.BannerPanel.Location = New System.Drawing.Point(768, 680)
        Me.BannerPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BannerPanel)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Location = New System.Drawing.Point(958, 680)
        Me.DetailPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DetailPanel)
        Me.CodeLabel3.Name = "CodeLabel3"
        Me.CodeLabel3.Text = "CodeLabel3"
        Me.CodeLabel3.Location = New System.Drawing.Point(8, 708)
        Me.CodeLabel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeLabel3)
        Me.RegistrationDateBox.Name = "RegistrationDateBox"
        Me.RegistrationDateBox.Location = New System.Drawing.Point(198, 708)
        Me.RegistrationDateBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RegistrationDateBox)
        Me.ActiveCheck3.Name = "ActiveCheck3"
        Me.ActiveCheck3.Text = "ActiveCheck3"
        Me.ActiveCheck3.Location = New System.Drawing.Point(388, 708)
        Me.ActiveCheck3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActiveCheck3)
        Me.BarcodeTextBox.Name = "BarcodeTextBox"
        Me.BarcodeTextBox.Location = New System.Drawing.Point(578, 708)
        Me.BarcodeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BarcodeTextBox)
        Me.CodeBox2.Name = "CodeBox2"
        Me.CodeBox2.Location = New System.Drawing.Point(768, 708)
        Me.CodeBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeBox2)
        Me.NotesBox.Name = "NotesBox"
        Me.NotesBox.Location = New System.Drawing.Point(958, 708)
        Me.NotesBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NotesBox)
        Me.SortBox.Name = "SortBox"
        Me.SortBox.Location = New System.Drawing.Point(8, 736)
        Me.SortBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SortBox)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Text = "DateLabel"
        Me.DateLabel.Location = New System.Drawing.Point(198, 736)
        Me.DateLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DateLabel)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Text = "NameLabel"
        Me.NameLabel.Location = New System.Drawing.Point(388, 736)
        Me.NameLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameLabel)
        Me.FooterPanel2.Name = "FooterPanel2"
        Me.FooterPanel2.Location = New System.Drawing.Point(578, 736)
        Me.FooterPanel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FooterPanel2)
        Me.ItemPanel.Name = "ItemPanel"
        Me.ItemPanel.Location = New System.Drawing.Point(768, 736)
        Me.ItemPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ItemPanel)
        Me.DetailPanel3.Name = "DetailPanel3"
        Me.DetailPanel3.Location = New System.Drawing.Point(958, 736)
        Me.DetailPanel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DetailPanel3)
        Me.NameTextBox3.Name = "NameTextBox3"
        Me.NameTextBox3.Location = New System.Drawing.Point(8, 764)
        Me.NameTextBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameTextBox3)
        Me.SortCombo3.Name = "SortCombo3"
        Me.SortCombo3.Location = New System.Drawing.Point(198, 764)
        Me.SortCombo3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SortCombo3)
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.Location = New System.Drawing.Point(388, 764)
        Me.DescriptionBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DescriptionBox)
        Me.PriceTextBox.Name = "PriceTextBox"
        Me.PriceTextBox.Location = New System.Drawing.Point(578, 764)
        Me.PriceTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceTextBox)
        Me.SettleModeTextBox.Name = "SettleModeTextBox"
        Me.SettleModeTextBox.Location = New System.Drawing.Point(768, 764)
        Me.SettleModeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SettleModeTextBox)
        Me.SupplierTextBox.Name = "SupplierTextBox"
        Me.SupplierTextBox.Location = New System.Drawing.Point(958, 764)
        Me.SupplierTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SupplierTextBox)
        Me.PriceTextBox2.Name = "PriceTextBox2"
        Me.PriceTextBox2.Location = New System.Drawing.Point(8, 792)
        Me.PriceTextBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceTextBox2)
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ActiveCheck.Text = "ActiveCheck"
        Me.ActiveCheck.Location = New System.Drawing.Point(198, 792)
        Me.ActiveCheck.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActiveCheck)
        Me.FilterBox.Name = "FilterBox"
        Me.FilterBox.Location = New System.Drawing.Point(388, 792)
        Me.FilterBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FilterBox)
        Me.TypeBox.Name = "TypeBox"
        Me.TypeBox.Location = New System.Drawing.Point(578, 792)
        Me.TypeBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TypeBox)
        Me.ListPanel2.Name = "ListPanel2"
        Me.ListPanel2.Location = New System.Drawing.Point(768, 792)
        Me.ListPanel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ListPanel2)
        Me.DiscountLabel.Name = "DiscountLabel"
        Me.DiscountLabel.Text = "DiscountLabel"
        Me.DiscountLabel.Location = New System.Drawing.Point(958, 792)
        Me.DiscountLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DiscountLabel)
        Me.PaidCheck.Name = "PaidCheck"
        Me.PaidCheck.Text = "PaidCheck"
        Me.PaidCheck.Location = New System.Drawing.Point(8, 820)
        Me.PaidCheck.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PaidCheck)
        Me.TaxableCheck.Name = "TaxableCheck"
        Me.TaxableCheck.Text = "TaxableCheck"
        Me.TaxableCheck.Location = New System.Drawing.Point(198, 820)
        Me.TaxableCheck.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxableCheck)
        Me.ListPanel.Name = "ListPanel"
        Me.ListPanel.Location = New System.Drawing.Point(388, 820)
        Me.ListPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ListPanel)
        Me.SaveButton2.Name = "SaveButton2"
        Me.SaveButton2.Text = "SaveButton2"
        Me.SaveButton2.Location = New System.Drawing.Point(578, 820)
        Me.SaveButton2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SaveButton2)
        Me.SearchBox3.Name = "SearchBox3"
        Me.SearchBox3.Location = New System.Drawing.Point(768, 820)
        Me.SearchBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SearchBox3)
        Me.ResidenceTypeCombo.Name = "ResidenceTypeCombo"
        Me.ResidenceTypeCombo.Location = New System.Drawing.Point(958, 820)
        Me.ResidenceTypeCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ResidenceTypeCombo)
        Me.QuantityInput3.Name = "QuantityInput3"
        Me.QuantityInput3.Location = New System.Drawing.Point(8, 848)
        Me.QuantityInput3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.QuantityInput3)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Text = "ErrorLabel"
        Me.ErrorLabel.Location = New System.Drawing.Point(198, 848)
        Me.ErrorLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ErrorLabel)
        Me.StockInput.Name = "StockInput"
        Me.StockInput.Location = New System.Drawing.Point(388, 848)
        Me.StockInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StockInput)
        Me.VisibleCheckBox.Name = "VisibleCheckBox"
        Me.VisibleCheckBox.Text = "VisibleCheckBox"
        Me.VisibleCheckBox.Location = New System.Drawing.Point(578, 848)
        Me.VisibleCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.VisibleCheckBox)
        Me.EnabledCheckBox2.Name = "EnabledCheckBox2"
        Me.EnabledCheckBox2.Text = "EnabledCheckBox2"
        Me.EnabledCheckBox2.Location = New System.Drawing.Point(768, 848)
        Me.EnabledCheckBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EnabledCheckBox2)
        Me.Tbx_입금계좌.Name = "Tbx_입금계좌"
        Me.Tbx_입금계좌.Location = New System.Drawing.Point(958, 848)
        Me.Tbx_입금계좌.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Tbx_입금계좌)
        Me.SecondComboBox.Name = "SecondComboBox"
        Me.SecondComboBox.Location = New System.Drawing.Point(8, 876)
        Me.SecondComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SecondComboBox)
        Me.CategoryBox.Name = "CategoryBox"
        Me.CategoryBox.Location = New System.Drawing.Point(198, 876)
        Me.CategoryBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CategoryBox)
        Me.SupplierBox.Name = "SupplierBox"
        Me.SupplierBox.Location = New System.Drawing.Point(388, 876)
        Me.SupplierBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SupplierBox)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Location = New System.Drawing.Point(578, 1212)
        Me.TitleLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TitleLabel)
        Me.CancelButton2.Name = "CancelButton2"
        Me.CancelButton2.Text = "CancelButton2"
        Me.CancelButton2.Location = New System.Drawing.Point(578, 876)
        Me.CancelButton2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CancelButton2)
        Me.NameLabel5.Name = "NameLabel5"
        Me.NameLabel5.Text = "NameLabel5"
        Me.NameLabel5.Location = New System.Drawing.Point(768, 876)
        Me.NameLabel5.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameLabel5)
        Me.ck_샘연동제외.Name = "ck_샘연동제외"
        Me.ck_샘연동제외.Text = "ck_샘연동제외"
        Me.ck_샘연동제외.Location = New System.Drawing.Point(958, 876)
        Me.ck_샘연동제외.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ck_샘연동제외)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Text = "SecondLabel"
        Me.SecondLabel.Location = New System.Drawing.Point(8, 904)
        Me.SecondLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SecondLabel)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Text = "ModeLabel"
        Me.ModeLabel.Location = New System.Drawing.Point(198, 904)
        Me.ModeLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ModeLabel)
        Me.ImagePanel.Name = "ImagePanel"
        Me.ImagePanel.Location = New System.Drawing.Point(388, 904)
        Me.ImagePanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ImagePanel)
        Me.TaxCheckBox2.Name = "TaxCheckBox2"
        Me.TaxCheckBox2.Text = "TaxCheckBox2"
        Me.TaxCheckBox2.Location = New System.Drawing.Point(578, 904)
        Me.TaxCheckBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxCheckBox2)
        Me.HeaderLabel2.Name = "HeaderLabel2"
        Me.HeaderLabel2.Text = "HeaderLabel2"
        Me.HeaderLabel2.Location = New System.Drawing.Point(768, 904)
        Me.HeaderLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.HeaderLabel2)
        Me.ActionPanel.Name = "ActionPanel"
        Me.ActionPanel.Location = New System.Drawing.Point(958, 904)
        Me.ActionPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActionPanel)
        Me.DetailPanel2.Name = "DetailPanel2"
        Me.DetailPanel2.Location = New System.Drawing.Point(8, 932)
        Me.DetailPanel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DetailPanel2)
        Me.ActionLabel2.Name = "ActionLabel2"
        Me.ActionLabel2.Text = "ActionLabel2"
        Me.ActionLabel2.Location = New System.Drawing.Point(198, 932)
        Me.ActionLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActionLabel2)
        Me.FooterLabel2.Name = "FooterLabel2"
        Me.FooterLabel2.Text = "FooterLabel2"
        Me.FooterLabel2.Location = New System.Drawing.Point(388, 932)
        Me.FooterLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FooterLabel2)
        Me.ReasonLabel.Name = "ReasonLabel"
        Me.ReasonLabel.Text = "ReasonLabel"
        Me.ReasonLabel.Location = New System.Drawing.Point(578, 932)
        Me.ReasonLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ReasonLabel)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Text = "WarningLabel"
        Me.WarningLabel.Location = New System.Drawing.Point(768, 932)
        Me.WarningLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.WarningLabel)
        Me.CodeHintLabel.Name = "CodeHintLabel"
        Me.CodeHintLabel.Text = "CodeHintLabel"
        Me.CodeHintLabel.Location = New System.Drawing.Point(958, 932)
        Me.CodeHintLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeHintLabel)
        Me.TaxLabel2.Name = "TaxLabel2"
        Me.TaxLabel2.Text = "TaxLabel2"
        Me.TaxLabel2.Location = New System.Drawing.Point(8, 960)
        Me.TaxLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxLabel2)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Text = "UnitLabel"
        Me.UnitLabel.Location = New System.Drawing.Point(198, 960)
        Me.UnitLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitLabel)
        Me.CodeLabel2.Name = "CodeLabel2"
        Me.CodeLabel2.Text = "CodeLabel2"
        Me.CodeLabel2.Location = New System.Drawing.Point(388, 960)
        Me.CodeLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CodeLabel2)
        Me.StockLabel4.Name = "StockLabel4"
        Me.StockLabel4.Text = "StockLabel4"
        Me.StockLabel4.Location = New System.Drawing.Point(578, 960)
        Me.StockLabel4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StockLabel4)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Text = "PriceLabel"
        Me.PriceLabel.Location = New System.Drawing.Point(768, 960)
        Me.PriceLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceLabel)
        Me.NameLabel3.Name = "NameLabel3"
        Me.NameLabel3.Text = "NameLabel3"
        Me.NameLabel3.Location = New System.Drawing.Point(958, 960)
        Me.NameLabel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameLabel3)
        Me.FifteenthLabel.Name = "FifteenthLabel"
        Me.FifteenthLabel.Text = "FifteenthLabel"
        Me.FifteenthLabel.Location = New System.Drawing.Point(8, 988)
        Me.FifteenthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FifteenthLabel)
        Me.ThirteenthLabel.Name = "ThirteenthLabel"
        Me.ThirteenthLabel.Text = "ThirteenthLabel"
        Me.ThirteenthLabel.Location = New System.Drawing.Point(198, 988)
        Me.ThirteenthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ThirteenthLabel)
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.EleventhLabel.Text = "EleventhLabel"
        Me.EleventhLabel.Location = New System.Drawing.Point(388, 988)
        Me.EleventhLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EleventhLabel)
        Me.TBcode.Name = "TBcode"
        Me.TBcode.Location = New System.Drawing.Point(578, 988)
        Me.TBcode.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TBcode)
        Me.AmountInput.Name = "AmountInput"
        Me.AmountInput.Location = New System.Drawing.Point(768, 988)
        Me.AmountInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AmountInput)
        Me.TaxInput.Name = "TaxInput"
        Me.TaxInput.Location = New System.Drawing.Point(958, 988)
        Me.TaxInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxInput)
        Me.SaveButton4.Name = "SaveButton4"
        Me.SaveButton4.Text = "SaveButton4"
        Me.SaveButton4.Location = New System.Drawing.Point(8, 1016)
        Me.SaveButton4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SaveButton4)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Text = "SearchLabel"
        Me.SearchLabel.Location = New System.Drawing.Point(198, 1016)
        Me.SearchLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SearchLabel)
        Me.AdminButton.Name = "AdminButton"
        Me.AdminButton.Text = "AdminButton"
        Me.AdminButton.Location = New System.Drawing.Point(388, 1016)
        Me.AdminButton.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AdminButton)
        Me.HeaderLabel4.Name = "HeaderLabel4"
        Me.HeaderLabel4.Text = "HeaderLabel4"
        Me.HeaderLabel4.Location = New System.Drawing.Point(578, 1016)
        Me.HeaderLabel4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.HeaderLabel4)
        Me.ShortNameBox.Name = "ShortNameBox"
        Me.ShortNameBox.Location = New System.Drawing.Point(768, 1016)
        Me.ShortNameBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ShortNameBox)
        Me.lab_Add_Pay_Option_Depo.Name = "lab_Add_Pay_Option_Depo"
        Me.lab_Add_Pay_Option_Depo.Text = "lab_Add_Pay_Option_Depo"
        Me.lab_Add_Pay_Option_Depo.Location = New System.Drawing.Point(958, 1016)
        Me.lab_Add_Pay_Option_Depo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab_Add_Pay_Option_Depo)
        Me.SurchargeSignBox.Name = "SurchargeSignBox"
        Me.SurchargeSignBox.Location = New System.Drawing.Point(8, 1044)
        Me.SurchargeSignBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SurchargeSignBox)
        Me.OptionCombo.Name = "OptionCombo"
        Me.OptionCombo.Location = New System.Drawing.Point(198, 1044)
        Me.OptionCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.OptionCombo)
        Me.FirstComboBox.Name = "FirstComboBox"
        Me.FirstComboBox.Location = New System.Drawing.Point(388, 1044)
        Me.FirstComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FirstComboBox)
        Me.NoteLabel2.Name = "NoteLabel2"
        Me.NoteLabel2.Text = "NoteLabel2"
        Me.NoteLabel2.Location = New System.Drawing.Point(578, 1044)
        Me.NoteLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NoteLabel2)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Text = "MessageLabel"
        Me.MessageLabel.Location = New System.Drawing.Point(768, 1044)
        Me.MessageLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MessageLabel)
        Me.UnitLabel4.Name = "UnitLabel4"
        Me.UnitLabel4.Text = "UnitLabel4"
        Me.UnitLabel4.Location = New System.Drawing.Point(958, 1044)
        Me.UnitLabel4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UnitLabel4)
        Me.ExtraInfoTextBox.Name = "ExtraInfoTextBox"
        Me.ExtraInfoTextBox.Location = New System.Drawing.Point(8, 1072)
        Me.ExtraInfoTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ExtraInfoTextBox)
        Me.PaymentTextBox.Name = "PaymentTextBox"
        Me.PaymentTextBox.Location = New System.Drawing.Point(198, 1072)
        Me.PaymentTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PaymentTextBox)
        Me.OptionalPanel.Name = "OptionalPanel"
        Me.OptionalPanel.Location = New System.Drawing.Point(388, 1072)
        Me.OptionalPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.OptionalPanel)
        Me.Label08.Name = "Label08"
        Me.Label08.Text = "Label08"
        Me.Label08.Location = New System.Drawing.Point(578, 1072)
        Me.Label08.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label08)
        Me.FourteenthLabel.Name = "FourteenthLabel"
        Me.FourteenthLabel.Text = "FourteenthLabel"
        Me.FourteenthLabel.Location = New System.Drawing.Point(768, 1072)
        Me.FourteenthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FourteenthLabel)
        Me.TwelfthLabel.Name = "TwelfthLabel"
        Me.TwelfthLabel.Text = "TwelfthLabel"
        Me.TwelfthLabel.Location = New System.Drawing.Point(958, 1072)
        Me.TwelfthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TwelfthLabel)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Text = "RefreshButton"
        Me.RefreshButton.Location = New System.Drawing.Point(8, 1100)
        Me.RefreshButton.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RefreshButton)
        Me.FirstTextBox.Name = "FirstTextBox"
        Me.FirstTextBox.Location = New System.Drawing.Point(198, 1100)
        Me.FirstTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FirstTextBox)
        Me.SecondTextBox.Name = "SecondTextBox"
        Me.SecondTextBox.Location = New System.Drawing.Point(388, 1100)
        Me.SecondTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SecondTextBox)
        Me.StoreIdBox.Name = "StoreIdBox"
        Me.StoreIdBox.Location = New System.Drawing.Point(578, 1100)
        Me.StoreIdBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StoreIdBox)
        Me.AgencyNumberBox.Name = "AgencyNumberBox"
        Me.AgencyNumberBox.Location = New System.Drawing.Point(768, 1100)
        Me.AgencyNumberBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AgencyNumberBox)
        Me.LaunchCheckBox.Name = "LaunchCheckBox"
        Me.LaunchCheckBox.Text = "LaunchCheckBox"
        Me.LaunchCheckBox.Location = New System.Drawing.Point(958, 1100)
        Me.LaunchCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LaunchCheckBox)
        Me.EntranceSearchBox.Name = "EntranceSearchBox"
        Me.EntranceSearchBox.Location = New System.Drawing.Point(8, 1128)
        Me.EntranceSearchBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EntranceSearchBox)
        Me.ContractNumberBox.Name = "ContractNumberBox"
        Me.ContractNumberBox.Location = New System.Drawing.Point(198, 1128)
        Me.ContractNumberBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ContractNumberBox)
        Me.InstallAddressBox.Name = "InstallAddressBox"
        Me.InstallAddressBox.Location = New System.Drawing.Point(388, 1128)
        Me.InstallAddressBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.InstallAddressBox)
        Me.InvoiceNumberBox.Name = "InvoiceNumberBox"
        Me.InvoiceNumberBox.Location = New System.Drawing.Point(578, 1128)
        Me.InvoiceNumberBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.InvoiceNumberBox)
        Me.BranchCheckBox.Name = "BranchCheckBox"
        Me.BranchCheckBox.Text = "BranchCheckBox"
        Me.BranchCheckBox.Location = New System.Drawing.Point(768, 1128)
        Me.BranchCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BranchCheckBox)
        Me.통합가상계좌_예금주.Name = "통합가상계좌_예금주"
        Me.통합가상계좌_예금주.Location = New System.Drawing.Point(958, 1128)
        Me.통합가상계좌_예금주.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.통합가상계좌_예금주)
        Me.BarcodeBox3.Name = "BarcodeBox3"
        Me.BarcodeBox3.Location = New System.Drawing.Point(8, 1156)
        Me.BarcodeBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BarcodeBox3)
        Me.QuantityInput2.Name = "QuantityInput2"
        Me.QuantityInput2.Location = New System.Drawing.Point(198, 1156)
        Me.QuantityInput2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.QuantityInput2)
        Me.SupplierNameLabel.Name = "SupplierNameLabel"
        Me.SupplierNameLabel.Text = "SupplierNameLabel"
        Me.SupplierNameLabel.Location = New System.Drawing.Point(388, 1156)
        Me.SupplierNameLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SupplierNameLabel)
        Me.TenthCheckBox.Name = "TenthCheckBox"
        Me.TenthCheckBox.Text = "TenthCheckBox"
        Me.TenthCheckBox.Location = New System.Drawing.Point(578, 1156)
        Me.TenthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TenthCheckBox)
        Me.NinthCheckBox.Name = "NinthCheckBox"
        Me.NinthCheckBox.Text = "NinthCheckBox"
        Me.NinthCheckBox.Location = New System.Drawing.Point(768, 1156)
        Me.NinthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NinthCheckBox)
        Me.ThirdCheckBox.Name = "ThirdCheckBox"
        Me.ThirdCheckBox.Text = "ThirdCheckBox"
        Me.ThirdCheckBox.Location = New System.Drawing.Point(958, 1156)
        Me.ThirdCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ThirdCheckBox)
        Me.EighthCheckBox.Name = "EighthCheckBox"
        Me.EighthCheckBox.Text = "EighthCheckBox"
        Me.EighthCheckBox.Location = New System.Drawing.Point(8, 1184)
        Me.EighthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EighthCheckBox)
        Me.SixthCheckBox.Name = "SixthCheckBox"
        Me.SixthCheckBox.Text = "SixthCheckBox"
        Me.SixthCheckBox.Location = New System.Drawing.Point(198, 1184)
        Me.SixthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SixthCheckBox)
        Me.FifthCheckBox.Name = "FifthCheckBox"
        Me.FifthCheckBox.Text = "FifthCheckBox"
        Me.FifthCheckBox.Location = New System.Drawing.Point(388, 1184)
        Me.FifthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FifthCheckBox)
        Me.AccountLabel.Name = "AccountLabel"
        Me.AccountLabel.Text = "AccountLabel"
        Me.AccountLabel.Location = New System.Drawing.Point(578, 1184)
        Me.AccountLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AccountLabel)
        Me.tbx_보너스.Name = "tbx_보너스"
        Me.tbx_보너스.Location = New System.Drawing.Point(768, 1184)
        Me.tbx_보너스.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.tbx_보너스)
        Me.tbx_메모.Name = "tbx_메모"
        Me.tbx_메모.Location = New System.Drawing.Point(958, 1184)
        Me.tbx_메모.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.tbx_메모)
        Me.MemoBox.Name = "MemoBox"
        Me.MemoBox.Location = New System.Drawing.Point(8, 1212)
        Me.MemoBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MemoBox)
        Me.FourthCheckBox.Name = "FourthCheckBox"
        Me.FourthCheckBox.Text = "FourthCheckBox"
        Me.FourthCheckBox.Location = New System.Drawing.Point(198, 1212)
        Me.FourthCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FourthCheckBox)
        Me.SeventhCheckBox.Name = "SeventhCheckBox"
        Me.SeventhCheckBox.Text = "SeventhCheckBox"
        Me.SeventhCheckBox.Location = New System.Drawing.Point(388, 1212)
        Me.SeventhCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SeventhCheckBox)
        Me.tab_대리점_메뉴.Name = "tab_대리점_메뉴"
        Me.tab_대리점_메뉴.Location = New System.Drawing.Point(8, 1248)
        Me.tab_대리점_메뉴.Size = New System.Drawing.Size(1132, 48)
        Me.Controls.Add(Me.tab_대리점_메뉴)
        Me.tab_설명모음.Name = "tab_설명모음"
        Me.tab_설명모음.TabPages.Add(Me.TabPage4)
        Me.tab_설명모음.TabPages.Add(Me.TabPage5)
        Me.tab_설명모음.Location = New System.Drawing.Point(8, 1300)
        Me.tab_설명모음.Size = New System.Drawing.Size(1132, 48)
        Me.Controls.Add(Me.tab_설명모음)
        Me.tab_상점관리.Name = "tab_상점관리"
        Me.tab_상점관리.Location = New System.Drawing.Point(8, 1352)
        Me.tab_상점관리.Size = New System.Drawing.Size(1132, 48)
        Me.Controls.Add(Me.tab_상점관리)
        Me.dbg_상점_상점관리.Name = "dbg_상점_상점관리"
        Me.dbg_상점_상점관리.Location = New System.Drawing.Point(8, 1404)
        Me.dbg_상점_상점관리.Size = New System.Drawing.Size(1132, 320)
        Me.dbg_상점_상점관리.AllowUserToAddRows = False
        Me.Controls.Add(Me.dbg_상점_상점관리)
        Me.dbg_상점_상점관리.ContextMenuStrip = Me.cm_상점_menu변경
        Me.InfoLabel01 = Me.Label80
        Me.InfoLabel02 = Me.Label79
        Me.InfoLabel03 = Me.Label81
        Me.InfoLabel04 = Me.Label75
        Me.UsedImageLabel = Me.LS_사용
        Me.StoppedImageLabel = Me.LS_중지
        Me.UnusedImageLabel = Me.LS_미사용
        Me.SuspendUseLabel = Me.L_사용중지
        Me.DriverAssignCallCancelLabel = Me.L_기사배정후콜취소
        Me.PrepaymentAmountRequiredLabel = Me.L_선결제금액입력의무사용
        Me.ProgramSumDisplayLabel = Me.L_상점PGM합산표기
        Me.PackingDoneLabel = Me.L_포장완료사용
        Me.SurchargeAreaStoreViewLabel = Me.L_할증영격상점보기설정
        Me.AssignWaitSwitchLabel = Me.L_배정대기전환허용여부
        Me.CashPaymentAutoChargeLabel = Me.L_현금결제자동충전
        Me.CallPaymentAmountRequiredLabel = Me.L_호출시결제금액입력의무사용
        Me.TimeChangeLabel = Me.L_시간변경
        Me.DestinationChangeLabel = Me.L_목적지변경
        Me.NoCoordinateDestinationCallLabel = Me.L_좌표없는목적지호출
        Me.CustomerPhoneRequiredLabel = Me.L_고객전화번호입력의무사용
        Me.InfoLabel21 = Me.Label17
        Me.InfoLabel22 = Me.Label65
        Me.StoreExcelButton = Me.Btn_상점엑셀
        Me.StoreNewButton = Me.Btn_상점신규
        Me.StoreDeleteButton = Me.Btn_상점삭제
        Me.StoreSaveButton = Me.Btn_상점저장
        Me.DistanceFareOptionInput = Me.Num_거리요금제옵션
        Me.InfoLabel24 = Me.Label45
        Me.BatchDistanceFareOptionInput = Me.A_num_상점_거리요금제욥션
        Me.DistanceFareOptionLabel = Me.L18_거리요금제옵션
        Me.AgencySelectPanel = Me.P_지사관리자_대리점선택
        Me.BranchSelectPanel = Me.P_지사선택
        Me.ActionButton05 = Me.Button1
        Me.OptionCheckBox = Me.chk_상점_문자발송
        Me.CancelButton = Me.btn_상점_종료
        Me.SearchTextBox = Me.txt_상점_검색내용
        Me.CategoryComboBox = Me.상점_조회항목
        Me.SaveButton = Me.btn_상점_검색
        Me.ExcelButton = Me.btn_상점_excel
        Me.ConfirmButton = Me.상점_Button1
        Me.NameTextBox = Me.txt_상점_화면표시
        Me.InfoLabel = Me.Lab_상점_el24
        Me.ActiveCheckBox = Me.CHK_상점_카드현금호출시금액필수_상점개별
        Me.TaxCheckBox = Me.ChK_상점_신주소사용_안함
        Me.GridContextMenu = Me.cm_상점_menu변경
        Me.ToQuickErrandMenuItem = Me.상점_배달대행퀵심부름으로변경ToolStripMenuItem
        Me.ToDeliveryAgencyMenuItem = Me.상점_퀵심부름배달대행으로변경ToolStripMenuItem
        Me.NewPictureBox = Me.Pic_상점_신규
        Me.ContentPanel = Me.Panel3
        Me.ExcelPictureBox = Me.Pic_상점_엑셀
        Me.DeletePictureBox = Me.Pic_상점_삭제
        Me.SavePictureBox = Me.Pic_상점_저장
        Me.ClosePictureBox = Me.Pic_상점_종료
        Me.DeliveryOperationGroupBox = Me.배달운영설정
        Me.KakaoOrderCodePanel = Me.P_카카오주문코드입력
        Me.FooterPanel = Me.P_통합가상계좌사용여부
        Me.DescriptionLabel = Me.Label44
        Me.VirtualAccountNumberLabel = Me.lab_가상계좌번호_표시
        Me.VirtualAccountBankLabel = Me.Lab_가상계좌은행_표시
        Me.MainTabControl = Me.tab_설명모음
        Me.GeneralTabPage = Me.TabPage4
        Me.SettingsTabPage = Me.TabPage5
        Me.IconImageList = Me.IconLIST
        Me.BundleCallPanel = Me.P_묶음콜_사용
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1156, 900)
        Me.Name = "frm_0_0_상점관리A"
        Me.Text = "frm_0_0_상점관리A"
        AddHandler Me.Load, AddressOf Me.InitializeStoreScreen
        AddHandler Me.Load, AddressOf Me.ShowDepositAccountOnLoad
        AddHandler Me.FormClosed, AddressOf Me.ApplySharedSettings
        AddHandler Me.SearchTextBox.KeyDown, AddressOf Me.OnSearchKeyDown
        AddHandler Me.dbg_상점_상점관리.CellClick, AddressOf Me.OnStoreCellClick
        AddHandler Me.dbg_상점_상점관리.ColumnWidthChanged, AddressOf Me.OnColumnWidthChanged
        AddHandler Me.QuantityInput.KeyUp, AddressOf Me.OnQuantityInputKey
        AddHandler Me.VisibleCheckBox.CheckedChanged, AddressOf Me.OnFirstOptionChanged
        AddHandler Me.EnabledCheckBox2.CheckedChanged, AddressOf Me.OnSecondOptionChanged
        AddHandler Me.cmb_상점_월자동차감.SelectedIndexChanged, AddressOf Me.OnMonthlyDeductChanged
        AddHandler Me.cmb_상점_일자동차감.SelectedIndexChanged, AddressOf Me.OnDailyDeductChanged
        AddHandler Me.A_cmb_상점_월자동차감.SelectedIndexChanged, AddressOf Me.OnMonthlyDeductSecondaryChanged
        AddHandler Me.A_cmb_상점_일자동차감.SelectedIndexChanged, AddressOf Me.OnDailyDeductSecondaryChanged
        AddHandler Me.SortCombo.SelectedIndexChanged, AddressOf Me.OnTypeFilterChanged
        AddHandler Me.CategoryCombo.SelectedIndexChanged, AddressOf Me.OnCategoryFilterChanged
        AddHandler Me.SupplierCombo.SelectedIndexChanged, AddressOf Me.OnFilterChangedToggleEnable
        AddHandler Me.KCP신청.Click, AddressOf Me.OnCardRegistrationRequested
        AddHandler Me.btn__상점_kcpIC카드등록.Click, AddressOf Me.OnCardUsageRequested
        AddHandler Me.dbg_상점_상점관리.CellMouseClick, AddressOf Me.OnGridCellRightClick
        AddHandler Me.dbg_상점_상점관리.KeyDown, AddressOf Me.OnGridKeyDown
        AddHandler Me.dbg_상점_상점관리.CellMouseDown, AddressOf Me.OnGridCellMouseDown
        AddHandler Me.btn_상점_지도위치지정.Click, AddressOf Me.OnShowShopMapClicked
        AddHandler Me.Btn_SPC사용여부저장.Click, AddressOf Me.OnSaveClick
        AddHandler Me.btn_결제정보_KCP.Click, AddressOf Me.OnCardApplyClick
        AddHandler Me.AddressBox.MouseClick, AddressOf Me.AddressBox_MouseClick
        AddHandler Me.btn_결제정보_KICC.Click, AddressOf Me.kicc_btn_Click
        AddHandler Me.KICC신청.Click, AddressOf Me.OnConfirmReceptionClick
        AddHandler Me.Btn_선택항목_일괄변경.Click, AddressOf Me.OnBatchChangeClick
        AddHandler Me.Btn_PGM합산표시_설정.Click, AddressOf Me.OnFeeDisplayConfirm
        AddHandler Me.StoreCombo.SelectedIndexChanged, AddressOf Me.OnStoreComboChanged
        AddHandler Me.NameTextBox.TextChanged, AddressOf Me.OnFilterTextChanged
        AddHandler Me.CategoryComboBox.SelectedIndexChanged, AddressOf Me.OnFilterChanged
        AddHandler Me.cmb_상점_서버선택.SelectedIndexChanged, AddressOf Me.OnStoreNameChanged
        AddHandler Me.CMB_지사선택.SelectedIndexChanged, AddressOf Me.OnStoreSelectionChanged
        AddHandler Me.CancelButton.Click, AddressOf Me.OnCloseConfirm
        AddHandler Me.Btn_상점신규.Click, AddressOf Me.OnClearButtonClick
        AddHandler Me.btn_상점_검색.Click, AddressOf Me.OnReloadButtonClick
        AddHandler Me.RegistrationDateBox.Click, AddressOf Me.OnPrimaryMaskedBoxChanged
        AddHandler Me.BarcodeBox2.Click, AddressOf Me.OnSecondaryMaskedBoxChanged
        AddHandler Me.BarcodeBox4.Click, AddressOf Me.FormatMaskedInput
        AddHandler Me.ShopSelector.SelectedIndexChanged, AddressOf Me.OnOptionTypeChanged
        AddHandler Me.btn_상점_상점전체선택.Click, AddressOf Me.OnSelectAllClick
        AddHandler Me.btn_상점_상호변경.Click, AddressOf Me.SaveStoreNameChange
        AddHandler Me.chk_상점_배달시간설정.Click, AddressOf Me.ConfirmCheckedChanged
        AddHandler Me.cmb_상점_일월콜제한설정.SelectedIndexChanged, AddressOf Me.CallLimitChanged
        AddHandler Me.BusinessNumber1Box.KeyUp, AddressOf Me.FocusNextOnFirstPart
        AddHandler Me.BusinessNumber2Box.KeyUp, AddressOf Me.FocusNextOnSecondPart
        AddHandler Me.BusinessNumber3Box.KeyUp, AddressOf Me.FocusNextOnThirdPart
        AddHandler Me.CHK_카카오연동코드.CheckedChanged, AddressOf Me.OnKakaoLinkCheckChanged
        AddHandler Me.Btn_가상계좌충전.Click, AddressOf Me.OnDepositHistoryClick
        AddHandler Me.btn_통합가상계좌_번호_신청.Click, AddressOf Me.ConfirmClick
        AddHandler Me.EnabledCheck.Click, AddressOf Me.OnVanTypeOneChecked
        AddHandler Me.SecondCheckBox.Click, AddressOf Me.OnVanTypeTwoChecked
        AddHandler Me.CHK_지출증빙.Click, AddressOf Me.OnEvidenceToggleClick
        AddHandler Me.ActiveCheckBox.Click, AddressOf Me.OnVatToggleClick
        AddHandler Me.TaxCheckBox.Click, AddressOf Me.OnNewAddressToggleClicked
        AddHandler Me.L_사용중지.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_기사배정후콜취소.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_선결제금액입력의무사용.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_상점PGM합산표기.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_포장완료사용.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_할증영격상점보기설정.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_배정대기전환허용여부.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_현금결제자동충전.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_호출시결제금액입력의무사용.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_시간변경.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_목적지변경.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_좌표없는목적지호출.Click, AddressOf Me.OnShopLabelClick
        AddHandler Me.L_고객전화번호입력의무사용.Click, AddressOf Me.OnShopLabelClick
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
End Namespace
