Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_대리점_상점관리_일괄설정
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents A_CMB_상점_부가세적립 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents L_부가세적용 As System.Windows.Forms.Label
    Friend WithEvents A_Num_상점_부가세 As NumberInputControl.NumberInput
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents L_호출옵션 As System.Windows.Forms.Label
    Friend WithEvents L_요금방식 As System.Windows.Forms.Label
    Friend WithEvents A_cmb_상점_요금방식 As System.Windows.Forms.ComboBox
    Friend WithEvents A_cmb_상점_목적지없이_호출가능여부 As System.Windows.Forms.ComboBox
    Friend WithEvents A_Panel1 As System.Windows.Forms.Panel
    Friend WithEvents A_num_상점_약정금액 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el3 As System.Windows.Forms.Label
    Friend WithEvents A_CHK_콜당차감_부가세적용 As System.Windows.Forms.CheckBox
    Friend WithEvents A_CMB_상점_요금욥션 As System.Windows.Forms.ComboBox
    Friend WithEvents L_요금옵션 As System.Windows.Forms.Label
    Friend WithEvents A_P_상점_월자동차감 As System.Windows.Forms.Panel
    Friend WithEvents A_CHK_월자동차감_부가세적용 As System.Windows.Forms.CheckBox
    Friend WithEvents A_num_상점_월자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el41 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_el42 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_el43 As System.Windows.Forms.Label
    Friend WithEvents A_cmb_상점_월자동차감일자 As System.Windows.Forms.ComboBox
    Friend WithEvents L_월자동차감 As System.Windows.Forms.Label
    Friend WithEvents A_cmb_상점_월자동차감 As System.Windows.Forms.ComboBox
    Friend WithEvents A_P_상점_일자동차감 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents A_msk_상점_자동일차감_시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents A_num_상점_일자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents L_일자동차감 As System.Windows.Forms.Label
    Friend WithEvents A_cmb_상점_일자동차감 As System.Windows.Forms.ComboBox
    Friend WithEvents L_도착시간 As System.Windows.Forms.Label
    Friend WithEvents A_cmb_상점_지연시간 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_상점_el5 As System.Windows.Forms.Label
    Friend WithEvents A_CHK_상점_기사배정후콜취소 As System.Windows.Forms.CheckBox
    Friend WithEvents A_CHK_지도영역상점보기 As System.Windows.Forms.CheckBox
    Friend WithEvents A_HK_결제액기사상점자동충전사용개별 As System.Windows.Forms.CheckBox
    Friend WithEvents A_CHK_상점_내비요금제사용 As System.Windows.Forms.CheckBox
    Friend WithEvents A_CHK_지출증빙 As System.Windows.Forms.CheckBox
    Friend WithEvents A_CHK_상점_호출시_결제금액입력필수 As System.Windows.Forms.CheckBox
    Friend WithEvents A_chk_상점_선결제금액입력의무사용 As System.Windows.Forms.CheckBox
    Friend WithEvents A_chk_상점_고객전화번호_입력의무 As System.Windows.Forms.CheckBox
    Friend WithEvents L_기사결제 As System.Windows.Forms.Label
    Friend WithEvents L_네비요금제 As System.Windows.Forms.Label
    Friend WithEvents L_지출증빙 As System.Windows.Forms.Label
    Friend WithEvents L_시간변경 As System.Windows.Forms.Label
    Friend WithEvents L_목적지변경 As System.Windows.Forms.Label
    Friend WithEvents A_CMB_상점_전표_배정이외_목적지변경_가능여부 As System.Windows.Forms.ComboBox
    Friend WithEvents A_CMB_상점시간변경가능여부 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_선택항목_일괄변겨 As System.Windows.Forms.Button
    Friend WithEvents btn_변경취소 As System.Windows.Forms.Button
    Friend WithEvents L_고객전화 As System.Windows.Forms.Label
    Friend WithEvents L_선결제금액 As System.Windows.Forms.Label
    Friend WithEvents L_기사배정 As System.Windows.Forms.Label
    Friend WithEvents L_호출결제 As System.Windows.Forms.Label
    Friend WithEvents L_지도설정 As System.Windows.Forms.Label
    Friend WithEvents B_CHK_기사_목적지_변경허용 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_기사원천징수사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents B_CHK_원천징수상점대리점적립 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_상점별_콜당차감_설정_비회원 As System.Windows.Forms.Button
    Friend WithEvents btn_기사_사용유무 As System.Windows.Forms.Label
    Friend WithEvents CMB_기사_사용유무 As System.Windows.Forms.ComboBox
    Friend WithEvents B_txt_기사_비관리업소콜당차감 As System.Windows.Forms.TextBox
    Friend WithEvents B_txt_기사_퀵심부름차감금액 As System.Windows.Forms.TextBox
    Friend WithEvents cmb_기사_카드결제여부 As System.Windows.Forms.ComboBox
    Friend WithEvents B_cmb_기사_Penalty As System.Windows.Forms.ComboBox
    Friend WithEvents B_lab_콜표시지연초 As System.Windows.Forms.Label
    Friend WithEvents Lab_기사_el13 As System.Windows.Forms.Label
    Friend WithEvents B_기사_콜갯수 As System.Windows.Forms.ComboBox
    Friend WithEvents B_num_기사_초지연시간공유 As NumberInputControl.NumberInput
    Friend WithEvents btn_기사_상점거부 As System.Windows.Forms.Button
    Friend WithEvents BTN_기사_페널티 As System.Windows.Forms.Button
    Friend WithEvents Lab_기사_el12 As System.Windows.Forms.Label
    Friend WithEvents lab_기사_단위2 As System.Windows.Forms.Label
    Friend WithEvents B_cmb_기사_기사시간변경 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_기사_비관리업소콜당차감 As System.Windows.Forms.ComboBox
    Friend WithEvents B_cmb_기사_퀵심부름차감유형 As System.Windows.Forms.ComboBox
    Friend WithEvents B_기사콜표시지연 As System.Windows.Forms.Label
    Friend WithEvents B_기사콜갯수 As System.Windows.Forms.Label
    Friend WithEvents B_기사_페널 As System.Windows.Forms.Label
    Friend WithEvents B_기사시간변경 As System.Windows.Forms.Label
    Friend WithEvents B_비관리업소콜당차감 As System.Windows.Forms.Label
    Friend WithEvents B_차감유형 As System.Windows.Forms.Label
    Friend WithEvents B_콜차감변경 As System.Windows.Forms.Label
    Friend WithEvents B_txt_기사_계약금액 As System.Windows.Forms.TextBox
    Friend WithEvents B_txt_기사_일차감 As TextBoxHint
    Friend WithEvents Lab_기사_el15 As System.Windows.Forms.Label
    Friend WithEvents Lab_기사_el14 As System.Windows.Forms.Label
    Friend WithEvents lab_기사_단위1 As System.Windows.Forms.Label
    Friend WithEvents B_cmb_기사_배달대행차감유형 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents B_목적지변경 As System.Windows.Forms.Label
    Friend WithEvents B_원천징수_적립 As System.Windows.Forms.Label
End Class
End Namespace
