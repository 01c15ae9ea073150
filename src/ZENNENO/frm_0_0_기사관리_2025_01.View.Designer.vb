' Designer code for frm_0_0_기사관리_2025_01: the controls its code declares and uses, created and laid out plainly.
' The names the code uses for them (Get..., get_... and bare names) point at these controls.
Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01

    Friend WithEvents AccountNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox03 As System.Windows.Forms.CheckBox
    Friend WithEvents AvailableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox01 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox02 As System.Windows.Forms.CheckBox
    Friend WithEvents FilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox08 As System.Windows.Forms.TextBox
    Friend WithEvents DriverIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TechnicianComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ExpiredCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents NumberInput1 As NumberInputControl.NumberInput
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CheckBox102 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox92 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox07 As System.Windows.Forms.TextBox
    Friend WithEvents JobLabel As System.Windows.Forms.Label
    Friend WithEvents AltInputControl As System.Windows.Forms.TextBox
    Friend WithEvents AgeInput As NumberInputControl.NumberInput
    Friend WithEvents DestinationDistanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents MonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents KeywordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReportCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents QuantityInput As NumberInputControl.NumberInput
    Friend WithEvents StatusComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ShowAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TeamComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents YearComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PageLabelControl As System.Windows.Forms.PictureBox
    Friend WithEvents MemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TechnicianCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BirthDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    ' The all-drivers' call box: its Click handler reads and sets it under this name.
    Friend ReadOnly Property 체크전화수신 As System.Windows.Forms.CheckBox
        Get
            Return chk_기사_전체기사콜보기
        End Get
    End Property
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ListPanel As System.Windows.Forms.Panel
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SearchTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents SkillComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MissingCallList As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_기사아이디 As System.Windows.Forms.TextBox
    Friend WithEvents D_btn_배달원수정 As System.Windows.Forms.Button
    Friend WithEvents HoursInput As NumberInputControl.NumberInput
    Friend WithEvents TextBox06 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents AgencyNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents SummaryLabel As System.Windows.Forms.PictureBox
    Friend WithEvents ReasonLabel As System.Windows.Forms.PictureBox
    Friend WithEvents PhoneLabel3 As System.Windows.Forms.PictureBox
    Friend WithEvents AgeLabel As System.Windows.Forms.PictureBox
    Friend WithEvents CountLabel3 As System.Windows.Forms.PictureBox
    Friend WithEvents ExpiryLabel As System.Windows.Forms.PictureBox
    Friend WithEvents WeekendLabel As System.Windows.Forms.PictureBox
    Friend WithEvents RemarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_상세주소 As System.Windows.Forms.TextBox
    Friend WithEvents 제일_범위수정거부 As System.Windows.Forms.CheckBox
    Friend WithEvents UserTypePanel As System.Windows.Forms.Panel
    Friend WithEvents RegistrantIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DiscountInput As NumberInputControl.NumberInput
    Friend WithEvents TaxInput As NumberInputControl.NumberInput
    Friend WithEvents RateInput As NumberInputControl.NumberInput
    Friend WithEvents CountInput As NumberInputControl.NumberInput
    Friend WithEvents EighthNumberInput As NumberInputControl.NumberInput
    Friend WithEvents SeventhNumberInput As NumberInputControl.NumberInput
    Friend WithEvents NumberInput As NumberInputControl.NumberInput
    Friend WithEvents TextBox05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox03 As System.Windows.Forms.TextBox
    Friend WithEvents 기사_대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents EmailLabel2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PostalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox82 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox72 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents 기사_콜지연시간_내용기록하기 As System.Windows.Forms.CheckBox
    Friend WithEvents PriceInput As NumberInputControl.NumberInput
    Friend WithEvents EighteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton4 As System.Windows.Forms.Button
    Friend WithEvents WorkPanel As System.Windows.Forms.Panel
    Friend WithEvents AgencySearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox01 As System.Windows.Forms.TextBox
    Friend WithEvents BirthDateLabel As System.Windows.Forms.Label
    Friend WithEvents StoreBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents 기사_사용함 As System.Windows.Forms.CheckBox
    Friend WithEvents 기사_사용안함 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents CB_선택기사_엑셀잔액_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenaltyPanel As System.Windows.Forms.Panel
    Friend WithEvents SharedIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResidentNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_기사번호 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_가입일시 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_기사명 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_입사일시 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_관리센터 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_총무확인일시 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_총무확인내용 As System.Windows.Forms.TextBox
    Friend WithEvents 기사입력_탁송가능 As System.Windows.Forms.TextBox
    Friend WithEvents ListPanel2 As System.Windows.Forms.Panel
    Friend WithEvents CashCallExcludeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LongDistanceLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContactDisplayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AdvertisingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DeliveryMemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents 기사콜지연시간_내용기록_옵션 As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents AuxiliaryControl As System.Windows.Forms.Panel
    Friend WithEvents SaveButton3 As System.Windows.Forms.Button
    Friend WithEvents DriverNameBox As System.Windows.Forms.TextBox
    Friend WithEvents DateMaskedBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ActionPanel As System.Windows.Forms.Panel
    Friend WithEvents ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton3 As System.Windows.Forms.Button
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents chkPrimaryOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkSecondaryOption As System.Windows.Forms.CheckBox
    Friend WithEvents OptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BankFeeInput As NumberInputControl.NumberInput
    Friend WithEvents ComboBox01 As System.Windows.Forms.ComboBox
    Friend WithEvents ExtraComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ExtraComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents 기사입력_비고내용 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents DistanceLimitCountInput As NumberInputControl.NumberInput
    Friend WithEvents FareSettlementControl As System.Windows.Forms.TextBox
    Friend WithEvents CenterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HomePhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Address2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents OfficeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AreaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DeptCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarkLabel2 As System.Windows.Forms.Label
    Friend WithEvents 기사콜지연시간_분 As NumberInputControl.NumberInput
    Friend WithEvents PrepaidFeeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettlementRateTextBox As System.Windows.Forms.TextBox

    Private SSQL As String = ""
    Private _distanceLimitCount As Integer
    Private _nightModeState As Boolean
    Private DT_대리점불러오기_DT As DataTable
    Private L_대리점포인트유지잔액 As Long
    Private 상점코드 As String = ""
    Private 원터치콜사용 As Integer
    Private 기사_원터치콜잡기사용여부 As Integer
    Private Sub ApplyDateInput(value As System.Windows.Forms.MaskedTextBox)
        DateMaskedBox = value
    End Sub

    Friend ReadOnly Property TabControl01 As System.Windows.Forms.TabControl
        Get
            Return tab_기사_설정
        End Get
    End Property
    Friend ReadOnly Property D_기사픽업강제여부 As System.Windows.Forms.CheckBox
        Get
            Return CHK_기사_기사픽업강제여부
        End Get
    End Property
    Friend ReadOnly Property 콜과거순서로만보기_chk As System.Windows.Forms.CheckBox
        Get
            Return chk_기사_콜과거순서로만보기
        End Get
    End Property
    Friend Function GetAccountNameComboBox() As System.Windows.Forms.ComboBox
        Return AccountNameComboBox
    End Function
    Friend Function GetCheckBox03() As System.Windows.Forms.CheckBox
        Return CheckBox03
    End Function
    Friend Function GetAvailableCheckBox() As System.Windows.Forms.CheckBox
        Return AvailableCheckBox
    End Function
    Friend Function GetFirstCheckBox() As System.Windows.Forms.CheckBox
        Return FirstCheckBox
    End Function
    Friend Function GetComboBox1() As System.Windows.Forms.ComboBox
        Return CMB_기사인증_체류구분
    End Function
    Friend Function GetCheckBox01() As System.Windows.Forms.CheckBox
        Return CheckBox01
    End Function
    Friend Function GetCheckBox02() As System.Windows.Forms.CheckBox
        Return CheckBox02
    End Function
    Friend Function GetFilterComboBox() As System.Windows.Forms.ComboBox
        Return FilterComboBox
    End Function
    Friend Sub SetFilterComboBox(value As System.Windows.Forms.ComboBox)
        FilterComboBox = value
    End Sub
    Friend Function GetTextBox1() As System.Windows.Forms.TextBox
        Return TextBox1
    End Function
    Friend Function GetTextBox08() As System.Windows.Forms.TextBox
        Return TextBox08
    End Function
    Friend Function GetComboBox2() As System.Windows.Forms.ComboBox
        Return CMB_기사인증_체류코드
    End Function
    Friend Function GetDriverIdTextBox() As System.Windows.Forms.TextBox
        Return DriverIdTextBox
    End Function
    Friend Function GetDayTextBox() As System.Windows.Forms.TextBox
        Return DayTextBox
    End Function
    Friend Function GetTechnicianComboBox() As System.Windows.Forms.ComboBox
        Return TechnicianComboBox
    End Function
    Friend Function GetExpiredCheckBox2() As System.Windows.Forms.CheckBox
        Return ExpiredCheckBox2
    End Function
    Friend Function GetCheckBox10() As System.Windows.Forms.CheckBox
        Return CheckBox10
    End Function
    Friend Function GetNumberInput1() As NumberInputControl.NumberInput
        Return NumberInput1
    End Function
    Friend Function GetContentPanel() As System.Windows.Forms.Panel
        Return ContentPanel
    End Function
    Friend Function GetCheckBox102() As System.Windows.Forms.CheckBox
        Return CheckBox102
    End Function
    Friend Function GetCheckBox92() As System.Windows.Forms.CheckBox
        Return CheckBox92
    End Function
    Friend Function GetTextBox07() As System.Windows.Forms.TextBox
        Return TextBox07
    End Function
    Friend Function GetTabControl01() As System.Windows.Forms.TabControl
        Return tab_기사_설정
    End Function
    Friend Function GetJobLabel() As System.Windows.Forms.Label
        Return JobLabel
    End Function
    Friend Function GetAltInputControl() As System.Windows.Forms.TextBox
        Return AltInputControl
    End Function
    Friend Function GetAgeInput() As NumberInputControl.NumberInput
        Return AgeInput
    End Function
    Friend Function GetDestinationDistanceCheckBox() As System.Windows.Forms.CheckBox
        Return DestinationDistanceCheckBox
    End Function
    Friend Function GetCheckBox8() As System.Windows.Forms.CheckBox
        Return CheckBox8
    End Function
    Friend Function GetMonthComboBox() As System.Windows.Forms.ComboBox
        Return MonthComboBox
    End Function
    Friend Function GetKeywordTextBox() As System.Windows.Forms.TextBox
        Return KeywordTextBox
    End Function
    Friend Function GetReportCheckBox() As System.Windows.Forms.CheckBox
        Return ReportCheckBox
    End Function
    Friend Function GetQuantityInput() As NumberInputControl.NumberInput
        Return QuantityInput
    End Function
    Friend Function GetStatusComboBox2() As System.Windows.Forms.ComboBox
        Return StatusComboBox2
    End Function
    Friend Function GetShowAllCheckBox() As System.Windows.Forms.CheckBox
        Return ShowAllCheckBox
    End Function
    Friend Function GetTeamComboBox() As System.Windows.Forms.ComboBox
        Return TeamComboBox
    End Function
    Friend Function GetYearComboBox() As System.Windows.Forms.ComboBox
        Return YearComboBox
    End Function
    Friend Function GetPageLabel() As System.Windows.Forms.PictureBox
        Return PageLabelControl
    End Function
    Friend Function GetTechnicianGrid() As System.Windows.Forms.DataGridView
        Return DBG_대리점리스트
    End Function
    Friend Function GetMemoTextBox() As System.Windows.Forms.TextBox
        Return MemoTextBox
    End Function
    Friend Function GetTechnicianCombo() As System.Windows.Forms.ComboBox
        Return TechnicianCombo
    End Function
    Friend Function GetBirthDateBox() As System.Windows.Forms.MaskedTextBox
        Return BirthDateBox
    End Function
    Friend Sub SetBirthDateBox(value As System.Windows.Forms.MaskedTextBox)
        BirthDateBox = value
    End Sub
    Friend Function GetTextBox2() As System.Windows.Forms.TextBox
        Return TextBox2
    End Function
    Friend Function GetCheckBox12() As System.Windows.Forms.CheckBox
        Return CheckBox12
    End Function
    Friend Function GetWifiCheckBox() As System.Windows.Forms.CheckBox
        Return Chk_기사와이파이사용여부
    End Function
    Friend Function GetCategoryComboBox() As System.Windows.Forms.ComboBox
        Return CategoryComboBox
    End Function
    Friend Function GetNameTextBox2() As System.Windows.Forms.TextBox
        Return NameTextBox2
    End Function
    Friend Function GetSearchTextBox3() As System.Windows.Forms.TextBox
        Return SearchTextBox3
    End Function
    Friend Function GetSkillComboBox() As System.Windows.Forms.ComboBox
        Return SkillComboBox
    End Function
    Friend Function GetCheckBox112() As System.Windows.Forms.CheckBox
        Return CHK_지역지사_기사보기고정
    End Function
    Friend Function GetMissingCallList() As System.Windows.Forms.TextBox
        Return MissingCallList
    End Function
    Friend Function GetHoursInput() As NumberInputControl.NumberInput
        Return HoursInput
    End Function
    Friend Function GetTextBox06() As System.Windows.Forms.TextBox
        Return TextBox06
    End Function
    Friend Function GetCheckBox5() As System.Windows.Forms.CheckBox
        Return CheckBox5
    End Function
    Friend Function GetCheckBox7() As System.Windows.Forms.CheckBox
        Return CheckBox7
    End Function
    Friend Function GetCheckBox6() As System.Windows.Forms.CheckBox
        Return CheckBox6
    End Function
    Friend Function GetAgencyNameTextBox() As System.Windows.Forms.TextBox
        Return AgencyNameTextBox
    End Function
    Friend Function GetCompanyLabel() As System.Windows.Forms.Label
        Return CompanyLabel
    End Function
    Friend Function GetPhoneTextBox() As System.Windows.Forms.TextBox
        Return PhoneTextBox
    End Function
    Friend Function GetSecondNumberInput() As NumberInputControl.NumberInput
        Return txt_요금시작1
    End Function
    Friend Function GetFifthNumberInput() As NumberInputControl.NumberInput
        Return txt_요금종료1
    End Function
    Friend Function GetFourthNumberInput() As NumberInputControl.NumberInput
        Return txt_요금차감1
    End Function
    Friend Function GetSixthNumberInput() As NumberInputControl.NumberInput
        Return txt_요금시작2
    End Function
    Friend Function GetFirstNumberInput() As NumberInputControl.NumberInput
        Return txt_요금종료2
    End Function
    Friend Function GetThirdNumberInput() As NumberInputControl.NumberInput
        Return txt_요금차감2
    End Function
    Friend Function GetCheckBox2() As System.Windows.Forms.CheckBox
        Return CheckBox2
    End Function
    Friend Function GetPrintCheckBox() As System.Windows.Forms.CheckBox
        Return PrintCheckBox
    End Function
    Friend Function GetCheckBox11() As System.Windows.Forms.CheckBox
        Return CheckBox11
    End Function
    Friend Function GetSummaryLabel() As System.Windows.Forms.PictureBox
        Return SummaryLabel
    End Function
    Friend Function GetReasonLabel() As System.Windows.Forms.PictureBox
        Return ReasonLabel
    End Function
    Friend Function GetPhoneLabel3() As System.Windows.Forms.PictureBox
        Return PhoneLabel3
    End Function
    Friend Function GetAgeLabel() As System.Windows.Forms.PictureBox
        Return AgeLabel
    End Function
    Friend Function GetCountLabel3() As System.Windows.Forms.PictureBox
        Return CountLabel3
    End Function
    Friend Function GetExpiryLabel() As System.Windows.Forms.PictureBox
        Return ExpiryLabel
    End Function
    Friend Function GetWeekendLabel() As System.Windows.Forms.PictureBox
        Return WeekendLabel
    End Function
    Friend Function GetRemarksTextBox() As System.Windows.Forms.TextBox
        Return RemarksTextBox
    End Function
    Friend Function GetUserTypePanel() As System.Windows.Forms.Panel
        Return UserTypePanel
    End Function
    Friend Function GetDetailGrid() As System.Windows.Forms.DataGridView
        Return DBG_리스트_대리점
    End Function
    Friend Function GetRegistrantIdTextBox() As System.Windows.Forms.TextBox
        Return RegistrantIdTextBox
    End Function
    Friend Function GetNoteTextBox() As System.Windows.Forms.TextBox
        Return NoteTextBox
    End Function
    Friend Function GetDiscountInput() As NumberInputControl.NumberInput
        Return DiscountInput
    End Function
    Friend Function GetTaxInput() As NumberInputControl.NumberInput
        Return TaxInput
    End Function
    Friend Function GetRateInput() As NumberInputControl.NumberInput
        Return RateInput
    End Function
    Friend Function GetCountInput() As NumberInputControl.NumberInput
        Return CountInput
    End Function
    Friend Function GetEighthNumberInput() As NumberInputControl.NumberInput
        Return EighthNumberInput
    End Function
    Friend Function GetSeventhNumberInput() As NumberInputControl.NumberInput
        Return SeventhNumberInput
    End Function
    Friend Function GetNumberInput() As NumberInputControl.NumberInput
        Return NumberInput
    End Function
    Friend Function GetTextBox05() As System.Windows.Forms.TextBox
        Return TextBox05
    End Function
    Friend Function GetTextBox04() As System.Windows.Forms.TextBox
        Return TextBox04
    End Function
    Friend Function GetTextBox02() As System.Windows.Forms.TextBox
        Return TextBox02
    End Function
    Friend Function GetTextBox03() As System.Windows.Forms.TextBox
        Return TextBox03
    End Function
    Friend Function GetEmailLabel2() As System.Windows.Forms.Label
        Return EmailLabel2
    End Function
    Friend Function GetCheckBox32() As System.Windows.Forms.CheckBox
        Return CheckBox32
    End Function
    Friend Function GetPostalTextBox() As System.Windows.Forms.TextBox
        Return PostalTextBox
    End Function
    Friend Function GetCheckBox82() As System.Windows.Forms.CheckBox
        Return CheckBox82
    End Function
    Friend Function GetCheckBox4() As System.Windows.Forms.CheckBox
        Return CheckBox4
    End Function
    Friend Function GetCheckBox72() As System.Windows.Forms.CheckBox
        Return CheckBox72
    End Function
    Friend Function GetCheckBox22() As System.Windows.Forms.CheckBox
        Return CheckBox22
    End Function
    Friend Function GetCheckBox62() As System.Windows.Forms.CheckBox
        Return CheckBox62
    End Function
    Friend Function GetCheckBox3() As System.Windows.Forms.CheckBox
        Return CheckBox3
    End Function
    Friend Function GetCheckBox52() As System.Windows.Forms.CheckBox
        Return CheckBox52
    End Function
    Friend Function GetCheckBox13() As System.Windows.Forms.CheckBox
        Return CheckBox13
    End Function
    Friend Function GetCheckBox9() As System.Windows.Forms.CheckBox
        Return CheckBox9
    End Function
    Friend Function GetCheckBox42() As System.Windows.Forms.CheckBox
        Return CheckBox42
    End Function
    Friend Function GetPriceInput() As NumberInputControl.NumberInput
        Return PriceInput
    End Function
    Friend Function GetEighteenthLabel() As System.Windows.Forms.Label
        Return EighteenthLabel
    End Function
    Friend Function GetSeventeenthLabel() As System.Windows.Forms.Label
        Return SeventeenthLabel
    End Function
    Friend Function GetCloseButton4() As System.Windows.Forms.Button
        Return CloseButton4
    End Function
    Friend Function GetAgencySearchTextBox() As System.Windows.Forms.TextBox
        Return AgencySearchTextBox
    End Function
    Friend Function GetGroupBox01() As System.Windows.Forms.TextBox
        Return GroupBox01
    End Function
    Friend Function GetBirthDateLabel() As System.Windows.Forms.Label
        Return BirthDateLabel
    End Function
    Friend Function GetStoreBalanceLabel() As System.Windows.Forms.Label
        Return StoreBalanceLabel
    End Function
    Friend Function GetPenaltyPanel() As System.Windows.Forms.Panel
        Return PenaltyPanel
    End Function
    Friend Function GetSharedIdTextBox() As System.Windows.Forms.TextBox
        Return SharedIdTextBox
    End Function
    Friend Function GetResidentNumberTextBox() As System.Windows.Forms.TextBox
        Return ResidentNumberTextBox
    End Function
    Friend Function GetListPanel2() As System.Windows.Forms.Panel
        Return ListPanel2
    End Function
    Friend Function GetCashCallExcludeCheckBox() As System.Windows.Forms.CheckBox
        Return CashCallExcludeCheckBox
    End Function
    Friend Function GetLongDistanceLimitCheckBox() As System.Windows.Forms.CheckBox
        Return LongDistanceLimitCheckBox
    End Function
    Friend Function GetContactDisplayCheckBox() As System.Windows.Forms.CheckBox
        Return ContactDisplayCheckBox
    End Function
    Friend Function GetAdvertisingCheckBox() As System.Windows.Forms.CheckBox
        Return AdvertisingCheckBox
    End Function
    Friend Function GetWageInput() As NumberInputControl.NumberInput
        Return num_대리점포인트유지잔액
    End Function
    Friend Function GetDeliveryMemoTextBox() As System.Windows.Forms.TextBox
        Return DeliveryMemoTextBox
    End Function
    Friend Function GetPanel22() As System.Windows.Forms.Panel
        Return Panel22
    End Function
    Friend Function GetSaveButton3() As System.Windows.Forms.Button
        Return SaveButton3
    End Function
    Friend Function GetDriverNameBox() As System.Windows.Forms.TextBox
        Return DriverNameBox
    End Function
    Friend Function GetDateMaskedBox() As System.Windows.Forms.MaskedTextBox
        Return DateMaskedBox
    End Function
    Friend Function GetActionPanel() As System.Windows.Forms.Panel
        Return ActionPanel
    End Function
    Friend Function GetComboBox() As System.Windows.Forms.ComboBox
        Return ComboBox
    End Function
    Friend Function GetCancelButton() As System.Windows.Forms.Button
        Return CancelButton
    End Function
    Friend Function GetDeleteButton3() As System.Windows.Forms.Button
        Return DeleteButton3
    End Function
    Friend Function GetFirstButton() As System.Windows.Forms.Button
        Return FirstButton
    End Function
    Friend Function GetExtraComboBox1() As System.Windows.Forms.ComboBox
        Return ExtraComboBox1
    End Function
    Friend Function GetExtraComboBox2() As System.Windows.Forms.ComboBox
        Return ExtraComboBox2
    End Function
    Friend Function GetTextBox() As System.Windows.Forms.TextBox
        Return TextBox
    End Function
    Friend Function GetInputPanel() As System.Windows.Forms.Panel
        Return InputPanel
    End Function
    Friend Function GetDistanceLimitCountInput() As NumberInputControl.NumberInput
        Return DistanceLimitCountInput
    End Function
    Friend Function GetFareSettlementControl() As System.Windows.Forms.TextBox
        Return FareSettlementControl
    End Function
    Friend Function GetCenterComboBox() As System.Windows.Forms.ComboBox
        Return CenterComboBox
    End Function
    Friend Function GetMobileTextBox() As System.Windows.Forms.TextBox
        Return MobileTextBox
    End Function
    Friend Function GetHomePhoneTextBox() As System.Windows.Forms.TextBox
        Return HomePhoneTextBox
    End Function
    Friend Function GetAddress2TextBox() As System.Windows.Forms.TextBox
        Return Address2TextBox
    End Function
    Friend Function GetOfficeNameTextBox() As System.Windows.Forms.TextBox
        Return OfficeNameTextBox
    End Function
    Friend Function GetAreaTextBox() As System.Windows.Forms.TextBox
        Return AreaTextBox
    End Function
    Friend Function GetDeptCodeTextBox() As System.Windows.Forms.TextBox
        Return DeptCodeTextBox
    End Function
    Friend Function GetRemarkLabel2() As System.Windows.Forms.Label
        Return RemarkLabel2
    End Function
    Friend Function GetPrepaidFeeTextBox() As System.Windows.Forms.TextBox
        Return PrepaidFeeTextBox
    End Function
    Friend Function GetSettlementRateTextBox() As System.Windows.Forms.TextBox
        Return SettlementRateTextBox
    End Function
    Friend Function GetDetailPanel() As System.Windows.Forms.Panel
        Return DetailPanel
    End Function
    Friend Function GetNameLabel() As System.Windows.Forms.Label
        Return NameLabel
    End Function
    Friend Function GetAddressLabel() As System.Windows.Forms.Label
        Return AddressLabel
    End Function
    Friend Function GetDeleteButton() As System.Windows.Forms.Button
        Return DeleteButton
    End Function
    Friend Function GetStatusComboBox() As System.Windows.Forms.ComboBox
        Return StatusComboBox
    End Function
    Friend Function GetSearchTextBox() As System.Windows.Forms.TextBox
        Return SearchTextBox
    End Function
    Friend Function GetRetiredCheckBox() As System.Windows.Forms.CheckBox
        Return RetiredCheckBox
    End Function
    Friend Function GetNameTextBox() As System.Windows.Forms.TextBox
        Return NameTextBox
    End Function
    Friend Function GetSearchTextBox2() As System.Windows.Forms.TextBox
        Return SearchTextBox2
    End Function
    Friend Function GetAmountInput() As NumberInputControl.NumberInput
        Return AmountInput
    End Function
    Friend Function GetHeaderLabel() As System.Windows.Forms.Label
        Return HeaderLabel
    End Function
    Friend Function GetLicenseLabel() As System.Windows.Forms.Label
        Return LicenseLabel
    End Function
    Friend Function GetGradeComboBox() As System.Windows.Forms.ComboBox
        Return GradeComboBox
    End Function
    Friend Function GetActiveCheckBox() As System.Windows.Forms.CheckBox
        Return ActiveCheckBox
    End Function
    Friend Function GetRegionComboBox() As System.Windows.Forms.ComboBox
        Return RegionComboBox
    End Function
    Friend Function GetCheckBox1() As System.Windows.Forms.CheckBox
        Return CheckBox1
    End Function
    Friend Function GetLabel8() As System.Windows.Forms.Label
        Return Label8
    End Function
    Friend Function GetMessageSendAllowedCheckBox() As System.Windows.Forms.CheckBox
        Return MessageSendAllowedCheckBox
    End Function
    Friend Function GetPanel2() As System.Windows.Forms.Panel
        Return Panel2
    End Function
    Friend Function GetRemainingTimeOrderCheckBox() As System.Windows.Forms.CheckBox
        Return RemainingTimeOrderCheckBox
    End Function
    Friend Function GetLicenseCheckBox() As System.Windows.Forms.CheckBox
        Return LicenseCheckBox
    End Function
    Friend Function GetLabel10() As System.Windows.Forms.Label
        Return Label10
    End Function

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.txt_기사_검색내용 = New System.Windows.Forms.TextBox()
        Me.btn_기사_검색 = New System.Windows.Forms.Button()
        Me.btn_기사_기사전체선택 = New System.Windows.Forms.Button()
        Me.chk_기사_콜과거순서로만보기 = New System.Windows.Forms.CheckBox()
        Me.chk_기사_전체기사콜보기 = New System.Windows.Forms.CheckBox()
        Me.CHK_기사_기사픽업강제여부 = New System.Windows.Forms.CheckBox()
        Me.btn_기사_콜지연시간기록 = New System.Windows.Forms.Button()
        Me.dbg_기사_배달원관리 = New System.Windows.Forms.DataGridView()
        Me.기사_선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Pic_기사_종료 = New System.Windows.Forms.PictureBox()
        Me.Pic_기사_엑셀 = New System.Windows.Forms.PictureBox()
        Me.Pic_기사_삭제 = New System.Windows.Forms.PictureBox()
        Me.Pic_기사_저장 = New System.Windows.Forms.PictureBox()
        Me.Pic_기사_신규 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Chk_기사와이파이사용여부 = New System.Windows.Forms.CheckBox()
        Me.P_기사메세지전송허용 = New System.Windows.Forms.Panel()
        Me.CHK_기사메세지전송허용 = New System.Windows.Forms.CheckBox()
        Me.btn_기사_이름변경 = New System.Windows.Forms.Button()
        Me.lab__기사_성명 = New System.Windows.Forms.Label()
        Me.P_기사정보 = New System.Windows.Forms.Panel()
        Me.분2 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.N_기사인증_기사_근무종료분 = New System.Windows.Forms.NumericUpDown()
        Me.N_기사인증_기사_근무시작분 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.N_기사인증_기사_근무종료시 = New System.Windows.Forms.NumericUpDown()
        Me.N_기사인증_기사_근무시작시 = New System.Windows.Forms.NumericUpDown()
        Me.msk_기사인증_기사_입사일 = New System.Windows.Forms.MaskedTextBox()
        Me.Cmb_기사인증_기사_차량번호 = New System.Windows.Forms.ComboBox()
        Me.Cmb_기사인증_기사_배달통사이즈 = New System.Windows.Forms.ComboBox()
        Me.Lab_기사_입사일 = New System.Windows.Forms.Label()
        Me.lab_기사_생년월일 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lab_기사_배달통유무 = New System.Windows.Forms.Label()
        Me.lab_기사_근무시간 = New System.Windows.Forms.Label()
        Me.LAB_기사_휴무일 = New System.Windows.Forms.Label()
        Me.txt_기사인증_기사_휴무일 = New System.Windows.Forms.TextBox()
        Me.tab_기사_설정 = New System.Windows.Forms.TabControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_배정취소허용초 = New System.Windows.Forms.Button()
        Me.btn_기사_원클릭_가배정허용시간 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CHK_콜남은시간순서로보기 = New System.Windows.Forms.CheckBox()
        Me.btn_대리점포인트유지잔액_저장 = New System.Windows.Forms.Button()
        Me.num_대리점포인트유지잔액 = New NumberInputControl.NumberInput()
        Me.btn_기사인증_주의사항확인 = New System.Windows.Forms.Button()
        Me.CMB_기사인증_체류코드 = New System.Windows.Forms.ComboBox()
        Me.CMB_기사인증_체류구분 = New System.Windows.Forms.ComboBox()
        Me.CHK_지역지사_기사보기고정 = New System.Windows.Forms.CheckBox()
        Me.Btn_기사배달시간일괄설정 = New System.Windows.Forms.Button()
        Me.Btn_선택기사_강제로그아웃 = New System.Windows.Forms.Button()
        Me.Btn_전체기사_강제로그아웃 = New System.Windows.Forms.Button()
        Me.txt_요금종료2 = New NumberInputControl.NumberInput()
        Me.txt_요금시작1 = New NumberInputControl.NumberInput()
        Me.txt_요금차감2 = New NumberInputControl.NumberInput()
        Me.txt_요금차감1 = New NumberInputControl.NumberInput()
        Me.txt_요금종료1 = New NumberInputControl.NumberInput()
        Me.txt_요금시작2 = New NumberInputControl.NumberInput()
        Me.btn_설정저장_원투터치 = New System.Windows.Forms.Button()
        Me.B04_기사시간변경 = New System.Windows.Forms.Label()
        Me.B03_비관리업소콜당차감 = New System.Windows.Forms.Label()
        Me.B02_차감유형 = New System.Windows.Forms.Label()
        Me.B_txt_기사_비관리업소콜당차감 = New System.Windows.Forms.TextBox()
        Me.B_txt_기사_퀵심부름차감금액 = New System.Windows.Forms.TextBox()
        Me.B_cmb_기사_Penalty = New System.Windows.Forms.ComboBox()
        Me.B_lab_콜표시지연초 = New System.Windows.Forms.Label()
        Me.B_cmb_기사_콜갯수 = New System.Windows.Forms.ComboBox()
        Me.B_num_기사_초지연시간공유 = New NumberInputControl.NumberInput()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.B_cmb_기사_비관리업소콜당차감 = New System.Windows.Forms.ComboBox()
        Me.B_cmb_기사_퀵심부름차감유형 = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Btn_전체선택 = New System.Windows.Forms.Button()
        Me.btn_변경취소 = New System.Windows.Forms.Button()
        Me.Btn_선택항목_일괄변경 = New System.Windows.Forms.Button()
        Me.B01_콜차감변경 = New System.Windows.Forms.Label()
        Me.B_txt_기사_계약금액 = New System.Windows.Forms.TextBox()
        Me.B_txt_기사_일차감 = New TextBoxHint()
        Me.B_cmb_기사_배달대행차감유형 = New System.Windows.Forms.ComboBox()
        Me.B08_목적지변경 = New System.Windows.Forms.Label()
        Me.B_CHK_기사_목적지_변경허용 = New System.Windows.Forms.CheckBox()
        Me.B_CHK_기사원천징수사용여부 = New System.Windows.Forms.CheckBox()
        Me.CHK_POS연동대기보기 = New System.Windows.Forms.CheckBox()
        Me.CHK_완료콜안보이기 = New System.Windows.Forms.CheckBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Btn_기사인증_기사신상_바로저장 = New System.Windows.Forms.Button()
        Me.cmb서버선택 = New System.Windows.Forms.ComboBox()
        Me.DBG_대리점리스트 = New System.Windows.Forms.DataGridView()
        Me.DBG_리스트_대리점 = New System.Windows.Forms.DataGridView()
        Me.L_기사사용여부 = New System.Windows.Forms.Label()
        Me.L_배차전상세주소보기 = New System.Windows.Forms.Label()
        Me.L_배차거부허용 = New System.Windows.Forms.Label()
        Me.L_카드결제여부 = New System.Windows.Forms.Label()
        Me.L_목적지변경가능 = New System.Windows.Forms.Label()
        Me.L_기사반경설정 = New System.Windows.Forms.Label()
        Me.L_콜잡기지연 = New System.Windows.Forms.Label()
        Me.L_기사상점충전 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L_배달금액자동충전 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_콜보기지연 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lab_상점_el30 = New System.Windows.Forms.Label()
        Me.CMB_배차가능콜수 = New System.Windows.Forms.ComboBox()
        Me.txt_배차가능콜수 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.num_기사_전체기사_콜보기지연 = New NumberInputControl.NumberInput()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.LS_사용 = New System.Windows.Forms.Label()
        Me.LS_가능 = New System.Windows.Forms.Label()
        Me.LS_중지 = New System.Windows.Forms.Label()
        Me.LS_미사용 = New System.Windows.Forms.Label()
        Me.LS_불가 = New System.Windows.Forms.Label()
        Me.SubtitleLabel2 = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.L_기사시간변경 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_기사신규 = New System.Windows.Forms.Button()
        Me.Btn_기사엑셀 = New System.Windows.Forms.Button()
        Me.Btn_기사삭제 = New System.Windows.Forms.Button()
        Me.Btn_기사저장 = New System.Windows.Forms.Button()
        Me.Btn_종료 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Btn_출금계좌등록_저장 = New System.Windows.Forms.Button()
        Me.AccountNameComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckBox03 = New System.Windows.Forms.CheckBox()
        Me.AvailableCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.CheckBox02 = New System.Windows.Forms.CheckBox()
        Me.FilterComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox08 = New System.Windows.Forms.TextBox()
        Me.DriverIdTextBox = New System.Windows.Forms.TextBox()
        Me.DayTextBox = New System.Windows.Forms.TextBox()
        Me.TechnicianComboBox = New System.Windows.Forms.ComboBox()
        Me.ExpiredCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.NumberInput1 = New NumberInputControl.NumberInput()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.TextBox07 = New System.Windows.Forms.TextBox()
        Me.JobLabel = New System.Windows.Forms.Label()
        Me.AltInputControl = New System.Windows.Forms.TextBox()
        Me.AgeInput = New NumberInputControl.NumberInput()
        Me.DestinationDistanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.MonthComboBox = New System.Windows.Forms.ComboBox()
        Me.KeywordTextBox = New System.Windows.Forms.TextBox()
        Me.ReportCheckBox = New System.Windows.Forms.CheckBox()
        Me.QuantityInput = New NumberInputControl.NumberInput()
        Me.StatusComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ShowAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.TeamComboBox = New System.Windows.Forms.ComboBox()
        Me.YearComboBox = New System.Windows.Forms.ComboBox()
        Me.PageLabelControl = New System.Windows.Forms.PictureBox()
        Me.MemoTextBox = New System.Windows.Forms.TextBox()
        Me.TechnicianCombo = New System.Windows.Forms.ComboBox()
        Me.BirthDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.ListPanel = New System.Windows.Forms.Panel()
        Me.NameTextBox2 = New System.Windows.Forms.TextBox()
        Me.SearchTextBox3 = New System.Windows.Forms.TextBox()
        Me.SkillComboBox = New System.Windows.Forms.ComboBox()
        Me.MissingCallList = New System.Windows.Forms.TextBox()
        Me.기사입력_기사아이디 = New System.Windows.Forms.TextBox()
        Me.D_btn_배달원수정 = New System.Windows.Forms.Button()
        Me.HoursInput = New NumberInputControl.NumberInput()
        Me.TextBox06 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.AgencyNameTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyLabel = New System.Windows.Forms.Label()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.PrintCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.SummaryLabel = New System.Windows.Forms.PictureBox()
        Me.ReasonLabel = New System.Windows.Forms.PictureBox()
        Me.PhoneLabel3 = New System.Windows.Forms.PictureBox()
        Me.AgeLabel = New System.Windows.Forms.PictureBox()
        Me.CountLabel3 = New System.Windows.Forms.PictureBox()
        Me.ExpiryLabel = New System.Windows.Forms.PictureBox()
        Me.WeekendLabel = New System.Windows.Forms.PictureBox()
        Me.RemarksTextBox = New System.Windows.Forms.TextBox()
        Me.기사입력_상세주소 = New System.Windows.Forms.TextBox()
        Me.제일_범위수정거부 = New System.Windows.Forms.CheckBox()
        Me.UserTypePanel = New System.Windows.Forms.Panel()
        Me.RegistrantIdTextBox = New System.Windows.Forms.TextBox()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.DiscountInput = New NumberInputControl.NumberInput()
        Me.TaxInput = New NumberInputControl.NumberInput()
        Me.RateInput = New NumberInputControl.NumberInput()
        Me.CountInput = New NumberInputControl.NumberInput()
        Me.EighthNumberInput = New NumberInputControl.NumberInput()
        Me.SeventhNumberInput = New NumberInputControl.NumberInput()
        Me.NumberInput = New NumberInputControl.NumberInput()
        Me.TextBox05 = New System.Windows.Forms.TextBox()
        Me.TextBox04 = New System.Windows.Forms.TextBox()
        Me.TextBox02 = New System.Windows.Forms.TextBox()
        Me.TextBox03 = New System.Windows.Forms.TextBox()
        Me.기사_대리점 = New System.Windows.Forms.ComboBox()
        Me.EmailLabel2 = New System.Windows.Forms.Label()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PostalTextBox = New System.Windows.Forms.TextBox()
        Me.CheckBox82 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.기사_콜지연시간_내용기록하기 = New System.Windows.Forms.CheckBox()
        Me.PriceInput = New NumberInputControl.NumberInput()
        Me.EighteenthLabel = New System.Windows.Forms.Label()
        Me.SeventeenthLabel = New System.Windows.Forms.Label()
        Me.CloseButton4 = New System.Windows.Forms.Button()
        Me.WorkPanel = New System.Windows.Forms.Panel()
        Me.AgencySearchTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox01 = New System.Windows.Forms.TextBox()
        Me.BirthDateLabel = New System.Windows.Forms.Label()
        Me.StoreBalanceLabel = New System.Windows.Forms.Label()
        Me.기사_사용함 = New System.Windows.Forms.CheckBox()
        Me.기사_사용안함 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.CB_선택기사_엑셀잔액_TextBox = New System.Windows.Forms.TextBox()
        Me.PenaltyPanel = New System.Windows.Forms.Panel()
        Me.SharedIdTextBox = New System.Windows.Forms.TextBox()
        Me.ResidentNumberTextBox = New System.Windows.Forms.TextBox()
        Me.기사입력_기사번호 = New System.Windows.Forms.TextBox()
        Me.기사입력_가입일시 = New System.Windows.Forms.TextBox()
        Me.기사입력_기사명 = New System.Windows.Forms.TextBox()
        Me.기사입력_입사일시 = New System.Windows.Forms.TextBox()
        Me.기사입력_관리센터 = New System.Windows.Forms.TextBox()
        Me.기사입력_총무확인일시 = New System.Windows.Forms.TextBox()
        Me.기사입력_총무확인내용 = New System.Windows.Forms.TextBox()
        Me.기사입력_탁송가능 = New System.Windows.Forms.TextBox()
        Me.ListPanel2 = New System.Windows.Forms.Panel()
        Me.CashCallExcludeCheckBox = New System.Windows.Forms.CheckBox()
        Me.LongDistanceLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.ContactDisplayCheckBox = New System.Windows.Forms.CheckBox()
        Me.AdvertisingCheckBox = New System.Windows.Forms.CheckBox()
        Me.DeliveryMemoTextBox = New System.Windows.Forms.TextBox()
        Me.기사콜지연시간_내용기록_옵션 = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.AuxiliaryControl = New System.Windows.Forms.Panel()
        Me.SaveButton3 = New System.Windows.Forms.Button()
        Me.DriverNameBox = New System.Windows.Forms.TextBox()
        Me.DateMaskedBox = New System.Windows.Forms.MaskedTextBox()
        Me.ActionPanel = New System.Windows.Forms.Panel()
        Me.ComboBox = New System.Windows.Forms.ComboBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.DeleteButton3 = New System.Windows.Forms.Button()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.chkPrimaryOption = New System.Windows.Forms.CheckBox()
        Me.chkSecondaryOption = New System.Windows.Forms.CheckBox()
        Me.OptionComboBox = New System.Windows.Forms.ComboBox()
        Me.BankFeeInput = New NumberInputControl.NumberInput()
        Me.ComboBox01 = New System.Windows.Forms.ComboBox()
        Me.ExtraComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ExtraComboBox2 = New System.Windows.Forms.ComboBox()
        Me.기사입력_비고내용 = New System.Windows.Forms.TextBox()
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.DistanceLimitCountInput = New NumberInputControl.NumberInput()
        Me.FareSettlementControl = New System.Windows.Forms.TextBox()
        Me.CenterComboBox = New System.Windows.Forms.ComboBox()
        Me.MobileTextBox = New System.Windows.Forms.TextBox()
        Me.HomePhoneTextBox = New System.Windows.Forms.TextBox()
        Me.Address2TextBox = New System.Windows.Forms.TextBox()
        Me.OfficeNameTextBox = New System.Windows.Forms.TextBox()
        Me.AreaTextBox = New System.Windows.Forms.TextBox()
        Me.DeptCodeTextBox = New System.Windows.Forms.TextBox()
        Me.RemarkLabel2 = New System.Windows.Forms.Label()
        Me.기사콜지연시간_분 = New NumberInputControl.NumberInput()
        Me.PrepaidFeeTextBox = New System.Windows.Forms.TextBox()
        Me.SettlementRateTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.txt_기사_검색내용.Name = "txt_기사_검색내용"
        Me.txt_기사_검색내용.Location = New System.Drawing.Point(8, 8)
        Me.txt_기사_검색내용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_기사_검색내용)
        Me.btn_기사_검색.Name = "btn_기사_검색"
        Me.btn_기사_검색.Text = "btn_기사_검색"
        Me.btn_기사_검색.Location = New System.Drawing.Point(198, 8)
        Me.btn_기사_검색.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사_검색)
        Me.btn_기사_기사전체선택.Name = "btn_기사_기사전체선택"
        Me.btn_기사_기사전체선택.Text = "btn_기사_기사전체선택"
        Me.btn_기사_기사전체선택.Location = New System.Drawing.Point(388, 8)
        Me.btn_기사_기사전체선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사_기사전체선택)
        Me.chk_기사_콜과거순서로만보기.Name = "chk_기사_콜과거순서로만보기"
        Me.chk_기사_콜과거순서로만보기.Text = "chk_기사_콜과거순서로만보기"
        Me.chk_기사_콜과거순서로만보기.Location = New System.Drawing.Point(578, 8)
        Me.chk_기사_콜과거순서로만보기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chk_기사_콜과거순서로만보기)
        Me.chk_기사_전체기사콜보기.Name = "chk_기사_전체기사콜보기"
        Me.chk_기사_전체기사콜보기.Text = "chk_기사_전체기사콜보기"
        Me.chk_기사_전체기사콜보기.Location = New System.Drawing.Point(768, 8)
        Me.chk_기사_전체기사콜보기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chk_기사_전체기사콜보기)
        Me.CHK_기사_기사픽업강제여부.Name = "CHK_기사_기사픽업강제여부"
        Me.CHK_기사_기사픽업강제여부.Text = "CHK_기사_기사픽업강제여부"
        Me.CHK_기사_기사픽업강제여부.Location = New System.Drawing.Point(958, 8)
        Me.CHK_기사_기사픽업강제여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_기사_기사픽업강제여부)
        Me.btn_기사_콜지연시간기록.Name = "btn_기사_콜지연시간기록"
        Me.btn_기사_콜지연시간기록.Text = "btn_기사_콜지연시간기록"
        Me.btn_기사_콜지연시간기록.Location = New System.Drawing.Point(8, 36)
        Me.btn_기사_콜지연시간기록.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사_콜지연시간기록)
        Me.기사_선택.Name = "기사_선택"
        Me.기사_선택.HeaderText = "기사_선택"
        Me.dbg_기사_배달원관리.Columns.Add(Me.기사_선택)
        Me.Pic_기사_종료.Name = "Pic_기사_종료"
        Me.Pic_기사_종료.Location = New System.Drawing.Point(198, 36)
        Me.Pic_기사_종료.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_기사_종료)
        Me.Pic_기사_엑셀.Name = "Pic_기사_엑셀"
        Me.Pic_기사_엑셀.Location = New System.Drawing.Point(388, 36)
        Me.Pic_기사_엑셀.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_기사_엑셀)
        Me.Pic_기사_삭제.Name = "Pic_기사_삭제"
        Me.Pic_기사_삭제.Location = New System.Drawing.Point(578, 36)
        Me.Pic_기사_삭제.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_기사_삭제)
        Me.Pic_기사_저장.Name = "Pic_기사_저장"
        Me.Pic_기사_저장.Location = New System.Drawing.Point(768, 36)
        Me.Pic_기사_저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_기사_저장)
        Me.Pic_기사_신규.Name = "Pic_기사_신규"
        Me.Pic_기사_신규.Location = New System.Drawing.Point(958, 36)
        Me.Pic_기사_신규.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Pic_기사_신규)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Location = New System.Drawing.Point(8, 64)
        Me.Panel6.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel6)
        Me.Chk_기사와이파이사용여부.Name = "Chk_기사와이파이사용여부"
        Me.Chk_기사와이파이사용여부.Text = "Chk_기사와이파이사용여부"
        Me.Chk_기사와이파이사용여부.Location = New System.Drawing.Point(198, 64)
        Me.Chk_기사와이파이사용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Chk_기사와이파이사용여부)
        Me.P_기사메세지전송허용.Name = "P_기사메세지전송허용"
        Me.P_기사메세지전송허용.Location = New System.Drawing.Point(388, 64)
        Me.P_기사메세지전송허용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_기사메세지전송허용)
        Me.CHK_기사메세지전송허용.Name = "CHK_기사메세지전송허용"
        Me.CHK_기사메세지전송허용.Text = "CHK_기사메세지전송허용"
        Me.CHK_기사메세지전송허용.Location = New System.Drawing.Point(578, 64)
        Me.CHK_기사메세지전송허용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_기사메세지전송허용)
        Me.btn_기사_이름변경.Name = "btn_기사_이름변경"
        Me.btn_기사_이름변경.Text = "btn_기사_이름변경"
        Me.btn_기사_이름변경.Location = New System.Drawing.Point(768, 64)
        Me.btn_기사_이름변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사_이름변경)
        Me.lab__기사_성명.Name = "lab__기사_성명"
        Me.lab__기사_성명.Text = "lab__기사_성명"
        Me.lab__기사_성명.Location = New System.Drawing.Point(958, 64)
        Me.lab__기사_성명.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab__기사_성명)
        Me.P_기사정보.Name = "P_기사정보"
        Me.P_기사정보.Location = New System.Drawing.Point(8, 92)
        Me.P_기사정보.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.P_기사정보)
        Me.분2.Name = "분2"
        Me.분2.Text = "분2"
        Me.분2.Location = New System.Drawing.Point(198, 92)
        Me.분2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.분2)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Label31"
        Me.Label31.Location = New System.Drawing.Point(388, 92)
        Me.Label31.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label31)
        Me.N_기사인증_기사_근무종료분.Name = "N_기사인증_기사_근무종료분"
        Me.N_기사인증_기사_근무종료분.Location = New System.Drawing.Point(578, 92)
        Me.N_기사인증_기사_근무종료분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_기사인증_기사_근무종료분)
        Me.N_기사인증_기사_근무시작분.Name = "N_기사인증_기사_근무시작분"
        Me.N_기사인증_기사_근무시작분.Location = New System.Drawing.Point(768, 92)
        Me.N_기사인증_기사_근무시작분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_기사인증_기사_근무시작분)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Label32"
        Me.Label32.Location = New System.Drawing.Point(958, 92)
        Me.Label32.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label32)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Label33"
        Me.Label33.Location = New System.Drawing.Point(8, 120)
        Me.Label33.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label33)
        Me.N_기사인증_기사_근무종료시.Name = "N_기사인증_기사_근무종료시"
        Me.N_기사인증_기사_근무종료시.Location = New System.Drawing.Point(198, 120)
        Me.N_기사인증_기사_근무종료시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_기사인증_기사_근무종료시)
        Me.N_기사인증_기사_근무시작시.Name = "N_기사인증_기사_근무시작시"
        Me.N_기사인증_기사_근무시작시.Location = New System.Drawing.Point(388, 120)
        Me.N_기사인증_기사_근무시작시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.N_기사인증_기사_근무시작시)
        Me.msk_기사인증_기사_입사일.Name = "msk_기사인증_기사_입사일"
        Me.msk_기사인증_기사_입사일.Location = New System.Drawing.Point(578, 120)
        Me.msk_기사인증_기사_입사일.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.msk_기사인증_기사_입사일)
        Me.Cmb_기사인증_기사_차량번호.Name = "Cmb_기사인증_기사_차량번호"
        Me.Cmb_기사인증_기사_차량번호.Location = New System.Drawing.Point(768, 120)
        Me.Cmb_기사인증_기사_차량번호.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Cmb_기사인증_기사_차량번호)
        Me.Cmb_기사인증_기사_배달통사이즈.Name = "Cmb_기사인증_기사_배달통사이즈"
        Me.Cmb_기사인증_기사_배달통사이즈.Location = New System.Drawing.Point(958, 120)
        Me.Cmb_기사인증_기사_배달통사이즈.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Cmb_기사인증_기사_배달통사이즈)
        Me.Lab_기사_입사일.Name = "Lab_기사_입사일"
        Me.Lab_기사_입사일.Text = "Lab_기사_입사일"
        Me.Lab_기사_입사일.Location = New System.Drawing.Point(8, 148)
        Me.Lab_기사_입사일.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Lab_기사_입사일)
        Me.lab_기사_생년월일.Name = "lab_기사_생년월일"
        Me.lab_기사_생년월일.Text = "lab_기사_생년월일"
        Me.lab_기사_생년월일.Location = New System.Drawing.Point(198, 148)
        Me.lab_기사_생년월일.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab_기사_생년월일)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Label34"
        Me.Label34.Location = New System.Drawing.Point(388, 148)
        Me.Label34.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label34)
        Me.lab_기사_배달통유무.Name = "lab_기사_배달통유무"
        Me.lab_기사_배달통유무.Text = "lab_기사_배달통유무"
        Me.lab_기사_배달통유무.Location = New System.Drawing.Point(578, 148)
        Me.lab_기사_배달통유무.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab_기사_배달통유무)
        Me.lab_기사_근무시간.Name = "lab_기사_근무시간"
        Me.lab_기사_근무시간.Text = "lab_기사_근무시간"
        Me.lab_기사_근무시간.Location = New System.Drawing.Point(768, 148)
        Me.lab_기사_근무시간.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.lab_기사_근무시간)
        Me.LAB_기사_휴무일.Name = "LAB_기사_휴무일"
        Me.LAB_기사_휴무일.Text = "LAB_기사_휴무일"
        Me.LAB_기사_휴무일.Location = New System.Drawing.Point(958, 148)
        Me.LAB_기사_휴무일.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LAB_기사_휴무일)
        Me.txt_기사인증_기사_휴무일.Name = "txt_기사인증_기사_휴무일"
        Me.txt_기사인증_기사_휴무일.Location = New System.Drawing.Point(8, 176)
        Me.txt_기사인증_기사_휴무일.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_기사인증_기사_휴무일)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Location = New System.Drawing.Point(198, 176)
        Me.Panel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel2)
        Me.btn_배정취소허용초.Name = "btn_배정취소허용초"
        Me.btn_배정취소허용초.Text = "btn_배정취소허용초"
        Me.btn_배정취소허용초.Location = New System.Drawing.Point(388, 176)
        Me.btn_배정취소허용초.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_배정취소허용초)
        Me.btn_기사_원클릭_가배정허용시간.Name = "btn_기사_원클릭_가배정허용시간"
        Me.btn_기사_원클릭_가배정허용시간.Text = "btn_기사_원클릭_가배정허용시간"
        Me.btn_기사_원클릭_가배정허용시간.Location = New System.Drawing.Point(578, 176)
        Me.btn_기사_원클릭_가배정허용시간.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사_원클릭_가배정허용시간)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.Location = New System.Drawing.Point(768, 176)
        Me.Label8.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label8)
        Me.CHK_콜남은시간순서로보기.Name = "CHK_콜남은시간순서로보기"
        Me.CHK_콜남은시간순서로보기.Text = "CHK_콜남은시간순서로보기"
        Me.CHK_콜남은시간순서로보기.Location = New System.Drawing.Point(958, 176)
        Me.CHK_콜남은시간순서로보기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_콜남은시간순서로보기)
        Me.btn_대리점포인트유지잔액_저장.Name = "btn_대리점포인트유지잔액_저장"
        Me.btn_대리점포인트유지잔액_저장.Text = "btn_대리점포인트유지잔액_저장"
        Me.btn_대리점포인트유지잔액_저장.Location = New System.Drawing.Point(8, 204)
        Me.btn_대리점포인트유지잔액_저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_대리점포인트유지잔액_저장)
        Me.num_대리점포인트유지잔액.Name = "num_대리점포인트유지잔액"
        Me.num_대리점포인트유지잔액.Location = New System.Drawing.Point(198, 204)
        Me.num_대리점포인트유지잔액.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.num_대리점포인트유지잔액)
        Me.btn_기사인증_주의사항확인.Name = "btn_기사인증_주의사항확인"
        Me.btn_기사인증_주의사항확인.Text = "btn_기사인증_주의사항확인"
        Me.btn_기사인증_주의사항확인.Location = New System.Drawing.Point(388, 204)
        Me.btn_기사인증_주의사항확인.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_기사인증_주의사항확인)
        Me.CMB_기사인증_체류코드.Name = "CMB_기사인증_체류코드"
        Me.CMB_기사인증_체류코드.Location = New System.Drawing.Point(578, 204)
        Me.CMB_기사인증_체류코드.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CMB_기사인증_체류코드)
        Me.CMB_기사인증_체류구분.Name = "CMB_기사인증_체류구분"
        Me.CMB_기사인증_체류구분.Location = New System.Drawing.Point(768, 204)
        Me.CMB_기사인증_체류구분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CMB_기사인증_체류구분)
        Me.CHK_지역지사_기사보기고정.Name = "CHK_지역지사_기사보기고정"
        Me.CHK_지역지사_기사보기고정.Text = "CHK_지역지사_기사보기고정"
        Me.CHK_지역지사_기사보기고정.Location = New System.Drawing.Point(958, 204)
        Me.CHK_지역지사_기사보기고정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_지역지사_기사보기고정)
        Me.Btn_기사배달시간일괄설정.Name = "Btn_기사배달시간일괄설정"
        Me.Btn_기사배달시간일괄설정.Text = "Btn_기사배달시간일괄설정"
        Me.Btn_기사배달시간일괄설정.Location = New System.Drawing.Point(8, 232)
        Me.Btn_기사배달시간일괄설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사배달시간일괄설정)
        Me.Btn_선택기사_강제로그아웃.Name = "Btn_선택기사_강제로그아웃"
        Me.Btn_선택기사_강제로그아웃.Text = "Btn_선택기사_강제로그아웃"
        Me.Btn_선택기사_강제로그아웃.Location = New System.Drawing.Point(198, 232)
        Me.Btn_선택기사_강제로그아웃.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_선택기사_강제로그아웃)
        Me.Btn_전체기사_강제로그아웃.Name = "Btn_전체기사_강제로그아웃"
        Me.Btn_전체기사_강제로그아웃.Text = "Btn_전체기사_강제로그아웃"
        Me.Btn_전체기사_강제로그아웃.Location = New System.Drawing.Point(388, 232)
        Me.Btn_전체기사_강제로그아웃.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_전체기사_강제로그아웃)
        Me.txt_요금종료2.Name = "txt_요금종료2"
        Me.txt_요금종료2.Location = New System.Drawing.Point(578, 232)
        Me.txt_요금종료2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금종료2)
        Me.txt_요금시작1.Name = "txt_요금시작1"
        Me.txt_요금시작1.Location = New System.Drawing.Point(768, 232)
        Me.txt_요금시작1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금시작1)
        Me.txt_요금차감2.Name = "txt_요금차감2"
        Me.txt_요금차감2.Location = New System.Drawing.Point(958, 232)
        Me.txt_요금차감2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금차감2)
        Me.txt_요금차감1.Name = "txt_요금차감1"
        Me.txt_요금차감1.Location = New System.Drawing.Point(8, 260)
        Me.txt_요금차감1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금차감1)
        Me.txt_요금종료1.Name = "txt_요금종료1"
        Me.txt_요금종료1.Location = New System.Drawing.Point(198, 260)
        Me.txt_요금종료1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금종료1)
        Me.txt_요금시작2.Name = "txt_요금시작2"
        Me.txt_요금시작2.Location = New System.Drawing.Point(388, 260)
        Me.txt_요금시작2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_요금시작2)
        Me.btn_설정저장_원투터치.Name = "btn_설정저장_원투터치"
        Me.btn_설정저장_원투터치.Text = "btn_설정저장_원투터치"
        Me.btn_설정저장_원투터치.Location = New System.Drawing.Point(578, 260)
        Me.btn_설정저장_원투터치.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_설정저장_원투터치)
        Me.B04_기사시간변경.Name = "B04_기사시간변경"
        Me.B04_기사시간변경.Text = "B04_기사시간변경"
        Me.B04_기사시간변경.Location = New System.Drawing.Point(768, 260)
        Me.B04_기사시간변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B04_기사시간변경)
        Me.B03_비관리업소콜당차감.Name = "B03_비관리업소콜당차감"
        Me.B03_비관리업소콜당차감.Text = "B03_비관리업소콜당차감"
        Me.B03_비관리업소콜당차감.Location = New System.Drawing.Point(958, 260)
        Me.B03_비관리업소콜당차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B03_비관리업소콜당차감)
        Me.B02_차감유형.Name = "B02_차감유형"
        Me.B02_차감유형.Text = "B02_차감유형"
        Me.B02_차감유형.Location = New System.Drawing.Point(8, 288)
        Me.B02_차감유형.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B02_차감유형)
        Me.B_txt_기사_비관리업소콜당차감.Name = "B_txt_기사_비관리업소콜당차감"
        Me.B_txt_기사_비관리업소콜당차감.Location = New System.Drawing.Point(198, 288)
        Me.B_txt_기사_비관리업소콜당차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_txt_기사_비관리업소콜당차감)
        Me.B_txt_기사_퀵심부름차감금액.Name = "B_txt_기사_퀵심부름차감금액"
        Me.B_txt_기사_퀵심부름차감금액.Location = New System.Drawing.Point(388, 288)
        Me.B_txt_기사_퀵심부름차감금액.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_txt_기사_퀵심부름차감금액)
        Me.B_cmb_기사_Penalty.Name = "B_cmb_기사_Penalty"
        Me.B_cmb_기사_Penalty.Location = New System.Drawing.Point(578, 288)
        Me.B_cmb_기사_Penalty.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_cmb_기사_Penalty)
        Me.B_lab_콜표시지연초.Name = "B_lab_콜표시지연초"
        Me.B_lab_콜표시지연초.Text = "B_lab_콜표시지연초"
        Me.B_lab_콜표시지연초.Location = New System.Drawing.Point(768, 288)
        Me.B_lab_콜표시지연초.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_lab_콜표시지연초)
        Me.B_cmb_기사_콜갯수.Name = "B_cmb_기사_콜갯수"
        Me.B_cmb_기사_콜갯수.Location = New System.Drawing.Point(958, 288)
        Me.B_cmb_기사_콜갯수.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_cmb_기사_콜갯수)
        Me.B_num_기사_초지연시간공유.Name = "B_num_기사_초지연시간공유"
        Me.B_num_기사_초지연시간공유.Location = New System.Drawing.Point(8, 316)
        Me.B_num_기사_초지연시간공유.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_num_기사_초지연시간공유)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "Label105"
        Me.Label105.Location = New System.Drawing.Point(198, 316)
        Me.Label105.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label105)
        Me.B_cmb_기사_비관리업소콜당차감.Name = "B_cmb_기사_비관리업소콜당차감"
        Me.B_cmb_기사_비관리업소콜당차감.Location = New System.Drawing.Point(388, 316)
        Me.B_cmb_기사_비관리업소콜당차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_cmb_기사_비관리업소콜당차감)
        Me.B_cmb_기사_퀵심부름차감유형.Name = "B_cmb_기사_퀵심부름차감유형"
        Me.B_cmb_기사_퀵심부름차감유형.Location = New System.Drawing.Point(578, 316)
        Me.B_cmb_기사_퀵심부름차감유형.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_cmb_기사_퀵심부름차감유형)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "Label107"
        Me.Label107.Location = New System.Drawing.Point(768, 316)
        Me.Label107.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label107)
        Me.Btn_전체선택.Name = "Btn_전체선택"
        Me.Btn_전체선택.Text = "Btn_전체선택"
        Me.Btn_전체선택.Location = New System.Drawing.Point(958, 316)
        Me.Btn_전체선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_전체선택)
        Me.btn_변경취소.Name = "btn_변경취소"
        Me.btn_변경취소.Text = "btn_변경취소"
        Me.btn_변경취소.Location = New System.Drawing.Point(8, 344)
        Me.btn_변경취소.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.btn_변경취소)
        Me.Btn_선택항목_일괄변경.Name = "Btn_선택항목_일괄변경"
        Me.Btn_선택항목_일괄변경.Text = "Btn_선택항목_일괄변경"
        Me.Btn_선택항목_일괄변경.Location = New System.Drawing.Point(198, 344)
        Me.Btn_선택항목_일괄변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_선택항목_일괄변경)
        Me.B01_콜차감변경.Name = "B01_콜차감변경"
        Me.B01_콜차감변경.Text = "B01_콜차감변경"
        Me.B01_콜차감변경.Location = New System.Drawing.Point(388, 344)
        Me.B01_콜차감변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B01_콜차감변경)
        Me.B_txt_기사_계약금액.Name = "B_txt_기사_계약금액"
        Me.B_txt_기사_계약금액.Location = New System.Drawing.Point(578, 344)
        Me.B_txt_기사_계약금액.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_txt_기사_계약금액)
        Me.B_txt_기사_일차감.Name = "B_txt_기사_일차감"
        Me.B_txt_기사_일차감.Location = New System.Drawing.Point(768, 344)
        Me.B_txt_기사_일차감.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_txt_기사_일차감)
        Me.B_cmb_기사_배달대행차감유형.Name = "B_cmb_기사_배달대행차감유형"
        Me.B_cmb_기사_배달대행차감유형.Location = New System.Drawing.Point(958, 344)
        Me.B_cmb_기사_배달대행차감유형.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_cmb_기사_배달대행차감유형)
        Me.B08_목적지변경.Name = "B08_목적지변경"
        Me.B08_목적지변경.Text = "B08_목적지변경"
        Me.B08_목적지변경.Location = New System.Drawing.Point(8, 372)
        Me.B08_목적지변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B08_목적지변경)
        Me.B_CHK_기사_목적지_변경허용.Name = "B_CHK_기사_목적지_변경허용"
        Me.B_CHK_기사_목적지_변경허용.Text = "B_CHK_기사_목적지_변경허용"
        Me.B_CHK_기사_목적지_변경허용.Location = New System.Drawing.Point(198, 372)
        Me.B_CHK_기사_목적지_변경허용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_CHK_기사_목적지_변경허용)
        Me.B_CHK_기사원천징수사용여부.Name = "B_CHK_기사원천징수사용여부"
        Me.B_CHK_기사원천징수사용여부.Text = "B_CHK_기사원천징수사용여부"
        Me.B_CHK_기사원천징수사용여부.Location = New System.Drawing.Point(388, 372)
        Me.B_CHK_기사원천징수사용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.B_CHK_기사원천징수사용여부)
        Me.CHK_POS연동대기보기.Name = "CHK_POS연동대기보기"
        Me.CHK_POS연동대기보기.Text = "CHK_POS연동대기보기"
        Me.CHK_POS연동대기보기.Location = New System.Drawing.Point(578, 372)
        Me.CHK_POS연동대기보기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_POS연동대기보기)
        Me.CHK_완료콜안보이기.Name = "CHK_완료콜안보이기"
        Me.CHK_완료콜안보이기.Text = "CHK_완료콜안보이기"
        Me.CHK_완료콜안보이기.Location = New System.Drawing.Point(768, 372)
        Me.CHK_완료콜안보이기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CHK_완료콜안보이기)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Location = New System.Drawing.Point(958, 372)
        Me.Panel19.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel19)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "Label106"
        Me.Label106.Location = New System.Drawing.Point(8, 400)
        Me.Label106.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label106)
        Me.Btn_기사인증_기사신상_바로저장.Name = "Btn_기사인증_기사신상_바로저장"
        Me.Btn_기사인증_기사신상_바로저장.Text = "Btn_기사인증_기사신상_바로저장"
        Me.Btn_기사인증_기사신상_바로저장.Location = New System.Drawing.Point(198, 400)
        Me.Btn_기사인증_기사신상_바로저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사인증_기사신상_바로저장)
        Me.cmb서버선택.Name = "cmb서버선택"
        Me.cmb서버선택.Location = New System.Drawing.Point(388, 400)
        Me.cmb서버선택.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.cmb서버선택)
        Me.L_기사사용여부.Name = "L_기사사용여부"
        Me.L_기사사용여부.Text = "L_기사사용여부"
        Me.L_기사사용여부.Location = New System.Drawing.Point(578, 400)
        Me.L_기사사용여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_기사사용여부)
        Me.L_배차전상세주소보기.Name = "L_배차전상세주소보기"
        Me.L_배차전상세주소보기.Text = "L_배차전상세주소보기"
        Me.L_배차전상세주소보기.Location = New System.Drawing.Point(768, 400)
        Me.L_배차전상세주소보기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_배차전상세주소보기)
        Me.L_배차거부허용.Name = "L_배차거부허용"
        Me.L_배차거부허용.Text = "L_배차거부허용"
        Me.L_배차거부허용.Location = New System.Drawing.Point(958, 400)
        Me.L_배차거부허용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_배차거부허용)
        Me.L_카드결제여부.Name = "L_카드결제여부"
        Me.L_카드결제여부.Text = "L_카드결제여부"
        Me.L_카드결제여부.Location = New System.Drawing.Point(8, 428)
        Me.L_카드결제여부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_카드결제여부)
        Me.L_목적지변경가능.Name = "L_목적지변경가능"
        Me.L_목적지변경가능.Text = "L_목적지변경가능"
        Me.L_목적지변경가능.Location = New System.Drawing.Point(198, 428)
        Me.L_목적지변경가능.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_목적지변경가능)
        Me.L_기사반경설정.Name = "L_기사반경설정"
        Me.L_기사반경설정.Text = "L_기사반경설정"
        Me.L_기사반경설정.Location = New System.Drawing.Point(388, 428)
        Me.L_기사반경설정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_기사반경설정)
        Me.L_콜잡기지연.Name = "L_콜잡기지연"
        Me.L_콜잡기지연.Text = "L_콜잡기지연"
        Me.L_콜잡기지연.Location = New System.Drawing.Point(578, 428)
        Me.L_콜잡기지연.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_콜잡기지연)
        Me.L_기사상점충전.Name = "L_기사상점충전"
        Me.L_기사상점충전.Text = "L_기사상점충전"
        Me.L_기사상점충전.Location = New System.Drawing.Point(768, 428)
        Me.L_기사상점충전.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_기사상점충전)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.Location = New System.Drawing.Point(958, 428)
        Me.Label6.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label6)
        Me.L_배달금액자동충전.Name = "L_배달금액자동충전"
        Me.L_배달금액자동충전.Text = "L_배달금액자동충전"
        Me.L_배달금액자동충전.Location = New System.Drawing.Point(8, 456)
        Me.L_배달금액자동충전.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_배달금액자동충전)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.Location = New System.Drawing.Point(198, 456)
        Me.Label7.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label7)
        Me.L_콜보기지연.Name = "L_콜보기지연"
        Me.L_콜보기지연.Text = "L_콜보기지연"
        Me.L_콜보기지연.Location = New System.Drawing.Point(388, 456)
        Me.L_콜보기지연.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_콜보기지연)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.Location = New System.Drawing.Point(578, 456)
        Me.Label10.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label10)
        Me.Lab_상점_el30.Name = "Lab_상점_el30"
        Me.Lab_상점_el30.Text = "Lab_상점_el30"
        Me.Lab_상점_el30.Location = New System.Drawing.Point(768, 456)
        Me.Lab_상점_el30.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Lab_상점_el30)
        Me.CMB_배차가능콜수.Name = "CMB_배차가능콜수"
        Me.CMB_배차가능콜수.Location = New System.Drawing.Point(958, 456)
        Me.CMB_배차가능콜수.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CMB_배차가능콜수)
        Me.txt_배차가능콜수.Name = "txt_배차가능콜수"
        Me.txt_배차가능콜수.Location = New System.Drawing.Point(8, 484)
        Me.txt_배차가능콜수.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.txt_배차가능콜수)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.Location = New System.Drawing.Point(198, 484)
        Me.Label12.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label12)
        Me.num_기사_전체기사_콜보기지연.Name = "num_기사_전체기사_콜보기지연"
        Me.num_기사_전체기사_콜보기지연.Location = New System.Drawing.Point(388, 484)
        Me.num_기사_전체기사_콜보기지연.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.num_기사_전체기사_콜보기지연)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.Label14.Location = New System.Drawing.Point(578, 484)
        Me.Label14.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label14)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.Location = New System.Drawing.Point(768, 484)
        Me.Label13.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label13)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.Label15.Location = New System.Drawing.Point(958, 484)
        Me.Label15.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label15)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.LS_사용.Name = "LS_사용"
        Me.LS_사용.Text = "LS_사용"
        Me.LS_사용.Location = New System.Drawing.Point(8, 512)
        Me.LS_사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_사용)
        Me.LS_가능.Name = "LS_가능"
        Me.LS_가능.Text = "LS_가능"
        Me.LS_가능.Location = New System.Drawing.Point(198, 512)
        Me.LS_가능.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_가능)
        Me.LS_중지.Name = "LS_중지"
        Me.LS_중지.Text = "LS_중지"
        Me.LS_중지.Location = New System.Drawing.Point(388, 512)
        Me.LS_중지.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_중지)
        Me.LS_미사용.Name = "LS_미사용"
        Me.LS_미사용.Text = "LS_미사용"
        Me.LS_미사용.Location = New System.Drawing.Point(578, 512)
        Me.LS_미사용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_미사용)
        Me.LS_불가.Name = "LS_불가"
        Me.LS_불가.Text = "LS_불가"
        Me.LS_불가.Location = New System.Drawing.Point(768, 512)
        Me.LS_불가.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LS_불가)
        Me.SubtitleLabel2.Name = "SubtitleLabel2"
        Me.SubtitleLabel2.Location = New System.Drawing.Point(578, 1324)
        Me.SubtitleLabel2.Size = New System.Drawing.Size(24, 24)
        Me.Controls.Add(Me.SubtitleLabel2)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Text = "HintLabel"
        Me.HintLabel.Location = New System.Drawing.Point(768, 1324)
        Me.HintLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.HintLabel)
        Me.L_기사시간변경.Name = "L_기사시간변경"
        Me.L_기사시간변경.Text = "L_기사시간변경"
        Me.L_기사시간변경.Location = New System.Drawing.Point(958, 512)
        Me.L_기사시간변경.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.L_기사시간변경)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.Location = New System.Drawing.Point(8, 540)
        Me.Label4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Label4)
        Me.Btn_기사신규.Name = "Btn_기사신규"
        Me.Btn_기사신규.Text = "Btn_기사신규"
        Me.Btn_기사신규.Location = New System.Drawing.Point(198, 540)
        Me.Btn_기사신규.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사신규)
        Me.Btn_기사엑셀.Name = "Btn_기사엑셀"
        Me.Btn_기사엑셀.Text = "Btn_기사엑셀"
        Me.Btn_기사엑셀.Location = New System.Drawing.Point(388, 540)
        Me.Btn_기사엑셀.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사엑셀)
        Me.Btn_기사삭제.Name = "Btn_기사삭제"
        Me.Btn_기사삭제.Text = "Btn_기사삭제"
        Me.Btn_기사삭제.Location = New System.Drawing.Point(578, 540)
        Me.Btn_기사삭제.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사삭제)
        Me.Btn_기사저장.Name = "Btn_기사저장"
        Me.Btn_기사저장.Text = "Btn_기사저장"
        Me.Btn_기사저장.Location = New System.Drawing.Point(768, 540)
        Me.Btn_기사저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_기사저장)
        Me.Btn_종료.Name = "Btn_종료"
        Me.Btn_종료.Text = "Btn_종료"
        Me.Btn_종료.Location = New System.Drawing.Point(958, 540)
        Me.Btn_종료.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_종료)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Location = New System.Drawing.Point(8, 568)
        Me.Button1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Button1)
        Me.Btn_출금계좌등록_저장.Name = "Btn_출금계좌등록_저장"
        Me.Btn_출금계좌등록_저장.Text = "Btn_출금계좌등록_저장"
        Me.Btn_출금계좌등록_저장.Location = New System.Drawing.Point(198, 568)
        Me.Btn_출금계좌등록_저장.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Btn_출금계좌등록_저장)
        Me.AccountNameComboBox.Name = "AccountNameComboBox"
        Me.AccountNameComboBox.Location = New System.Drawing.Point(388, 568)
        Me.AccountNameComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AccountNameComboBox)
        Me.CheckBox03.Name = "CheckBox03"
        Me.CheckBox03.Text = "CheckBox03"
        Me.CheckBox03.Location = New System.Drawing.Point(578, 568)
        Me.CheckBox03.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox03)
        Me.AvailableCheckBox.Name = "AvailableCheckBox"
        Me.AvailableCheckBox.Text = "AvailableCheckBox"
        Me.AvailableCheckBox.Location = New System.Drawing.Point(768, 568)
        Me.AvailableCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AvailableCheckBox)
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.FirstCheckBox.Text = "FirstCheckBox"
        Me.FirstCheckBox.Location = New System.Drawing.Point(958, 568)
        Me.FirstCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FirstCheckBox)
        Me.CheckBox01.Name = "CheckBox01"
        Me.CheckBox01.Text = "CheckBox01"
        Me.CheckBox01.Location = New System.Drawing.Point(8, 596)
        Me.CheckBox01.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox01)
        Me.CheckBox02.Name = "CheckBox02"
        Me.CheckBox02.Text = "CheckBox02"
        Me.CheckBox02.Location = New System.Drawing.Point(198, 596)
        Me.CheckBox02.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox02)
        Me.FilterComboBox.Name = "FilterComboBox"
        Me.FilterComboBox.Location = New System.Drawing.Point(388, 596)
        Me.FilterComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FilterComboBox)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(578, 596)
        Me.TextBox1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox1)
        Me.TextBox08.Name = "TextBox08"
        Me.TextBox08.Location = New System.Drawing.Point(768, 596)
        Me.TextBox08.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox08)
        Me.DriverIdTextBox.Name = "DriverIdTextBox"
        Me.DriverIdTextBox.Location = New System.Drawing.Point(958, 596)
        Me.DriverIdTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DriverIdTextBox)
        Me.DayTextBox.Name = "DayTextBox"
        Me.DayTextBox.Location = New System.Drawing.Point(8, 624)
        Me.DayTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DayTextBox)
        Me.TechnicianComboBox.Name = "TechnicianComboBox"
        Me.TechnicianComboBox.Location = New System.Drawing.Point(198, 624)
        Me.TechnicianComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TechnicianComboBox)
        Me.ExpiredCheckBox2.Name = "ExpiredCheckBox2"
        Me.ExpiredCheckBox2.Text = "ExpiredCheckBox2"
        Me.ExpiredCheckBox2.Location = New System.Drawing.Point(388, 624)
        Me.ExpiredCheckBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ExpiredCheckBox2)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.Location = New System.Drawing.Point(578, 624)
        Me.CheckBox10.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox10)
        Me.NumberInput1.Name = "NumberInput1"
        Me.NumberInput1.Location = New System.Drawing.Point(768, 624)
        Me.NumberInput1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NumberInput1)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Location = New System.Drawing.Point(958, 624)
        Me.ContentPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ContentPanel)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Text = "CheckBox102"
        Me.CheckBox102.Location = New System.Drawing.Point(8, 652)
        Me.CheckBox102.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox102)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Text = "CheckBox92"
        Me.CheckBox92.Location = New System.Drawing.Point(198, 652)
        Me.CheckBox92.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox92)
        Me.TextBox07.Name = "TextBox07"
        Me.TextBox07.Location = New System.Drawing.Point(388, 652)
        Me.TextBox07.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox07)
        Me.JobLabel.Name = "JobLabel"
        Me.JobLabel.Text = "JobLabel"
        Me.JobLabel.Location = New System.Drawing.Point(578, 652)
        Me.JobLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.JobLabel)
        Me.AltInputControl.Name = "AltInputControl"
        Me.AltInputControl.Location = New System.Drawing.Point(768, 652)
        Me.AltInputControl.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AltInputControl)
        Me.AgeInput.Name = "AgeInput"
        Me.AgeInput.Location = New System.Drawing.Point(958, 652)
        Me.AgeInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AgeInput)
        Me.DestinationDistanceCheckBox.Name = "DestinationDistanceCheckBox"
        Me.DestinationDistanceCheckBox.Text = "ApprovedCheckBox"
        Me.DestinationDistanceCheckBox.Location = New System.Drawing.Point(8, 680)
        Me.DestinationDistanceCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DestinationDistanceCheckBox)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.Location = New System.Drawing.Point(198, 680)
        Me.CheckBox8.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox8)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Location = New System.Drawing.Point(388, 680)
        Me.MonthComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MonthComboBox)
        Me.KeywordTextBox.Name = "KeywordTextBox"
        Me.KeywordTextBox.Location = New System.Drawing.Point(578, 680)
        Me.KeywordTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.KeywordTextBox)
        Me.ReportCheckBox.Name = "ReportCheckBox"
        Me.ReportCheckBox.Text = "ReportCheckBox"
        Me.ReportCheckBox.Location = New System.Drawing.Point(768, 680)
        Me.ReportCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ReportCheckBox)
        Me.QuantityInput.Name = "QuantityInput"
        Me.QuantityInput.Location = New System.Drawing.Point(958, 680)
        Me.QuantityInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.QuantityInput)
        Me.StatusComboBox2.Name = "StatusComboBox2"
        Me.StatusComboBox2.Location = New System.Drawing.Point(8, 708)
        Me.StatusComboBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StatusComboBox2)
        Me.ShowAllCheckBox.Name = "ShowAllCheckBox"
        Me.ShowAllCheckBox.Text = "ShowAllCheckBox"
        Me.ShowAllCheckBox.Location = New System.Drawing.Point(198, 708)
        Me.ShowAllCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ShowAllCheckBox)
        Me.TeamComboBox.Name = "TeamComboBox"
        Me.TeamComboBox.Location = New System.Drawing.Point(388, 708)
        Me.TeamComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TeamComboBox)
        Me.YearComboBox.Name = "YearComboBox"
        Me.YearComboBox.Location = New System.Drawing.Point(578, 708)
        Me.YearComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.YearComboBox)
        Me.PageLabelControl.Name = "PageLabelControl"
        Me.PageLabelControl.Location = New System.Drawing.Point(768, 708)
        Me.PageLabelControl.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PageLabelControl)
        Me.MemoTextBox.Name = "MemoTextBox"
        Me.MemoTextBox.Location = New System.Drawing.Point(958, 708)
        Me.MemoTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MemoTextBox)
        Me.TechnicianCombo.Name = "TechnicianCombo"
        Me.TechnicianCombo.Location = New System.Drawing.Point(8, 736)
        Me.TechnicianCombo.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TechnicianCombo)
        Me.BirthDateBox.Name = "BirthDateBox"
        Me.BirthDateBox.Location = New System.Drawing.Point(198, 736)
        Me.BirthDateBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BirthDateBox)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(388, 736)
        Me.TextBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox2)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Text = "CheckBox12"
        Me.CheckBox12.Location = New System.Drawing.Point(578, 736)
        Me.CheckBox12.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox12)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Location = New System.Drawing.Point(958, 736)
        Me.CategoryComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CategoryComboBox)
        Me.ListPanel.Name = "ListPanel"
        Me.ListPanel.Location = New System.Drawing.Point(8, 764)
        Me.ListPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ListPanel)
        Me.NameTextBox2.Name = "NameTextBox2"
        Me.NameTextBox2.Location = New System.Drawing.Point(198, 764)
        Me.NameTextBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NameTextBox2)
        Me.SearchTextBox3.Name = "SearchTextBox3"
        Me.SearchTextBox3.Location = New System.Drawing.Point(388, 764)
        Me.SearchTextBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SearchTextBox3)
        Me.SkillComboBox.Name = "SkillComboBox"
        Me.SkillComboBox.Location = New System.Drawing.Point(578, 764)
        Me.SkillComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SkillComboBox)
        Me.MissingCallList.Name = "MissingCallList"
        Me.MissingCallList.Location = New System.Drawing.Point(768, 764)
        Me.MissingCallList.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MissingCallList)
        Me.기사입력_기사아이디.Name = "기사입력_기사아이디"
        Me.기사입력_기사아이디.Location = New System.Drawing.Point(958, 764)
        Me.기사입력_기사아이디.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_기사아이디)
        Me.D_btn_배달원수정.Name = "D_btn_배달원수정"
        Me.D_btn_배달원수정.Text = "D_btn_배달원수정"
        Me.D_btn_배달원수정.Location = New System.Drawing.Point(8, 792)
        Me.D_btn_배달원수정.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.D_btn_배달원수정)
        Me.HoursInput.Name = "HoursInput"
        Me.HoursInput.Location = New System.Drawing.Point(198, 792)
        Me.HoursInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.HoursInput)
        Me.TextBox06.Name = "TextBox06"
        Me.TextBox06.Location = New System.Drawing.Point(388, 792)
        Me.TextBox06.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox06)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.Location = New System.Drawing.Point(578, 792)
        Me.CheckBox5.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox5)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.Location = New System.Drawing.Point(768, 792)
        Me.CheckBox7.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox7)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.Location = New System.Drawing.Point(958, 792)
        Me.CheckBox6.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox6)
        Me.AgencyNameTextBox.Name = "AgencyNameTextBox"
        Me.AgencyNameTextBox.Location = New System.Drawing.Point(8, 820)
        Me.AgencyNameTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AgencyNameTextBox)
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Text = "CompanyLabel"
        Me.CompanyLabel.Location = New System.Drawing.Point(198, 820)
        Me.CompanyLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CompanyLabel)
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.PhoneTextBox.Location = New System.Drawing.Point(388, 820)
        Me.PhoneTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PhoneTextBox)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.Location = New System.Drawing.Point(578, 820)
        Me.CheckBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox2)
        Me.PrintCheckBox.Name = "PrintCheckBox"
        Me.PrintCheckBox.Text = "PrintCheckBox"
        Me.PrintCheckBox.Location = New System.Drawing.Point(768, 820)
        Me.PrintCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PrintCheckBox)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox11.Location = New System.Drawing.Point(958, 820)
        Me.CheckBox11.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox11)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Location = New System.Drawing.Point(8, 848)
        Me.SummaryLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SummaryLabel)
        Me.ReasonLabel.Name = "ReasonLabel"
        Me.ReasonLabel.Location = New System.Drawing.Point(198, 848)
        Me.ReasonLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ReasonLabel)
        Me.PhoneLabel3.Name = "PhoneLabel3"
        Me.PhoneLabel3.Location = New System.Drawing.Point(388, 848)
        Me.PhoneLabel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PhoneLabel3)
        Me.AgeLabel.Name = "AgeLabel"
        Me.AgeLabel.Location = New System.Drawing.Point(578, 848)
        Me.AgeLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AgeLabel)
        Me.CountLabel3.Name = "CountLabel3"
        Me.CountLabel3.Location = New System.Drawing.Point(768, 848)
        Me.CountLabel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CountLabel3)
        Me.ExpiryLabel.Name = "ExpiryLabel"
        Me.ExpiryLabel.Location = New System.Drawing.Point(958, 848)
        Me.ExpiryLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ExpiryLabel)
        Me.WeekendLabel.Name = "WeekendLabel"
        Me.WeekendLabel.Location = New System.Drawing.Point(8, 876)
        Me.WeekendLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.WeekendLabel)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Location = New System.Drawing.Point(198, 876)
        Me.RemarksTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.기사입력_상세주소.Name = "기사입력_상세주소"
        Me.기사입력_상세주소.Location = New System.Drawing.Point(388, 876)
        Me.기사입력_상세주소.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_상세주소)
        Me.제일_범위수정거부.Name = "제일_범위수정거부"
        Me.제일_범위수정거부.Text = "제일_범위수정거부"
        Me.제일_범위수정거부.Location = New System.Drawing.Point(578, 876)
        Me.제일_범위수정거부.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.제일_범위수정거부)
        Me.UserTypePanel.Name = "UserTypePanel"
        Me.UserTypePanel.Location = New System.Drawing.Point(768, 876)
        Me.UserTypePanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.UserTypePanel)
        Me.RegistrantIdTextBox.Name = "RegistrantIdTextBox"
        Me.RegistrantIdTextBox.Location = New System.Drawing.Point(958, 876)
        Me.RegistrantIdTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RegistrantIdTextBox)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Location = New System.Drawing.Point(8, 904)
        Me.NoteTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NoteTextBox)
        Me.DiscountInput.Name = "DiscountInput"
        Me.DiscountInput.Location = New System.Drawing.Point(198, 904)
        Me.DiscountInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DiscountInput)
        Me.TaxInput.Name = "TaxInput"
        Me.TaxInput.Location = New System.Drawing.Point(388, 904)
        Me.TaxInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TaxInput)
        Me.RateInput.Name = "RateInput"
        Me.RateInput.Location = New System.Drawing.Point(578, 904)
        Me.RateInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RateInput)
        Me.CountInput.Name = "CountInput"
        Me.CountInput.Location = New System.Drawing.Point(768, 904)
        Me.CountInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CountInput)
        Me.EighthNumberInput.Name = "EighthNumberInput"
        Me.EighthNumberInput.Location = New System.Drawing.Point(958, 904)
        Me.EighthNumberInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EighthNumberInput)
        Me.SeventhNumberInput.Name = "SeventhNumberInput"
        Me.SeventhNumberInput.Location = New System.Drawing.Point(8, 932)
        Me.SeventhNumberInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SeventhNumberInput)
        Me.NumberInput.Name = "NumberInput"
        Me.NumberInput.Location = New System.Drawing.Point(198, 932)
        Me.NumberInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.NumberInput)
        Me.TextBox05.Name = "TextBox05"
        Me.TextBox05.Location = New System.Drawing.Point(388, 932)
        Me.TextBox05.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox05)
        Me.TextBox04.Name = "TextBox04"
        Me.TextBox04.Location = New System.Drawing.Point(578, 932)
        Me.TextBox04.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox04)
        Me.TextBox02.Name = "TextBox02"
        Me.TextBox02.Location = New System.Drawing.Point(768, 932)
        Me.TextBox02.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox02)
        Me.TextBox03.Name = "TextBox03"
        Me.TextBox03.Location = New System.Drawing.Point(958, 932)
        Me.TextBox03.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox03)
        Me.기사_대리점.Name = "기사_대리점"
        Me.기사_대리점.Location = New System.Drawing.Point(8, 960)
        Me.기사_대리점.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사_대리점)
        Me.EmailLabel2.Name = "EmailLabel2"
        Me.EmailLabel2.Text = "EmailLabel2"
        Me.EmailLabel2.Location = New System.Drawing.Point(198, 960)
        Me.EmailLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EmailLabel2)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Text = "CheckBox32"
        Me.CheckBox32.Location = New System.Drawing.Point(388, 960)
        Me.CheckBox32.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(578, 960)
        Me.Panel3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel3)
        Me.PostalTextBox.Name = "PostalTextBox"
        Me.PostalTextBox.Location = New System.Drawing.Point(768, 960)
        Me.PostalTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PostalTextBox)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Text = "CheckBox82"
        Me.CheckBox82.Location = New System.Drawing.Point(958, 960)
        Me.CheckBox82.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox82)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.Location = New System.Drawing.Point(8, 988)
        Me.CheckBox4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox4)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Text = "CheckBox72"
        Me.CheckBox72.Location = New System.Drawing.Point(198, 988)
        Me.CheckBox72.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox72)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Text = "CheckBox22"
        Me.CheckBox22.Location = New System.Drawing.Point(388, 988)
        Me.CheckBox22.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox22)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Text = "CheckBox62"
        Me.CheckBox62.Location = New System.Drawing.Point(578, 988)
        Me.CheckBox62.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox62)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.Location = New System.Drawing.Point(768, 988)
        Me.CheckBox3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox3)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Text = "CheckBox52"
        Me.CheckBox52.Location = New System.Drawing.Point(958, 988)
        Me.CheckBox52.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox52)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Text = "CheckBox13"
        Me.CheckBox13.Location = New System.Drawing.Point(8, 1016)
        Me.CheckBox13.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox13)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.Location = New System.Drawing.Point(198, 1016)
        Me.CheckBox9.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox9)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Text = "CheckBox42"
        Me.CheckBox42.Location = New System.Drawing.Point(388, 1016)
        Me.CheckBox42.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CheckBox42)
        Me.기사_콜지연시간_내용기록하기.Name = "기사_콜지연시간_내용기록하기"
        Me.기사_콜지연시간_내용기록하기.Text = "기사_콜지연시간_내용기록하기"
        Me.기사_콜지연시간_내용기록하기.Location = New System.Drawing.Point(578, 1016)
        Me.기사_콜지연시간_내용기록하기.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사_콜지연시간_내용기록하기)
        Me.PriceInput.Name = "PriceInput"
        Me.PriceInput.Location = New System.Drawing.Point(768, 1016)
        Me.PriceInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PriceInput)
        Me.EighteenthLabel.Name = "EighteenthLabel"
        Me.EighteenthLabel.Text = "EighteenthLabel"
        Me.EighteenthLabel.Location = New System.Drawing.Point(958, 1016)
        Me.EighteenthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.EighteenthLabel)
        Me.SeventeenthLabel.Name = "SeventeenthLabel"
        Me.SeventeenthLabel.Text = "SeventeenthLabel"
        Me.SeventeenthLabel.Location = New System.Drawing.Point(8, 1044)
        Me.SeventeenthLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SeventeenthLabel)
        Me.CloseButton4.Name = "CloseButton4"
        Me.CloseButton4.Text = "CloseButton4"
        Me.CloseButton4.Location = New System.Drawing.Point(198, 1044)
        Me.CloseButton4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CloseButton4)
        Me.WorkPanel.Name = "WorkPanel"
        Me.WorkPanel.Location = New System.Drawing.Point(388, 1044)
        Me.WorkPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.WorkPanel)
        Me.AgencySearchTextBox.Name = "AgencySearchTextBox"
        Me.AgencySearchTextBox.Location = New System.Drawing.Point(578, 1044)
        Me.AgencySearchTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AgencySearchTextBox)
        Me.GroupBox01.Name = "GroupBox01"
        Me.GroupBox01.Location = New System.Drawing.Point(768, 1044)
        Me.GroupBox01.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.GroupBox01)
        Me.BirthDateLabel.Name = "BirthDateLabel"
        Me.BirthDateLabel.Text = "BirthDateLabel"
        Me.BirthDateLabel.Location = New System.Drawing.Point(958, 1044)
        Me.BirthDateLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BirthDateLabel)
        Me.StoreBalanceLabel.Name = "StoreBalanceLabel"
        Me.StoreBalanceLabel.Text = "StoreBalanceLabel"
        Me.StoreBalanceLabel.Location = New System.Drawing.Point(8, 1072)
        Me.StoreBalanceLabel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.StoreBalanceLabel)
        Me.기사_사용함.Name = "기사_사용함"
        Me.기사_사용함.Text = "기사_사용함"
        Me.기사_사용함.Location = New System.Drawing.Point(198, 1072)
        Me.기사_사용함.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사_사용함)
        Me.기사_사용안함.Name = "기사_사용안함"
        Me.기사_사용안함.Text = "기사_사용안함"
        Me.기사_사용안함.Location = New System.Drawing.Point(388, 1072)
        Me.기사_사용안함.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사_사용안함)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button4.Location = New System.Drawing.Point(578, 1072)
        Me.Button4.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Button4)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Button7"
        Me.Button7.Location = New System.Drawing.Point(768, 1072)
        Me.Button7.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Button7)
        Me.CB_선택기사_엑셀잔액_TextBox.Name = "CB_선택기사_엑셀잔액_TextBox"
        Me.CB_선택기사_엑셀잔액_TextBox.Location = New System.Drawing.Point(958, 1072)
        Me.CB_선택기사_엑셀잔액_TextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CB_선택기사_엑셀잔액_TextBox)
        Me.PenaltyPanel.Name = "PenaltyPanel"
        Me.PenaltyPanel.Location = New System.Drawing.Point(8, 1100)
        Me.PenaltyPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PenaltyPanel)
        Me.SharedIdTextBox.Name = "SharedIdTextBox"
        Me.SharedIdTextBox.Location = New System.Drawing.Point(198, 1100)
        Me.SharedIdTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SharedIdTextBox)
        Me.ResidentNumberTextBox.Name = "ResidentNumberTextBox"
        Me.ResidentNumberTextBox.Location = New System.Drawing.Point(388, 1100)
        Me.ResidentNumberTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ResidentNumberTextBox)
        Me.기사입력_기사번호.Name = "기사입력_기사번호"
        Me.기사입력_기사번호.Location = New System.Drawing.Point(578, 1100)
        Me.기사입력_기사번호.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_기사번호)
        Me.기사입력_가입일시.Name = "기사입력_가입일시"
        Me.기사입력_가입일시.Location = New System.Drawing.Point(768, 1100)
        Me.기사입력_가입일시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_가입일시)
        Me.기사입력_기사명.Name = "기사입력_기사명"
        Me.기사입력_기사명.Location = New System.Drawing.Point(958, 1100)
        Me.기사입력_기사명.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_기사명)
        Me.기사입력_입사일시.Name = "기사입력_입사일시"
        Me.기사입력_입사일시.Location = New System.Drawing.Point(8, 1128)
        Me.기사입력_입사일시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_입사일시)
        Me.기사입력_관리센터.Name = "기사입력_관리센터"
        Me.기사입력_관리센터.Location = New System.Drawing.Point(198, 1128)
        Me.기사입력_관리센터.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_관리센터)
        Me.기사입력_총무확인일시.Name = "기사입력_총무확인일시"
        Me.기사입력_총무확인일시.Location = New System.Drawing.Point(388, 1128)
        Me.기사입력_총무확인일시.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_총무확인일시)
        Me.기사입력_총무확인내용.Name = "기사입력_총무확인내용"
        Me.기사입력_총무확인내용.Location = New System.Drawing.Point(578, 1128)
        Me.기사입력_총무확인내용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_총무확인내용)
        Me.기사입력_탁송가능.Name = "기사입력_탁송가능"
        Me.기사입력_탁송가능.Location = New System.Drawing.Point(768, 1128)
        Me.기사입력_탁송가능.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_탁송가능)
        Me.ListPanel2.Name = "ListPanel2"
        Me.ListPanel2.Location = New System.Drawing.Point(958, 1128)
        Me.ListPanel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ListPanel2)
        Me.CashCallExcludeCheckBox.Name = "CashCallExcludeCheckBox"
        Me.CashCallExcludeCheckBox.Text = "CashCallExcludeCheckBox"
        Me.CashCallExcludeCheckBox.Location = New System.Drawing.Point(8, 1156)
        Me.CashCallExcludeCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CashCallExcludeCheckBox)
        Me.LongDistanceLimitCheckBox.Name = "LongDistanceLimitCheckBox"
        Me.LongDistanceLimitCheckBox.Text = "LongDistanceLimitCheckBox"
        Me.LongDistanceLimitCheckBox.Location = New System.Drawing.Point(198, 1156)
        Me.LongDistanceLimitCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.LongDistanceLimitCheckBox)
        Me.ContactDisplayCheckBox.Name = "ContactDisplayCheckBox"
        Me.ContactDisplayCheckBox.Text = "ContactDisplayCheckBox"
        Me.ContactDisplayCheckBox.Location = New System.Drawing.Point(388, 1156)
        Me.ContactDisplayCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ContactDisplayCheckBox)
        Me.AdvertisingCheckBox.Name = "AdvertisingCheckBox"
        Me.AdvertisingCheckBox.Text = "AdvertisingCheckBox"
        Me.AdvertisingCheckBox.Location = New System.Drawing.Point(578, 1156)
        Me.AdvertisingCheckBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AdvertisingCheckBox)
        Me.DeliveryMemoTextBox.Name = "DeliveryMemoTextBox"
        Me.DeliveryMemoTextBox.Location = New System.Drawing.Point(768, 1156)
        Me.DeliveryMemoTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DeliveryMemoTextBox)
        Me.기사콜지연시간_내용기록_옵션.Name = "기사콜지연시간_내용기록_옵션"
        Me.기사콜지연시간_내용기록_옵션.Location = New System.Drawing.Point(958, 1156)
        Me.기사콜지연시간_내용기록_옵션.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사콜지연시간_내용기록_옵션)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Location = New System.Drawing.Point(8, 1184)
        Me.Panel22.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel22)
        Me.AuxiliaryControl.Name = "AuxiliaryControl"
        Me.AuxiliaryControl.Location = New System.Drawing.Point(198, 1184)
        Me.AuxiliaryControl.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AuxiliaryControl)
        Me.SaveButton3.Name = "SaveButton3"
        Me.SaveButton3.Text = "SaveButton3"
        Me.SaveButton3.Location = New System.Drawing.Point(388, 1184)
        Me.SaveButton3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SaveButton3)
        Me.DriverNameBox.Name = "DriverNameBox"
        Me.DriverNameBox.Location = New System.Drawing.Point(578, 1184)
        Me.DriverNameBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DriverNameBox)
        Me.DateMaskedBox.Name = "DateMaskedBox"
        Me.DateMaskedBox.Location = New System.Drawing.Point(768, 1184)
        Me.DateMaskedBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DateMaskedBox)
        Me.ActionPanel.Name = "ActionPanel"
        Me.ActionPanel.Location = New System.Drawing.Point(958, 1184)
        Me.ActionPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ActionPanel)
        Me.ComboBox.Name = "ComboBox"
        Me.ComboBox.Location = New System.Drawing.Point(8, 1212)
        Me.ComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ComboBox)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Text = "CancelButton"
        Me.CancelButton.Location = New System.Drawing.Point(198, 1212)
        Me.CancelButton.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CancelButton)
        Me.DeleteButton3.Name = "DeleteButton3"
        Me.DeleteButton3.Text = "DeleteButton3"
        Me.DeleteButton3.Location = New System.Drawing.Point(388, 1212)
        Me.DeleteButton3.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DeleteButton3)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Text = "FirstButton"
        Me.FirstButton.Location = New System.Drawing.Point(578, 1212)
        Me.FirstButton.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FirstButton)
        Me.chkPrimaryOption.Name = "chkPrimaryOption"
        Me.chkPrimaryOption.Text = "chkPrimaryOption"
        Me.chkPrimaryOption.Location = New System.Drawing.Point(768, 1212)
        Me.chkPrimaryOption.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chkPrimaryOption)
        Me.chkSecondaryOption.Name = "chkSecondaryOption"
        Me.chkSecondaryOption.Text = "chkSecondaryOption"
        Me.chkSecondaryOption.Location = New System.Drawing.Point(958, 1212)
        Me.chkSecondaryOption.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.chkSecondaryOption)
        Me.OptionComboBox.Name = "OptionComboBox"
        Me.OptionComboBox.Location = New System.Drawing.Point(8, 1240)
        Me.OptionComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.OptionComboBox)
        Me.BankFeeInput.Name = "BankFeeInput"
        Me.BankFeeInput.Location = New System.Drawing.Point(198, 1240)
        Me.BankFeeInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.BankFeeInput)
        Me.ComboBox01.Name = "ComboBox01"
        Me.ComboBox01.Location = New System.Drawing.Point(388, 1240)
        Me.ComboBox01.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ComboBox01)
        Me.ExtraComboBox1.Name = "ExtraComboBox1"
        Me.ExtraComboBox1.Location = New System.Drawing.Point(578, 1240)
        Me.ExtraComboBox1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ExtraComboBox1)
        Me.ExtraComboBox2.Name = "ExtraComboBox2"
        Me.ExtraComboBox2.Location = New System.Drawing.Point(768, 1240)
        Me.ExtraComboBox2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.ExtraComboBox2)
        Me.기사입력_비고내용.Name = "기사입력_비고내용"
        Me.기사입력_비고내용.Location = New System.Drawing.Point(958, 1240)
        Me.기사입력_비고내용.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사입력_비고내용)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Location = New System.Drawing.Point(8, 1268)
        Me.TextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.TextBox)
        Me.InputPanel.Name = "InputPanel"
        Me.InputPanel.Location = New System.Drawing.Point(198, 1268)
        Me.InputPanel.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.InputPanel)
        Me.DistanceLimitCountInput.Name = "DistanceLimitCountInput"
        Me.DistanceLimitCountInput.Location = New System.Drawing.Point(388, 1268)
        Me.DistanceLimitCountInput.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DistanceLimitCountInput)
        Me.FareSettlementControl.Name = "FareSettlementControl"
        Me.FareSettlementControl.Location = New System.Drawing.Point(578, 1268)
        Me.FareSettlementControl.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.FareSettlementControl)
        Me.CenterComboBox.Name = "CenterComboBox"
        Me.CenterComboBox.Location = New System.Drawing.Point(768, 1268)
        Me.CenterComboBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.CenterComboBox)
        Me.MobileTextBox.Name = "MobileTextBox"
        Me.MobileTextBox.Location = New System.Drawing.Point(958, 1268)
        Me.MobileTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.MobileTextBox)
        Me.HomePhoneTextBox.Name = "HomePhoneTextBox"
        Me.HomePhoneTextBox.Location = New System.Drawing.Point(8, 1296)
        Me.HomePhoneTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.HomePhoneTextBox)
        Me.Address2TextBox.Name = "Address2TextBox"
        Me.Address2TextBox.Location = New System.Drawing.Point(198, 1296)
        Me.Address2TextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Address2TextBox)
        Me.OfficeNameTextBox.Name = "OfficeNameTextBox"
        Me.OfficeNameTextBox.Location = New System.Drawing.Point(388, 1296)
        Me.OfficeNameTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.OfficeNameTextBox)
        Me.AreaTextBox.Name = "AreaTextBox"
        Me.AreaTextBox.Location = New System.Drawing.Point(578, 1296)
        Me.AreaTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.AreaTextBox)
        Me.DeptCodeTextBox.Name = "DeptCodeTextBox"
        Me.DeptCodeTextBox.Location = New System.Drawing.Point(768, 1296)
        Me.DeptCodeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.DeptCodeTextBox)
        Me.RemarkLabel2.Name = "RemarkLabel2"
        Me.RemarkLabel2.Text = "RemarkLabel2"
        Me.RemarkLabel2.Location = New System.Drawing.Point(958, 1296)
        Me.RemarkLabel2.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.RemarkLabel2)
        Me.기사콜지연시간_분.Name = "기사콜지연시간_분"
        Me.기사콜지연시간_분.Location = New System.Drawing.Point(8, 1324)
        Me.기사콜지연시간_분.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.기사콜지연시간_분)
        Me.PrepaidFeeTextBox.Name = "PrepaidFeeTextBox"
        Me.PrepaidFeeTextBox.Location = New System.Drawing.Point(198, 1324)
        Me.PrepaidFeeTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.PrepaidFeeTextBox)
        Me.SettlementRateTextBox.Name = "SettlementRateTextBox"
        Me.SettlementRateTextBox.Location = New System.Drawing.Point(388, 1324)
        Me.SettlementRateTextBox.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.SettlementRateTextBox)
        Me.tab_기사_설정.Name = "tab_기사_설정"
        Me.tab_기사_설정.TabPages.Add(Me.TabPage3)
        Me.tab_기사_설정.Location = New System.Drawing.Point(8, 1360)
        Me.tab_기사_설정.Size = New System.Drawing.Size(1132, 48)
        Me.Controls.Add(Me.tab_기사_설정)
        Me.dbg_기사_배달원관리.Name = "dbg_기사_배달원관리"
        Me.dbg_기사_배달원관리.Location = New System.Drawing.Point(8, 1412)
        Me.dbg_기사_배달원관리.Size = New System.Drawing.Size(1132, 320)
        Me.dbg_기사_배달원관리.AllowUserToAddRows = False
        Me.Controls.Add(Me.dbg_기사_배달원관리)
        Me.DBG_대리점리스트.Name = "DBG_대리점리스트"
        Me.DBG_대리점리스트.Location = New System.Drawing.Point(8, 1740)
        Me.DBG_대리점리스트.Size = New System.Drawing.Size(1132, 320)
        Me.DBG_대리점리스트.AllowUserToAddRows = False
        Me.Controls.Add(Me.DBG_대리점리스트)
        Me.DBG_리스트_대리점.Name = "DBG_리스트_대리점"
        Me.DBG_리스트_대리점.Location = New System.Drawing.Point(8, 2068)
        Me.DBG_리스트_대리점.Size = New System.Drawing.Size(1132, 320)
        Me.DBG_리스트_대리점.AllowUserToAddRows = False
        Me.Controls.Add(Me.DBG_리스트_대리점)
        Me.CaptionLabel = Me.B04_기사시간변경
        Me.SubtitleLabel = Me.B03_비관리업소콜당차감
        Me.NoteLabel = Me.B02_차감유형
        Me.NameTextBox = Me.B_txt_기사_비관리업소콜당차감
        Me.CodeTextBox = Me.B_txt_기사_퀵심부름차감금액
        Me.RegionComboBox3 = Me.B_cmb_기사_Penalty
        Me.RegionLabel2 = Me.B_lab_콜표시지연초
        Me.StatusComboBox = Me.B_cmb_기사_콜갯수
        Me.AmountInput = Me.B_num_기사_초지연시간공유
        Me.AmountLabel = Me.Label105
        Me.TypeComboBox = Me.B_cmb_기사_비관리업소콜당차감
        Me.BranchComboBox = Me.B_cmb_기사_퀵심부름차감유형
        Me.BranchLabel = Me.Label107
        Me.DeleteButton2 = Me.Btn_전체선택
        Me.SearchButton2 = Me.btn_변경취소
        Me.SearchLabel = Me.B01_콜차감변경
        Me.SearchTextBox2 = Me.B_txt_기사_계약금액
        Me.SearchHintBox = Me.B_txt_기사_일차감
        Me.SortComboBox = Me.B_cmb_기사_배달대행차감유형
        Me.SortLabel = Me.B08_목적지변경
        Me.RemainingTimeOrderCheckBox = Me.CHK_콜남은시간순서로보기
        Me.RetiredCheckBox = Me.B_CHK_기사원천징수사용여부
        Me.LicenseCheckBox = Me.CHK_POS연동대기보기
        Me.InsuredCheckBox = Me.CHK_완료콜안보이기
        Me.DetailPanel2 = Me.Panel19
        Me.DetailLabel2 = Me.Label106
        Me.PhoneLabel2 = Me.Label10
        Me.AddressLabel2 = Me.Lab_상점_el30
        Me.DriverComboBox = Me.CMB_배차가능콜수
        Me.SearchTextBox = Me.txt_배차가능콜수
        Me.RegionLabel = Me.Label12
        Me.AllDriverCallViewDelayInput = Me.num_기사_전체기사_콜보기지연
        Me.CodeLabel = Me.Label14
        Me.ValueLabel = Me.Label13
        Me.UnitLabel = Me.Label15
        Me.ManagementTab = Me.TabPage3
        Me.InUseImageLabel = Me.LS_사용
        Me.AllowedImageLabel = Me.LS_가능
        Me.LicenseLabel = Me.LS_중지
        Me.UnusedImageLabel = Me.LS_미사용
        Me.NotAllowedImageLabel = Me.LS_불가
        Me.DriverTimeChangeLabel = Me.L_기사시간변경
        Me.CountLabel = Me.Label4
        Me.NewDriverButton = Me.Btn_기사신규
        Me.DeleteButton = Me.Btn_기사엑셀
        Me.CloseButton = Me.Btn_기사삭제
        Me.SearchButton = Me.Btn_기사저장
        Me.ExitButton = Me.Btn_종료
        Me.PrintButton = Me.Button1
        Me.RegisterButton = Me.Btn_출금계좌등록_저장
        Me.ResultsGrid = Me.dbg_기사_배달원관리
        Me.SelectColumn = Me.기사_선택
        Me.PhotoPictureBox = Me.Pic_기사_종료
        Me.SignaturePictureBox = Me.Pic_기사_엑셀
        Me.ThumbnailPictureBox = Me.Pic_기사_삭제
        Me.LogoPictureBox = Me.Pic_기사_저장
        Me.BannerPictureBox = Me.Pic_기사_신규
        Me.SearchPanel = Me.Panel6
        Me.ActiveCheckBox = Me.Chk_기사와이파이사용여부
        Me.DetailPanel = Me.P_기사메세지전송허용
        Me.MessageSendAllowedCheckBox = Me.CHK_기사메세지전송허용
        Me.RenameDriverButton = Me.btn_기사_이름변경
        Me.HeaderLabel = Me.lab__기사_성명
        Me.DriverInfoPanel = Me.P_기사정보
        Me.NameLabel = Me.분2
        Me.PhoneLabel = Me.Label31
        Me.AgeNumeric = Me.N_기사인증_기사_근무종료분
        Me.ExperienceNumeric = Me.N_기사인증_기사_근무시작분
        Me.CareerLabel = Me.Label32
        Me.RegistrationLabel = Me.Label33
        Me.RateNumeric = Me.N_기사인증_기사_근무종료시
        Me.QuantityNumeric = Me.N_기사인증_기사_근무시작시
        Me.JoinDateMaskedTextBox = Me.msk_기사인증_기사_입사일
        Me.RegionComboBox = Me.Cmb_기사인증_기사_차량번호
        Me.GradeComboBox = Me.Cmb_기사인증_기사_배달통사이즈
        Me.TotalLabel = Me.Lab_기사_입사일
        Me.StatusLabel = Me.lab_기사_생년월일
        Me.TitleLabel = Me.Label34
        Me.DateLabel = Me.lab_기사_배달통유무
        Me.AddressLabel = Me.lab_기사_근무시간
        Me.EmailLabel = Me.LAB_기사_휴무일
        Me.NotesTextBox = Me.txt_기사인증_기사_휴무일
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1156, 900)
        Me.Name = "frm_0_0_기사관리_2025_01"
        Me.Text = "frm_0_0_기사관리_2025_01"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        AddHandler Me.btn_기사_검색.Click, AddressOf Me.OnLoadBasicData
        AddHandler Me.Btn_종료.Click, AddressOf Me.CloseForm
        AddHandler Me.Pic_기사_종료.Click, AddressOf Me.기사_닫기_Click
        AddHandler Me.Btn_기사저장.Click, AddressOf Me.SaveEngineerData
        AddHandler Me.Pic_기사_저장.Click, AddressOf Me.OnSaveClick
        AddHandler Me.Btn_기사신규.Click, AddressOf Me.SelectAllAndClearInputs
        AddHandler Me.Pic_기사_신규.Click, AddressOf Me.OnAddClick
        AddHandler Me.Btn_기사엑셀.Click, AddressOf Me.OpenDocumentFolder
        AddHandler Me.Pic_기사_엑셀.Click, AddressOf Me.OnOpenFolderClick
        AddHandler Me.Btn_기사삭제.Click, AddressOf Me.OnDeleteClick
        AddHandler Me.Pic_기사_삭제.Click, AddressOf Me.OnDeleteClick
        AddHandler Me.dbg_기사_배달원관리.CellClick, AddressOf Me.OnDriverCellClick
        AddHandler Me.dbg_기사_배달원관리.ColumnWidthChanged, AddressOf Me.InquiryGrid_ColumnWidthChanged
        AddHandler Me.dbg_기사_배달원관리.CellMouseDown, AddressOf Me.OnGridCellMouseDown
        AddHandler Me.dbg_기사_배달원관리.KeyDown, AddressOf Me.OnRiderKeyDown
        AddHandler Me.btn_기사_기사전체선택.Click, AddressOf Me.OnSelectAllClick
        AddHandler Me.ShowAllCheckBox.Click, AddressOf Me.ToggleCompanyCallFilter
        AddHandler Me.chk_기사_콜과거순서로만보기.Click, AddressOf Me.기사_콜과거순서로만보기_변경
        AddHandler Me.CHK_콜남은시간순서로보기.Click, AddressOf Me.ToggleRemainingTimeOrder
        AddHandler Me.chk_기사_전체기사콜보기.Click, AddressOf Me.cb전체콜0502_CheckedChanged
        AddHandler Me.CHK_기사_기사픽업강제여부.Click, AddressOf Me.OnForcedPickupToggled
        AddHandler Me.btn_기사_콜지연시간기록.Click, AddressOf Me.OnCallDelayLogButtonClick
        AddHandler Me.Chk_기사와이파이사용여부.Click, AddressOf Me.OnWifiCheckChanged
        AddHandler Me.MessageSendAllowedCheckBox.Click, AddressOf Me.MessageSendAllowedCheckBox_Click
        AddHandler Me.btn_기사_이름변경.Click, AddressOf Me.OnRenameDriverClick
        AddHandler Me.JoinDateMaskedTextBox.Click, AddressOf Me.OnPhoneNumberClick
        AddHandler Me.CheckBox02.Click, AddressOf Me.OnCheckBox02Click
        AddHandler Me.btn_배정취소허용초.Click, AddressOf Me.HandleCancelPolicyClick
        AddHandler Me.btn_기사_원클릭_가배정허용시간.Click, AddressOf Me.OnOneClickTimeChanged
        AddHandler Me.DestinationDistanceCheckBox.Click, AddressOf Me.OnDistanceToggleClick
        AddHandler Me.CHK_지역지사_기사보기고정.Click, AddressOf Me.ToggleFixedDriverView
        AddHandler Me.Btn_기사배달시간일괄설정.Click, AddressOf Me.OpenDeliveryTimeBatchSettings
        AddHandler Me.Btn_선택기사_강제로그아웃.Click, AddressOf Me.ProcessSelectedRecords
        AddHandler Me.Btn_전체기사_강제로그아웃.Click, AddressOf Me.RunPasswordProtectedUpdate
        AddHandler Me.btn_설정저장_원투터치.Click, AddressOf Me.HandleOneTouchConfirm
        AddHandler Me.Btn_선택항목_일괄변경.Click, AddressOf Me.HandleBatchAssignClick
        AddHandler Me.btn_대리점포인트유지잔액_저장.Click, AddressOf Me.BtnImediateSave_Click
        AddHandler Me.BirthDateBox.MouseDown, AddressOf Me.HandleMaskedTextMouseDown
        AddHandler Me.btn_기사인증_주의사항확인.Click, AddressOf Me.ShowCautionNotice
        AddHandler Me.Btn_기사인증_기사신상_바로저장.Click, AddressOf Me.OnSaveDriverCertificationClick
        AddHandler Me.SortComboBox.TextChanged, AddressOf Me.OnCategoryTextChanged
        AddHandler Me.BranchComboBox.TextChanged, AddressOf Me.OnGroupTextChanged
        AddHandler Me.cmb서버선택.SelectedIndexChanged, AddressOf Me.OnAgencyComboChanged
        AddHandler Me.TechnicianComboBox.SelectedIndexChanged, AddressOf Me.OnDriverListSelected
        AddHandler Me.TeamComboBox.SelectedIndexChanged, AddressOf Me.OnToggleTextClick
        AddHandler Me.YearComboBox.SelectedIndexChanged, AddressOf Me.OnToggleLabelText
        AddHandler Me.AgeInput.KeyUp, AddressOf Me.OnKeyUpValidateNumber
        AddHandler Me.KeywordTextBox.KeyUp, AddressOf Me.OnKeyUpStripText
        AddHandler Me.DateMaskedBox.Click, AddressOf Me.OnMaskedInputChanged
        AddHandler Me.txt_기사_검색내용.KeyPress, AddressOf Me.OnKeyPressFilter
        AddHandler Me.CMB_기사인증_체류구분.SelectedIndexChanged, AddressOf Me.OnStayTypeChanged
        AddHandler Me.L_기사사용여부.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_배차전상세주소보기.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_배차거부허용.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_카드결제여부.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_목적지변경가능.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_기사반경설정.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_콜잡기지연.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_기사상점충전.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_배달금액자동충전.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_콜보기지연.Click, AddressOf Me.OnSlotLabelClick
        AddHandler Me.L_기사시간변경.Click, AddressOf Me.OnSlotLabelClick
        ' The two user-type check boxes of the user-type panel, and the per-call deduction sum panel.
        Me.UserTypeCheckBox1.AutoSize = True
        Me.UserTypePanel.Controls.Add(Me.UserTypeCheckBox1)
        Me.UserTypeCheckBox2.AutoSize = True
        Me.UserTypeCheckBox2.Location = New System.Drawing.Point(90, 0)
        Me.UserTypePanel.Controls.Add(Me.UserTypeCheckBox2)
        Me.Panel1.Location = New System.Drawing.Point(958, 960)
        Me.Panel1.Size = New System.Drawing.Size(182, 24)
        Me.Controls.Add(Me.Panel1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents UserTypeCheckBox1 As New System.Windows.Forms.CheckBox()
    Friend WithEvents UserTypeCheckBox2 As New System.Windows.Forms.CheckBox()
    Friend WithEvents Panel1 As New System.Windows.Forms.Panel()
    Friend Function GetLabel7() As System.Windows.Forms.Label
        Return Label7
    End Function
    Friend Function GetLabel6() As System.Windows.Forms.Label
        Return Label6
    End Function
    Friend Function GetPanel3() As System.Windows.Forms.Panel
        Return Panel3
    End Function
    Friend Function GetUserTypeCheckBox1() As System.Windows.Forms.CheckBox
        Return UserTypeCheckBox1
    End Function
    Friend Function GetUserTypeCheckBox2() As System.Windows.Forms.CheckBox
        Return UserTypeCheckBox2
    End Function
    Friend Function GetPanel1() As System.Windows.Forms.Panel
        Return Panel1
    End Function

    ' Called after the eleven option buttons are drawn from the driver's settings
    ' (해당기사_버턴표시하기_2025); no file says which buttons it enables, and the drawing already
    ' shows each button's state, so it changes nothing further.
    Public Sub 버턴사용여부변경하기()
    End Sub
End Class
End Namespace
