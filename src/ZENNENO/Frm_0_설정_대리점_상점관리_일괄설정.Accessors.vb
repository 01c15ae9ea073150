' The accessors that the designer code of this form calls (GetXxx(), SetXxx()) for its controls,
' and the controls that it names directly.
Namespace ZENNENO
Partial Class Frm_0_설정_대리점_상점관리_일괄설정

    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents NumberInput1 As NumberInputControl.NumberInput
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents NumberInput2 As NumberInputControl.NumberInput
    Friend WithEvents Label6 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents NumberInput3 As NumberInputControl.NumberInput
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents MaskedTextBox1 As MaskedTextBox
    Friend WithEvents NumberInput4 As NumberInputControl.NumberInput
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents batchLabel6 As Label
    Friend WithEvents secondLabel As Label

    Friend Function GetPaymentAutoChargeCheckBox() As CheckBox
        Return A_HK_결제액기사상점자동충전사용개별
    End Function
    Friend Sub SetPaymentAutoChargeCheckBox(value As CheckBox)
        A_HK_결제액기사상점자동충전사용개별 = value
    End Sub
    Friend Function GetNaviFarePlanCheckBox() As CheckBox
        Return A_CHK_상점_내비요금제사용
    End Function
    Friend Sub SetNaviFarePlanCheckBox(value As CheckBox)
        A_CHK_상점_내비요금제사용 = value
    End Sub
    Friend Function GetExpenseEvidenceCheckBox() As CheckBox
        Return A_CHK_지출증빙
    End Function
    Friend Sub SetExpenseEvidenceCheckBox(value As CheckBox)
        A_CHK_지출증빙 = value
    End Sub
    Friend Function GetPaymentAmountRequiredCheckBox() As CheckBox
        Return A_CHK_상점_호출시_결제금액입력필수
    End Function
    Friend Sub SetPaymentAmountRequiredCheckBox(value As CheckBox)
        A_CHK_상점_호출시_결제금액입력필수 = value
    End Sub
    Friend Function GetPrepaidAmountRequiredCheckBox() As CheckBox
        Return A_chk_상점_선결제금액입력의무사용
    End Function
    Friend Sub SetPrepaidAmountRequiredCheckBox(value As CheckBox)
        A_chk_상점_선결제금액입력의무사용 = value
    End Sub
    Friend Function GetLabel1() As Label
        Return L_기사결제
    End Function
    Friend Sub SetLabel1(value As Label)
        L_기사결제 = value
    End Sub
    Friend Function GetLabel2() As Label
        Return L_네비요금제
    End Function
    Friend Sub SetLabel2(value As Label)
        L_네비요금제 = value
    End Sub
    Friend Function GetLabel3() As Label
        Return L_지출증빙
    End Function
    Friend Sub SetLabel3(value As Label)
        L_지출증빙 = value
    End Sub
    Friend Function GetLabel4() As Label
        Return L_시간변경
    End Function
    Friend Sub SetLabel4(value As Label)
        L_시간변경 = value
    End Sub
    Friend Function GetLabel5() As Label
        Return L_목적지변경
    End Function
    Friend Sub SetLabel5(value As Label)
        L_목적지변경 = value
    End Sub
    Friend Function GetStoreDestinationChangeComboBox() As ComboBox
        Return A_CMB_상점_전표_배정이외_목적지변경_가능여부
    End Function
    Friend Sub SetStoreDestinationChangeComboBox(value As ComboBox)
        A_CMB_상점_전표_배정이외_목적지변경_가능여부 = value
    End Sub
    Friend Function GetStoreTimeChangeComboBox() As ComboBox
        Return A_CMB_상점시간변경가능여부
    End Function
    Friend Sub SetStoreTimeChangeComboBox(value As ComboBox)
        A_CMB_상점시간변경가능여부 = value
    End Sub
    Friend Function GetLabel6() As Label
        Return batchLabel6
    End Function
    Friend Sub SetLabel6(value As Label)
        batchLabel6 = value
    End Sub
    Friend Function GetButton1() As Button
        Return Btn_선택항목_일괄변겨
    End Function
    Friend Sub SetButton1(value As Button)
        Btn_선택항목_일괄변겨 = value
    End Sub
    Friend Function GetButton2() As Button
        Return btn_변경취소
    End Function
    Friend Sub SetButton2(value As Button)
        btn_변경취소 = value
    End Sub
    Friend Function GetLabel7() As Label
        Return L_고객전화
    End Function
    Friend Sub SetLabel7(value As Label)
        L_고객전화 = value
    End Sub
    Friend Function GetLabel8() As Label
        Return L_선결제금액
    End Function
    Friend Sub SetLabel8(value As Label)
        L_선결제금액 = value
    End Sub
    Friend Function GetLabel9() As Label
        Return L_기사배정
    End Function
    Friend Sub SetLabel9(value As Label)
        L_기사배정 = value
    End Sub
    Friend Function GetLabel10() As Label
        Return L_호출결제
    End Function
    Friend Sub SetLabel10(value As Label)
        L_호출결제 = value
    End Sub
    Friend Function GetLabel11() As Label
        Return L_지도설정
    End Function
    Friend Sub SetLabel11(value As Label)
        L_지도설정 = value
    End Sub
    Friend Function GetCheckBox7() As CheckBox
        Return B_CHK_기사_목적지_변경허용
    End Function
    Friend Sub SetCheckBox7(value As CheckBox)
        B_CHK_기사_목적지_변경허용 = value
    End Sub
    Friend Function GetCheckBox8() As CheckBox
        Return CHK_기사원천징수사용여부
    End Function
    Friend Sub SetCheckBox8(value As CheckBox)
        CHK_기사원천징수사용여부 = value
    End Sub
    Friend Function GetCheckBox6() As CheckBox
        Return B_CHK_원천징수상점대리점적립
    End Function
    Friend Sub SetCheckBox6(value As CheckBox)
        B_CHK_원천징수상점대리점적립 = value
    End Sub
    Friend Function GetButton3() As Button
        Return Btn_상점별_콜당차감_설정_비회원
    End Function
    Friend Sub SetButton3(value As Button)
        Btn_상점별_콜당차감_설정_비회원 = value
    End Sub
    Friend Function GetLabel12() As Label
        Return btn_기사_사용유무
    End Function
    Friend Sub SetLabel12(value As Label)
        btn_기사_사용유무 = value
    End Sub
    Friend Function GetDriverUsageComboBox() As ComboBox
        Return CMB_기사_사용유무
    End Function
    Friend Sub SetDriverUsageComboBox(value As ComboBox)
        CMB_기사_사용유무 = value
    End Sub
    Friend Function GetTextBox1() As TextBox
        Return B_txt_기사_비관리업소콜당차감
    End Function
    Friend Sub SetTextBox1(value As TextBox)
        B_txt_기사_비관리업소콜당차감 = value
    End Sub
    Friend Function GetTextBox2() As TextBox
        Return B_txt_기사_퀵심부름차감금액
    End Function
    Friend Sub SetTextBox2(value As TextBox)
        B_txt_기사_퀵심부름차감금액 = value
    End Sub
    Friend Function GetDriverCardPaymentComboBox() As ComboBox
        Return cmb_기사_카드결제여부
    End Function
    Friend Sub SetDriverCardPaymentComboBox(value As ComboBox)
        cmb_기사_카드결제여부 = value
    End Sub
    Friend Function GetDriverPenaltyComboBox() As ComboBox
        Return B_cmb_기사_Penalty
    End Function
    Friend Sub SetDriverPenaltyComboBox(value As ComboBox)
        B_cmb_기사_Penalty = value
    End Sub
    Friend Function GetLabel13() As Label
        Return B_lab_콜표시지연초
    End Function
    Friend Sub SetLabel13(value As Label)
        B_lab_콜표시지연초 = value
    End Sub
    Friend Function GetLabel14() As Label
        Return Lab_기사_el13
    End Function
    Friend Sub SetLabel14(value As Label)
        Lab_기사_el13 = value
    End Sub
    Friend Function GetDriverCallCountComboBox() As ComboBox
        Return B_기사_콜갯수
    End Function
    Friend Sub SetDriverCallCountComboBox(value As ComboBox)
        B_기사_콜갯수 = value
    End Sub
    Friend Function GetCallShareDelaySecondsNumberInput() As NumberInputControl.NumberInput
        Return B_num_기사_초지연시간공유
    End Function
    Friend Sub SetCallShareDelaySecondsNumberInput(value As NumberInputControl.NumberInput)
        B_num_기사_초지연시간공유 = value
    End Sub
    Friend Function GetRejectShopButton() As Button
        Return btn_기사_상점거부
    End Function
    Friend Sub SetRejectShopButton(value As Button)
        btn_기사_상점거부 = value
    End Sub
    Friend Function GetPenaltyButton() As Button
        Return BTN_기사_페널티
    End Function
    Friend Sub SetPenaltyButton(value As Button)
        BTN_기사_페널티 = value
    End Sub
    Friend Function GetEl12Label() As Label
        Return Lab_기사_el12
    End Function
    Friend Sub SetEl12Label(value As Label)
        Lab_기사_el12 = value
    End Sub
    Friend Function GetUnit2Label() As Label
        Return lab_기사_단위2
    End Function
    Friend Sub SetUnit2Label(value As Label)
        lab_기사_단위2 = value
    End Sub
    Friend Function GetTimeChangeCombo() As ComboBox
        Return B_cmb_기사_기사시간변경
    End Function
    Friend Sub SetTimeChangeCombo(value As ComboBox)
        B_cmb_기사_기사시간변경 = value
    End Sub
    Friend Function GetUnmanagedCallDeductionCombo() As ComboBox
        Return cmb_기사_비관리업소콜당차감
    End Function
    Friend Sub SetUnmanagedCallDeductionCombo(value As ComboBox)
        cmb_기사_비관리업소콜당차감 = value
    End Sub
    Friend Function GetQuickErrandDeductionTypeCombo() As ComboBox
        Return B_cmb_기사_퀵심부름차감유형
    End Function
    Friend Sub SetQuickErrandDeductionTypeCombo(value As ComboBox)
        B_cmb_기사_퀵심부름차감유형 = value
    End Sub
    Friend Function GetCallDisplayDelayLabel() As Label
        Return B_기사콜표시지연
    End Function
    Friend Sub SetCallDisplayDelayLabel(value As Label)
        B_기사콜표시지연 = value
    End Sub
    Friend Function GetCallCountLabel() As Label
        Return B_기사콜갯수
    End Function
    Friend Sub SetCallCountLabel(value As Label)
        B_기사콜갯수 = value
    End Sub
    Friend Function GetPenaltyLabel() As Label
        Return B_기사_페널
    End Function
    Friend Sub SetPenaltyLabel(value As Label)
        B_기사_페널 = value
    End Sub
    Friend Function GetTimeChangeLabel() As Label
        Return B_기사시간변경
    End Function
    Friend Sub SetTimeChangeLabel(value As Label)
        B_기사시간변경 = value
    End Sub
    Friend Function GetUnmanagedCallDeductionLabel() As Label
        Return B_비관리업소콜당차감
    End Function
    Friend Sub SetUnmanagedCallDeductionLabel(value As Label)
        B_비관리업소콜당차감 = value
    End Sub
    Friend Function GetDeductionTypeLabel() As Label
        Return B_차감유형
    End Function
    Friend Sub SetDeductionTypeLabel(value As Label)
        B_차감유형 = value
    End Sub
    Friend Function GetCallDeductionChangeLabel() As Label
        Return B_콜차감변경
    End Function
    Friend Sub SetCallDeductionChangeLabel(value As Label)
        B_콜차감변경 = value
    End Sub
    Friend Function GetContractAmountTextBox() As TextBox
        Return B_txt_기사_계약금액
    End Function
    Friend Sub SetContractAmountTextBox(value As TextBox)
        B_txt_기사_계약금액 = value
    End Sub
    Friend Function GetEl15Label() As Label
        Return Lab_기사_el15
    End Function
    Friend Sub SetEl15Label(value As Label)
        Lab_기사_el15 = value
    End Sub
    Friend Function GetEl14Label() As Label
        Return Lab_기사_el14
    End Function
    Friend Sub SetEl14Label(value As Label)
        Lab_기사_el14 = value
    End Sub
    Friend Function GetUnit1Label() As Label
        Return lab_기사_단위1
    End Function
    Friend Sub SetUnit1Label(value As Label)
        lab_기사_단위1 = value
    End Sub
    Friend Function GetDeliveryAgencyDeductionTypeCombo() As ComboBox
        Return B_cmb_기사_배달대행차감유형
    End Function
    Friend Sub SetDeliveryAgencyDeductionTypeCombo(value As ComboBox)
        B_cmb_기사_배달대행차감유형 = value
    End Sub
    Friend Function GetDailyDeductionTextBox() As TextBoxHint
        Return B_txt_기사_일차감
    End Function
    Friend Sub SetDailyDeductionTextBox(value As TextBoxHint)
        B_txt_기사_일차감 = value
    End Sub
    Friend Function GetSecondLabel() As Label
        Return secondLabel
    End Function
    Friend Sub SetSecondLabel(value As Label)
        secondLabel = value
    End Sub
    Friend Function GetDestinationChangeLabel() As Label
        Return B_목적지변경
    End Function
    Friend Sub SetDestinationChangeLabel(value As Label)
        B_목적지변경 = value
    End Sub
    Friend Function GetWithholdingReserveLabel() As Label
        Return B_원천징수_적립
    End Function
    Friend Sub SetWithholdingReserveLabel(value As Label)
        B_원천징수_적립 = value
    End Sub
End Class
End Namespace
