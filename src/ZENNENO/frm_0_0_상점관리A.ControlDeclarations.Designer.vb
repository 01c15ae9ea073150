Imports System.Data.SqlClient
Imports System.ComponentModel
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so a single list serves every instance of this form rather than one per window. A
    ''' WeakReference does not keep its target alive, so an entry can point to a form that has
    ''' already been collected. Read Target and check it for Nothing before using it.
    ''' </summary>
    Private Shared _liveFormReferences As List(Of WeakReference)
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning a new control to one of
    ''' these fields moves those handlers to the new control, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents tab_대리점_메뉴 As TabControl
    Friend WithEvents tlab__기사_공지전달갯수 As TLabel
    Friend WithEvents T_상점관리 As TabPage
    Friend WithEvents cmb_상점_즉시호출 As System.Windows.Forms.ComboBox
    Friend WithEvents lab_상점_원1 As Label
    Friend WithEvents btn_상점_상점소속지사명 As Button
    Friend WithEvents Lab_상점_el32 As Label
    Friend WithEvents txt_상점_개점 As TextBox
    Friend WithEvents Lab_상점_el20 As Label
    Friend WithEvents cmb_상점_기본대리점명 As ComboBox
    Friend WithEvents Lab_상점_el22 As Label
    Friend WithEvents txt_상점_폐점 As TextBox
    Friend WithEvents num_상점_즉시호출할증설정금액 As NumberInputControl.NumberInput
    Friend WithEvents 상점_Button14 As Button
    Friend WithEvents 상점_계약콜 As Label
    Friend WithEvents dbg_상점_상점관리 As DataGridView
    Friend WithEvents 상점_선택 As DataGridViewCheckBoxColumn
    Friend WithEvents num_상점_남은콜 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el34 As Label
    Friend WithEvents txt_상점_번지 As TextBox
    Friend WithEvents num_상점_계약콜 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el2 As Label
    Friend WithEvents Lab_상점_el4 As Label
    Friend WithEvents Lab_상점_el13 As Label
    Friend WithEvents txt_상점_위도 As TextBox
    Friend WithEvents P_상점_KSNET진행상태_서류승인대기중 As Panel
    Friend WithEvents 상점_chkcardSMS As CheckBox
    Friend WithEvents P_상점_KSNET진행상태_서류확인중 As Panel
    Friend WithEvents 상점_Button9 As Button
    Friend WithEvents 상점_CheckBox1 As CheckBox
    Friend WithEvents num_상점_버전 As NumericUpDown
    Friend WithEvents btn_상점_상점전체선택 As Button
    Friend WithEvents cmb_상점_대리점 As ComboBox
    Friend WithEvents txt_상점_경도 As TextBox
    Friend WithEvents L_상점_abel1 As Label
    Friend WithEvents lab_상점_소속대리점 As Label
    Friend WithEvents chk_상점_문자발송 As CheckBox
    Friend WithEvents btn_상점_종료 As Button
    Friend WithEvents txt_상점_검색내용 As TextBox
    Friend WithEvents 상점_조회항목 As ComboBox
    Friend WithEvents btn_상점_검색 As Button
    Friend WithEvents btn_상점_excel As Button
    Friend WithEvents 상점_Button1 As Button
    Friend WithEvents txt_상점_화면표시 As TextBox
    Friend WithEvents Lab_상점_el24 As Label
    Friend WithEvents CHK_상점_카드현금호출시금액필수_상점개별 As CheckBox
    Friend WithEvents ChK_상점_신주소사용_안함 As CheckBox
    Friend WithEvents Lab_상점_el8 As Label
    Friend WithEvents cm_상점_menu변경 As ContextMenuStrip
    Friend WithEvents 상점_배달대행퀵심부름으로변경ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 상점_퀵심부름배달대행으로변경ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Pic_상점_신규 As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Pic_상점_엑셀 As PictureBox
    Friend WithEvents Pic_상점_삭제 As PictureBox
    Friend WithEvents Pic_상점_저장 As PictureBox
    Friend WithEvents Pic_상점_종료 As PictureBox
    Friend WithEvents 배달운영설정 As GroupBox
    Friend WithEvents P_카카오주문코드입력 As Panel
    Friend WithEvents P_통합가상계좌사용여부 As Panel
    Friend WithEvents Label44 As Label
    Friend WithEvents lab_가상계좌번호_표시 As Label
    Friend WithEvents Lab_가상계좌은행_표시 As Label
    Friend WithEvents tab_설명모음 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents IconLIST As ImageList
    Friend WithEvents P_묶음콜_사용 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label29 As Label
    Friend WithEvents chk_상점_묶음콜사용여부 As CheckBox
    Friend WithEvents num_상점_묶음콜_할인금액 As NumberInputControl.NumberInput
    Friend WithEvents Label30 As Label
    Friend WithEvents tab_상점관리 As TabControl
    Friend WithEvents tab_상점기본정보 As TabPage
    Friend WithEvents Lab_상점_el47 As Label
    Friend WithEvents Lab_상점_el19 As Label
    Friend WithEvents P_상점_anel3 As Panel
    Friend WithEvents txt_상점_휴대전화 As InputTel
    Friend WithEvents txt_상점_전화번호 As InputTel
    Friend WithEvents P_상점_상점관리_대리점세팅용 As Panel
    Friend WithEvents CMB_상점_부가세적립 As ComboBox
    Friend WithEvents LAB_상점_추가요금옵션 As RichTextBox
    Friend WithEvents Btn_상점_추가요금옵션 As Button
    Friend WithEvents Label59 As Label
    Friend WithEvents TXT_SPC코드_OLDXX As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents A_Num_상점_부가세 As NumberInputControl.NumberInput
    Friend WithEvents Label5 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents btn_상점_상호변경 As Button
    Friend WithEvents cmb_상점_관리종류 As ComboBox
    Friend WithEvents cmb_상점_업체종류 As ComboBox
    Friend WithEvents txt_상점_상호 As TextBox
    Friend WithEvents txt_상점_업종 As TextBox
    Friend WithEvents Lab_상점_el25 As Label
    Friend WithEvents txt_상점_주소 As TextBox
    Friend WithEvents txt_상점_비밀번호 As TextBox
    Friend WithEvents Lab_상점_코드 As Label
    Friend WithEvents Lab_상점_el18 As Label
    Friend WithEvents txt_상점_ID As TextBox
    Friend WithEvents btn_상점_지도위치지정 As Button
    Friend WithEvents lab_상점_고객상호 As Label
    Friend WithEvents Lab_상점_el10 As Label
    Friend WithEvents Lab_상점_el35 As Label
    Friend WithEvents Lab_상점_el11 As Label
    Friend WithEvents Lab_상점_el14 As Label
    Friend WithEvents Lab_상점_el9 As Label
    Friend WithEvents Lab_상점_el16 As Label
    Friend WithEvents Lab_상점_el15 As Label
    Friend WithEvents Lab_상점_el12 As Label
    Friend WithEvents msk_상점_등록일자 As MaskedTextBox
    Friend WithEvents txt_상점_상점코드 As TextBox
    Friend WithEvents TXT_상점_메모 As TextBox
    Friend WithEvents lab_상점_추가정보 As Label
    Friend WithEvents lab_상점_카드정보 As Label
    Friend WithEvents P_상점_카드정보판넬 As Panel
    Friend WithEvents btn__상점_kcpIC카드등록 As Button
    Friend WithEvents P_카카오주문사용 As Panel
    Friend WithEvents txt_상점_카카오고유코드 As TextBox
    Friend WithEvents CHK_카카오연동코드 As CheckBox
    Friend WithEvents lab_카카오연동코드 As Label
    Friend WithEvents btn_배달료증빙서류 As Button
    Friend WithEvents btn_상점_상점부가세자료보기 As Button
    Friend WithEvents msk_상점_카드종료일 As MaskedTextBox
    Friend WithEvents cmb_상점_밴사종류 As ComboBox
    Friend WithEvents lab_상점_카드종료 As Label
    Friend WithEvents chk_상점_카드설정 As CheckBox
    Friend WithEvents btn_결제정보_KCP As Button
    Friend WithEvents txt_상점_CATPW_KCP As TextBox
    Friend WithEvents chk_상점_카드등록업체만보기 As CheckBox
    Friend WithEvents lab_상점_VAN선택 As Label
    Friend WithEvents lab_상점_사업자번호 As Label
    Friend WithEvents KCP신청 As Label
    Friend WithEvents lab_상점_메모2 As Label
    Friend WithEvents txt_상점_상점주소 As TextBox
    Friend WithEvents txt_상점_CATID_KCP As TextBox
    Friend WithEvents lab_상점_사업자 As Label
    Friend WithEvents lab_상점_catPW As Label
    Friend WithEvents txt_상점_사업자번호 As TextBox
    Friend WithEvents TXT_상점_사업자명 As TextBox
    Friend WithEvents P_상점_추가정보판넬 As Panel
    Friend WithEvents TXT_입금계좌_예금주 As TextBox
    Friend WithEvents chk_상점_배달시간설정 As CheckBox
    Friend WithEvents CHK_상점_내비요금제사용 As CheckBox
    Friend WithEvents CHK_지출증빙 As CheckBox
    Friend WithEvents CHK_입금계좌사용 As CheckBox
    Friend WithEvents 분1 As Label
    Friend WithEvents N_상점_주문종료시간분 As NumericUpDown
    Friend WithEvents cmb_상점_일월콜제한설정 As ComboBox
    Friend WithEvents N_상점_주문시간시작분 As NumericUpDown
    Friend WithEvents Lab_상점_el44 As Label
    Friend WithEvents 시간2 As Label
    Friend WithEvents pnl_상점_월골계약 As Panel
    Friend WithEvents cmb_상점_월콜마감일자 As ComboBox
    Friend WithEvents num_상점_월콜설정수 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el38 As Label
    Friend WithEvents Lab_상점_el37 As Label
    Friend WithEvents Lab_상점_el36 As Label
    Friend WithEvents N_상점_주문시간시작시 As NumericUpDown
    Friend WithEvents Lab_상점_외상잔액 As Label
    Friend WithEvents 시간1 As Label
    Friend WithEvents pnl_상점_일콜계약 As Panel
    Friend WithEvents num_상점_일콜설정수 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el39 As Label
    Friend WithEvents N_상점_주문종료시간시 As NumericUpDown
    Friend WithEvents P_상점_월자동차감 As Panel
    Friend WithEvents num_상점_월자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el41 As Label
    Friend WithEvents Lab_상점_el42 As Label
    Friend WithEvents Lab_상점_el43 As Label
    Friend WithEvents cmb_상점_월자동차감일자 As ComboBox
    Friend WithEvents pnl_상점_계약콜_초과금액설정 As Panel
    Friend WithEvents Lab_상점_el48 As Label
    Friend WithEvents num_상점_월계약콜당차감_초과콜수_종료 As NumberInputControl.NumberInput
    Friend WithEvents num_상점_월계약콜당차감이후금액 As NumberInputControl.NumberInput
    Friend WithEvents num_상점_월계약콜당차감_초과콜수 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el45 As Label
    Friend WithEvents Lab_상점_el46 As Label
    Friend WithEvents lab_입금계좌확인 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents lab_입금계좌 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Lab_상점_el21 As Label
    Friend WithEvents Lab_상점_el30 As Label
    Friend WithEvents Lab_상점_el23 As Label
    Friend WithEvents Lab_상점_el31 As Label
    Friend WithEvents Lab_상점_el29 As Label
    Friend WithEvents Lab_상점_el40 As Label
    Friend WithEvents Lab_상점_el28 As Label
    Friend WithEvents Lab_상점_el27 As Label
    Friend WithEvents Lab_상점_잔액표시 As Label
    Friend WithEvents lab_상점_충전잔액 As Label
    Friend WithEvents btn_상점_상점충전하기 As Button
    Friend WithEvents cmb_상점_요금방식 As ComboBox
    Friend WithEvents cmb_상점_월자동차감 As ComboBox
    Friend WithEvents CMB_상점_요금욥션 As ComboBox
    Friend WithEvents num_상점_약정금액 As NumberInputControl.NumberInput
    Friend WithEvents Lab_상점_el3 As Label
    Friend WithEvents msk_상점_계약일자 As MaskedTextBox
    Friend WithEvents chk_상점_계약설정 As CheckBox
    Friend WithEvents cmb_상점_지연시간 As ComboBox
    Friend WithEvents tab_상점가상계좌정보 As TabPage
    Friend WithEvents Label50 As Label
    Friend WithEvents T_상점관리_가상계좌P As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents num_상점_입금수수료면제금액 As NumberInputControl.NumberInput
    Friend WithEvents P_통합가상계좌_내역보기 As Panel
    Friend WithEvents Btn_가상계좌충전 As Button
    Friend WithEvents Btn_가상계좌번호_취소삭제 As Button
    Friend WithEvents Lab_가상계좌번호 As Label
    Friend WithEvents P_통합가상계좌신청 As Panel
    Friend WithEvents Cmb_통합가상계좌은행선택 As ComboBox
    Friend WithEvents btn_통합가상계좌_번호_신청 As Button
    Friend WithEvents lab_통합가상계좌은행명 As Label
    Friend WithEvents lab_통합가상계좌번호 As Label
    Friend WithEvents tab_카드충전등록하기 As TabPage
    Friend WithEvents P_카드충전_등록하기 As Panel
    Friend WithEvents btn_카드충전_등록하기 As Button
    Friend WithEvents txt_카드등록_유효기간월 As TextBox
    Friend WithEvents txt_카드등록_유효기간년도 As TextBox
    Friend WithEvents txt_카드등록_카드번호2 As TextBox
    Friend WithEvents txt_카드등록_카드번호3 As TextBox
    Friend WithEvents txt_카드등록_카드번호4 As TextBox
    Friend WithEvents CHK_카드등록_카드등록_사용여부 As CheckBox
    Friend WithEvents ChK_법인번호 As CheckBox
    Friend WithEvents chk_주민번호 As CheckBox
    Friend WithEvents lab_법인줄 As Label
    Friend WithEvents msk_txt_카드등록_주민번호2 As TextBox
    Friend WithEvents msk_txt_카드등록_주민번호1 As TextBox
    Friend WithEvents Label1_V As Label
    Friend WithEvents lab_주민번호입력필 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_카드등록_카드번호1 As TextBox
    Friend WithEvents txt_카드등록_종목 As TextBox
    Friend WithEvents txt_카드등록_업태 As TextBox
    Friend WithEvents txt_카드등록_대표 As TextBox
    Friend WithEvents txt_카드등록_상호 As TextBox
    Friend WithEvents lab_카드등록_결과 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5_V As Label
    Friend WithEvents CHK_사용여부 As CheckBox
    Friend WithEvents P_SPC그룹 As Panel
    Friend WithEvents CHK_SPC사용여부 As CheckBox
    Friend WithEvents TXT_SPC_상점코드 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents CMB_SPC브랜드 As ComboBox
    Friend WithEvents Btn_SPC사용여부저장 As Button
    Friend WithEvents CHK_신주소사용여부 As CheckBox
    Friend WithEvents TAB_카드종류설정 As TabControl
    Friend WithEvents KCP As TabPage
    Friend WithEvents KSNETPG As TabPage
    Friend WithEvents KSNETVAN As TabPage
    Friend WithEvents BTN_PG저장 As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents txt_KENETPG_상점아이디 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txt_KENETPG_일련번호 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents btn_상점_KSNET_결제정보 As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents CHK_결제우선KSVAN As CheckBox
    Friend WithEvents LAB_KSNET_터미널아이디 As Label
    Friend WithEvents CHK_KSNETPG우선결제 As CheckBox
    Friend WithEvents txt_KENETPG_터미널아이디 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents P_상점_일자동차감 As Panel
    Friend WithEvents num_상점_일자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents cmb_상점_일자동차감 As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents msk_상점_자동일차감_시작일자 As MaskedTextBox
    Friend WithEvents CHK_상점원천징수퍼센트 As CheckBox
    Friend WithEvents TXT_사업자3 As TextBox
    Friend WithEvents TXT_사업자2 As TextBox
    Friend WithEvents TXT_사업자1 As TextBox
    Friend WithEvents txt_이메일 As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents l사업자등록번 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TXT_상점그룹 As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CHK_월자동차감_부가세적용 As CheckBox
    Friend WithEvents CMB_월자동차감_부가세적립 As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CHK_콜당차감_부가세적용 As CheckBox
    Friend WithEvents Btn_센터부가세설정보기 As Button
    Friend WithEvents btn_결제정보_KICC As Button
    Friend WithEvents txt_상점_CATPW_KICC As TextBox
    Friend WithEvents KICC신청 As Label
    Friend WithEvents txt_상점_CATID_KICC As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents CHK_KCP우선 As CheckBox
    Friend WithEvents CHK_KICC우선결제 As CheckBox
    Friend WithEvents LAB_가상계좌_업체명 As Label
    Friend WithEvents btn_결제정보_KIS As Button
    Friend WithEvents txt_상점_CATID_KIS As TextBox
    Friend WithEvents txt_상점_결제식별번호_KIS As TextBox
    Friend WithEvents KIS신청 As Label
    Friend WithEvents txt_대표자주민번호 As TextBox
    Friend WithEvents txt_대표자성명 As TextBox
    Friend WithEvents 주민번호 As Label
    Friend WithEvents msk_사업자주민번호앞 As TextBox
    Friend WithEvents txt_사업자성명 As TextBox
    Friend WithEvents tab_선택상점_일괄변경 As TabPage
    Friend WithEvents btn_변경취소 As Button
    Friend WithEvents Btn_선택항목_일괄변경 As Button
    Friend WithEvents A_CHK_상점_기사배정후콜취소 As CheckBox
    Friend WithEvents A_CHK_지도영역상점보기 As CheckBox
    Friend WithEvents A_CHK_결제액기사상점자동충전사용개별 As CheckBox
    Friend WithEvents A_CHK_상점_내비요금제사용 As CheckBox
    Friend WithEvents A_CHK_지출증빙 As CheckBox
    Friend WithEvents A_CHK_상점_호출시_결제금액입력필수 As CheckBox
    Friend WithEvents A_chk_상점_선결제금액입력의무사용 As CheckBox
    Friend WithEvents A_chk_상점_고객전화번호_입력의무 As CheckBox
    Friend WithEvents L17_기사결제 As Label
    Friend WithEvents L16_지도설정 As Label
    Friend WithEvents L15_네비요금제 As Label
    Friend WithEvents L14_지출증빙 As Label
    Friend WithEvents L13_호출결제 As Label
    Friend WithEvents L12_기사배정 As Label
    Friend WithEvents L11_선결제금액 As Label
    Friend WithEvents L10_고객전화 As Label
    Friend WithEvents L09_시간변경 As Label
    Friend WithEvents L08_목적지변경 As Label
    Friend WithEvents A_CMB_상점_전표_배정이외_목적지변경_가능여부 As ComboBox
    Friend WithEvents A_CMB_상점시간변경가능여부 As ComboBox
    Friend WithEvents L07_도착시간 As Label
    Friend WithEvents A_cmb_상점_지연시간 As ComboBox
    Friend WithEvents Label54 As Label
    Friend WithEvents A_P_상점_일자동차감 As Panel
    Friend WithEvents Label55 As Label
    Friend WithEvents A_msk_상점_자동일차감_시작일자 As MaskedTextBox
    Friend WithEvents A_num_상점_일자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Label56 As Label
    Friend WithEvents L06_일자동차감 As Label
    Friend WithEvents A_cmb_상점_일자동차감 As ComboBox
    Friend WithEvents A_P_상점_월자동차감 As Panel
    Friend WithEvents A_CHK_월자동차감_부가세적용 As CheckBox
    Friend WithEvents A_num_상점_월자동차감금액 As NumberInputControl.NumberInput
    Friend WithEvents Label57 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents A_cmb_상점_월자동차감일자 As ComboBox
    Friend WithEvents L05_월자동차감 As Label
    Friend WithEvents A_cmb_상점_월자동차감 As ComboBox
    Friend WithEvents A_Panel1 As Panel
    Friend WithEvents A_num_상점_약정금액 As NumberInputControl.NumberInput
    Friend WithEvents Label64 As Label
    Friend WithEvents A_CHK_콜당차감_부가세적용 As CheckBox
    Friend WithEvents A_CMB_상점_요금욥션 As ComboBox
    Friend WithEvents L04_요금옵션 As Label
    Friend WithEvents L03_호출옵션 As Label
    Friend WithEvents L02_요금방식 As Label
    Friend WithEvents A_cmb_상점_요금방식 As ComboBox
    Friend WithEvents A_cmb_상점_목적지없이_호출가능여부 As ComboBox
    Friend WithEvents A_CMB_상점_부가세적립 As ComboBox
    Friend WithEvents L01_부가세적용 As Label
    Friend WithEvents Btn_전체선택 As Button
    Friend WithEvents Btn_PGM합산표시_설정 As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents CMB_카드충전수수료 As ComboBox
    Friend WithEvents btn_카드충전수수료_일괄설정 As Button
    Friend WithEvents Lab_상점RECNO As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents CHK_부가세적용 As CheckBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Btn_부가세저장 As Button
    Friend WithEvents A_Chk_부가세적용 As CheckBox
    Friend WithEvents A_CHK_지출증빙허용 As CheckBox
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents DBG_기본상점 As DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents p_상점개별설정_2025 As Panel
    Friend WithEvents LS_가능 As Label
    Friend WithEvents LS_불가 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Label71 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents LS_사용 As Label
    Friend WithEvents LS_중지 As Label
    Friend WithEvents LS_미사용 As Label
    Friend WithEvents L_사용중지 As Label
    Friend WithEvents L_기사배정후콜취소 As Label
    Friend WithEvents L_선결제금액입력의무사용 As Label
    Friend WithEvents L_상점PGM합산표기 As Label
    Friend WithEvents L_포장완료사용 As Label
    Friend WithEvents L_할증영격상점보기설정 As Label
    Friend WithEvents L_배정대기전환허용여부 As Label
    Friend WithEvents L_현금결제자동충전 As Label
    Friend WithEvents L_호출시결제금액입력의무사용 As Label
    Friend WithEvents L_시간변경 As Label
    Friend WithEvents L_목적지변경 As Label
    Friend WithEvents L_좌표없는목적지호출 As Label
    Friend WithEvents L_고객전화번호입력의무사용 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Btn_상점엑셀 As Button
    Friend WithEvents Btn_상점신규 As Button
    Friend WithEvents Btn_상점삭제 As Button
    Friend WithEvents Btn_상점저장 As Button
    Friend WithEvents Num_거리요금제옵션 As NumberInputControl.NumberInput
    Friend WithEvents Label45 As Label
    Friend WithEvents A_num_상점_거리요금제욥션 As NumberInputControl.NumberInput
    Friend WithEvents L18_거리요금제옵션 As Label
    Friend WithEvents P_지사관리자_대리점선택 As Panel
    Friend WithEvents P_지사선택 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents CMB_지사선택 As ComboBox
    Friend WithEvents P_서버선택 As Panel
    Friend WithEvents cmb_상점_서버선택 As ComboBox
    Friend WithEvents LAB_가상계좌번호_확인 As Label
    Friend WithEvents Label69 As Label

    ''' <summary>
    ''' Each DataTable here has its own SqlDataAdapter. Fill loads a table through the adapter's
    ''' SelectCommand. Update writes changed rows back only through the Insert, Update and Delete
    ''' commands set on the adapter it is called on, so a table saved through a different adapter is
    ''' written with that adapter's commands.
    ''' </summary>
    Private _storeDataTable As DataTable
    Private _storeDataAdapter As SqlDataAdapter
    Private _agencyDataTable As DataTable
    Private _agencyDataAdapter As SqlDataAdapter
    Private _driverDataTable As DataTable
    Private _driverDataAdapter As SqlDataAdapter
    Private _lookupDataTable As DataTable
    Private _lookupDataAdapter As SqlDataAdapter
    Private _feeDataTable As DataTable
    Private _feeDataAdapter As SqlDataAdapter
    Private _branchDataTable As DataTable
    Private _branchDataAdapter As SqlDataAdapter
    Private _serverDataTable As DataTable
    Private _serverDataAdapter As SqlDataAdapter
    Private _cardDataTable As DataTable
    Private _cardDataAdapter As SqlDataAdapter
    Private _accountDataTable As DataTable
    Private _accountDataAdapter As SqlDataAdapter
    Private _vatDataTable As DataTable
    Private _vatDataAdapter As SqlDataAdapter
    Private _contractDataTable As DataTable
    Private _contractDataAdapter As SqlDataAdapter
    Private _chargeDataTable As DataTable
    Private _chargeDataAdapter As SqlDataAdapter
    Private _settlementDataTable As DataTable
    Private _settlementDataAdapter As SqlDataAdapter
    Private _noticeDataTable As DataTable
    Private _noticeDataAdapter As SqlDataAdapter
    Private _historyDataTable As DataTable
    Private _historyDataAdapter As SqlDataAdapter
    Private _isDirty2 As Boolean

    ''' <summary>
    ''' Strings start as Nothing. In VB, s = "" is True when s is Nothing, but calling a member such
    ''' as Length or Trim on it throws NullReferenceException.
    ''' </summary>
    Private _lastStoreCode As String
    Private _selectedKey As String

    ''' <summary>
    ''' Dim at class level declares a Private field, so these three behave exactly like the Private
    ''' fields around them.
    ''' </summary>
    Dim _rowCount As Long
    Dim _recordCount As Long
    Private _elapsedTicks As Long
    Private _filterText As String
    Private _filterColumn As String
    Private _isReadOnly2 As Boolean

    ''' <summary>
    ''' A Const is fixed at compile time and belongs to the type, not to an instance, so it cannot
    ''' be changed at run time.
    ''' </summary>
    Private Const _maxRetryCount As Integer = 9

    ''' <summary>
    ''' _storeCodeLength and _phoneLength both equal 34 but are separate constants, so changing one
    ''' leaves the other as it is.
    ''' </summary>
    Private Const _storeCodeLength As Integer = 34
    Private Const _phoneLength As Integer = 34
    Private _gridDataTable As DataTable
    Private _gridDataAdapter As SqlDataAdapter
    Private _itemValues() As String
    Private _lastUpdateTicks As Long
    ''' <summary>
    ''' The amounts and balances here are Long, so they range up to 9,223,372,036,854,775,807.
    ''' Assigning one to an Integer field throws OverflowException once the value passes
    ''' 2,147,483,647.
    ''' </summary>
    Private _balance3 As Long
    Private _minValue As Long
    Private _sumAmount As Long
    Private _totalAmount As Long
    Private _discountAmount As Long
    Private _feeAmount As Long
    Private _surchargeAmount As Long
    Private _callFeeAmount As Long

    Dim _sortIndex As Integer
    Private _balance As Long
    Private _selectedRow As Integer
    ''' <summary>
    ''' DateTime is a value type, so this field is never Nothing. Until it is assigned it holds
    ''' DateTime.MinValue, so an unset value shows up only when compared against MinValue.
    ''' </summary>
    Private _lastSavedAt As System.DateTime


    Private _currentIndex As Integer
    Private _deliveryDataTable As DataTable
    Private _dataAdapter As SqlDataAdapter
    Private _paymentDataTable As DataTable
    Private _paymentDataAdapter As SqlDataAdapter

    Private _isExporting As Boolean
    Private _balance2 As Long
    Private _dateFormat As String
    ''' <summary>
    ''' ColumnCount is a compile-time constant of 54, separate from the _columnCount field below.
    ''' That field starts at 0 and can change at run time.
    ''' </summary>
    Private Const ColumnCount As Integer = 54

    Private _phoneText As String
    Private _queryText As String
    Private _closingBalance As Long

    Private _customerName As String

    Private _titleText As String

    Private _drawerIndex As Integer
    Private _checkIndex As Integer

    Private _vatDeductionOriginal As Integer

    Private _optionMode As Integer

    Private _detailAddressText As String
    ''' <summary>
    ''' Single keeps about seven significant digits, so exact equality tests on computed values in
    ''' these two fields can fail because of rounding.
    ''' </summary>
    Private _scaleValue As Single

    Private _bulkChangeDataTable As DataTable
    Private _bulkChangeDataAdapter As SqlDataAdapter
    Private _isBulkChanging As Boolean

End Class
End Namespace
