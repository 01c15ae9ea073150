Imports System.Data.SqlClient

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlab__기사_공지전달갯수 As TLabel
    Friend WithEvents btn_기사_사용유무 As Label
    Friend WithEvents cmb_기사_조회항목 As ComboBox
    Friend WithEvents txt_기사_검색내용 As TextBox
    Friend WithEvents btn_기사_검색 As Button
    Friend WithEvents Lab_기사_el21 As Label
    Friend WithEvents Lab_기사_el19 As Label
    Friend WithEvents lab_기사_콜표시지연 As Label
    Friend WithEvents btn_기사_기사전체선택 As Button
    Friend WithEvents cmb_기사_대리점 As ComboBox
    Friend WithEvents num_기사_초지연시간공유 As NumberInputControl.NumberInput
    Friend WithEvents cmb_기사_기사그룹 As ComboBox
    Friend WithEvents Lab_기사_el47 As Label
    Friend WithEvents Pan_기사_el2 As Panel
    Friend WithEvents Lab_기사_el16 As Label
    Friend WithEvents lab_기사_가불잔액 As Label
    Friend WithEvents txt_기사_계약금액 As TextBox
    Friend WithEvents txt_기사_일차감 As TextBoxHint
    Friend WithEvents Lab_기사_el15 As Label
    Friend WithEvents Lab_기사_el14 As Label
    Friend WithEvents Lab_기사자액표시 As Label
    Friend WithEvents txt_기사_비관리업소콜당차감 As TextBox
    Friend WithEvents txt_기사_퀵심부름차감금액 As TextBox
    Friend WithEvents lab_기사_충전잔액 As Label
    Friend WithEvents But_기사_ton6 As Button
    Friend WithEvents cmb_기사_Penalty As ComboBox
    Friend WithEvents Lab_기사_el13 As Label
    Friend WithEvents cmb_기사_콜갯수 As ComboBox
    Friend WithEvents btn_기사_상점거부 As Button
    Friend WithEvents BTN_기사_페널티 As Button
    Friend WithEvents Lab_기사_el12 As Label
    Friend WithEvents lab_기사_단위2 As Label
    Friend WithEvents lab_기사_단위1 As Label
    Friend WithEvents cmb_기사_배달대행차감유형 As ComboBox
    Friend WithEvents cmb_기사_비관리업소콜당차감 As ComboBox
    Friend WithEvents cmb_기사_퀵심부름차감유형 As ComboBox
    Friend WithEvents Pan_기사_el1 As Panel
    Friend WithEvents p_기사_배달원관리_대리점세팅 As Panel
    Friend WithEvents chk_기사_콜과거순서로만보기 As CheckBox
    Friend WithEvents Pan_기사_el7 As Panel
    Friend WithEvents Pan_기사_el3 As Panel
    Friend WithEvents chk_기사_전체기사콜보기 As CheckBox
    Friend WithEvents P_기사_배달금액_기사자동충전 As Panel
    Friend WithEvents CHK_기사_기사원터치콜잡기사 As CheckBox
    Friend WithEvents Pan_기사_원터치_투터치_골잡기 As Panel
    Friend WithEvents CHK_기사_기사픽업강제여부 As CheckBox
    Friend WithEvents P_기사콜_잡기_보기_지연설정 As Panel
    Friend WithEvents cmb_기사_콜잡기지연_종류 As ComboBox
    Friend WithEvents btn_기사_콜지연시간기록 As Button
    Friend WithEvents chk_기사_콜_잡기_보기_지연시간설정 As CheckBox
    Friend WithEvents lab_기사_초표시 As Label
    Friend WithEvents num_기사_전체기사_콜잡기지연 As NumberInputControl.NumberInput
    Friend WithEvents txt_기사_성명 As TextBox
    Friend WithEvents txt_기사_등록번호 As TextBox
    Friend WithEvents txt_기사_ID As TextBox
    Friend WithEvents txt_기사_비밀번호 As TextBox
    Friend WithEvents txt_기사_소속코드 As TextBox
    Friend WithEvents txt_기사_휴대전화 As TextBox
    Friend WithEvents txt_기사_메모 As TextBox
    Friend WithEvents msk_기사_생년월일 As MaskedTextBox
    Friend WithEvents msk_기사_등록일자 As MaskedTextBox
    Friend WithEvents But_기사_대리점 As Button
    Friend WithEvents cmb_기사_기본대리점명 As ComboBox
    Friend WithEvents Lab_기사_el4 As Label
    Friend WithEvents Lab_기사_el7 As Label
    Friend WithEvents Lab_기사_el10 As Label
    Friend WithEvents Lab_기사_el2 As Label
    Friend WithEvents chk_기사_전화번호_XX As CheckBox
    Friend WithEvents Lab_기사_el5 As Label
    Friend WithEvents Lab_기사_el8 As Label
    Friend WithEvents Lab_기사_el6 As Label
    Friend WithEvents Lab_기사_el9 As Label
    Friend WithEvents dbg_기사_배달원관리 As DataGridView
    Friend WithEvents 기사_선택 As DataGridViewCheckBoxColumn
    Friend WithEvents txt_기사_전화 As TextBox
    Friend WithEvents Pic_기사_종료 As PictureBox
    Friend WithEvents Pic_기사_엑셀 As PictureBox
    Friend WithEvents Pic_기사_삭제 As PictureBox
    Friend WithEvents Pic_기사_저장 As PictureBox
    Friend WithEvents Pic_기사_신규 As PictureBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Chk_기사와이파이사용여부 As CheckBox
    Friend WithEvents P_기사메세지전송허용 As Panel
    Friend WithEvents CHK_기사메세지전송허용 As CheckBox
    Friend WithEvents btn_기사_이름변경 As Button
    Friend WithEvents lab__기사_성명 As Label
    Friend WithEvents P_기사정보 As Panel
    Friend WithEvents 분2 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents N_기사인증_기사_근무종료분 As NumericUpDown
    Friend WithEvents N_기사인증_기사_근무시작분 As NumericUpDown
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents N_기사인증_기사_근무종료시 As NumericUpDown
    Friend WithEvents N_기사인증_기사_근무시작시 As NumericUpDown
    Friend WithEvents msk_기사인증_기사_입사일 As MaskedTextBox
    Friend WithEvents Cmb_기사인증_기사_차량번호 As ComboBox
    Friend WithEvents Cmb_기사인증_기사_배달통사이즈 As ComboBox
    Friend WithEvents Lab_기사_입사일 As Label
    Friend WithEvents lab_기사_생년월일 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents lab_기사_배달통유무 As Label
    Friend WithEvents lab_기사_근무시간 As Label
    Friend WithEvents LAB_기사_휴무일 As Label
    Friend WithEvents txt_기사인증_기사_휴무일 As TextBox
    Friend WithEvents lab_기사_배달경력 As Label
    Friend WithEvents txt_기사인증_기사_배달경력 As TextBox
    Friend WithEvents lab_기사_메모 As Label
    Friend WithEvents 배달지역 As Label
    Friend WithEvents txt_기사인증_기사_메모1 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents TXT_기사인증_기사_배달가능지역 As TextBox
    Friend WithEvents txt_기사인증_기사_사는곳 As TextBox
    Friend WithEvents lab_기사_신상정보 As Label
    Friend WithEvents chk_기사_대리점_앱접속허용여부 As CheckBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txt_기사인증_기사_실명 As TextBox
    Friend WithEvents msk_기사인증_기사_주민번호뒤 As TextBox
    Friend WithEvents msk_기사인증_기사_주민번호앞 As TextBox
    Friend WithEvents chk_기사인증_개인정보동의 As CheckBox
    Friend WithEvents lab_개인정보동의 As Label
    Friend WithEvents GRO_개인정보동의항목 As GroupBox
    Friend WithEvents CHK_기사_기사충전권한 As CheckBox
    Friend WithEvents CHK_기사_상점충전권한 As CheckBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents tab_기사_설정 As TabControl
    Friend WithEvents tab_기사기본정보 As TabPage
    Friend WithEvents tab_기사_출금계좌_정보 As TabPage
    Friend WithEvents tab_산업안전법령 As TabPage
    Friend WithEvents T기사관리_가상계좌P As Panel
    Friend WithEvents Label43 As Label
    Friend WithEvents CMB_기사_가상계좌출금요일 As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents BTN_통합가상계좌_출금신청 As Button
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents P_가상계좌입력_기본폼 As Panel
    Friend WithEvents txt_통합가상계좌_출금예금주 As TextBox
    Friend WithEvents txt_통합가상계좌_출금계좌번호 As TextBox
    Friend WithEvents CHK_입금계좌_사용여부 As CheckBox
    Friend WithEvents txt_통합가상계좌_출금은행명 As ComboBox
    Friend WithEvents CHK_계좌번호_존재확인 As CheckBox
    Friend WithEvents P_출금계좌_확인유무 As Panel
    Friend WithEvents Label48 As Label
    Friend WithEvents btn_입금여부확인 As Button
    Friend WithEvents CHK_대리점잔액보기여부 As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CHK_자사콜만보기 As CheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents LAB_기사_추가요금옵션 As RichTextBox
    Friend WithEvents Btn_기사_추가요금옵션 As Button
    Friend WithEvents Label45 As Label
    Friend WithEvents num_기사통장유지잔액 As NumberInputControl.NumberInput
    Friend WithEvents CHK_원천징수상점대리점적립 As CheckBox
    Friend WithEvents Pan_기사_el9 As Panel
    Friend WithEvents CHK_기사_기사배정취소요청허용 As CheckBox
    Friend WithEvents btn_배정취소허용초 As Button
    Friend WithEvents num_배정취소허용 As NumberInputControl.NumberInput
    Friend WithEvents Label17 As Label
    Friend WithEvents P_가배정사용시간 As Panel
    Friend WithEvents Label29 As Label
    Friend WithEvents btn_기사_원클릭_가배정허용시간 As Button
    Friend WithEvents num_기사_원클릭_가배정허용시간 As NumberInputControl.NumberInput
    Friend WithEvents Label28 As Label
    Friend WithEvents txt_기사_대리점앱접속전화번호 As TextBox
    Friend WithEvents btn_배정페널티저장 As Button
    Friend WithEvents Label37 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents num_배정취소_패널티_시작초 As NumberInputControl.NumberInput
    Friend WithEvents num_배정취소_페털티_금액 As NumberInputControl.NumberInput
    Friend WithEvents P_기사앱목적지거리표시 As Panel
    Friend WithEvents CHK_기사앱목적지거리표시 As CheckBox
    Friend WithEvents P_취소콜_설정 As Panel
    Friend WithEvents Label36 As Label
    Friend WithEvents NUM__배정취소_패널티_지연적용초 As NumberInputControl.NumberInput
    Friend WithEvents Label44 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents num_배정취소_패널티_누적횟수_시작 As NumberInputControl.NumberInput
    Friend WithEvents cmb_배정취소_패널티_지연적용방법 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents CHK_콜남은시간순서로보기 As CheckBox
    Friend WithEvents Tab_기사_가상계좌설정 As TabPage
    Friend WithEvents P_대리점포인트유지잔액 As Panel
    Friend WithEvents btn_대리점포인트유지잔액_저장 As Button
    Friend WithEvents Label66 As Label
    Friend WithEvents num_대리점포인트유지잔액 As NumberInputControl.NumberInput
    Friend WithEvents Label67 As Label
    Friend WithEvents Button51 As Button
    Friend WithEvents CHK_기사원천징수사용여부 As CheckBox
    Friend WithEvents lab_top As Label
    Friend WithEvents Button22 As Button
    Friend WithEvents Btn_통합가상계좌_변경내용_저장하기 As Button
    Friend WithEvents CHK_기사_목적지_변경허용 As CheckBox
    Friend WithEvents num_GI_배정취소페널티적용시작건수 As NumberInputControl.NumberInput
    Friend WithEvents Label53 As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label68 As Label
    Friend WithEvents TXT_기사인증_이륜면허 As TextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents msk_기사인증_기사_안전운행최종점검 As MaskedTextBox
    Friend WithEvents CHK_기사인증_안전모보유 As CheckBox
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents btn_기사인증_주의사항확인 As Button
    Friend WithEvents Tab_통계항목보기설정 As TabPage
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label72 As Label
    Friend WithEvents CHK_통계_각종차감 As CheckBox
    Friend WithEvents CHK_통계_상점출 As CheckBox
    Friend WithEvents CHK_통계_대리점입 As CheckBox
    Friend WithEvents CHK_통계_고용보험료 As CheckBox
    Friend WithEvents CHK_통계_대리점출 As CheckBox
    Friend WithEvents CHK_통계_상점입 As CheckBox
    Friend WithEvents CHK_통계_원천징수 As CheckBox
    Friend WithEvents CHK_통계_수수료 As CheckBox
    Friend WithEvents Btn_기사앱_통계보기감추기 As Button
    Friend WithEvents CHK_통계_신버전으로보기 As CheckBox
    Friend WithEvents Label74 As Label
    Friend WithEvents TXT_기사인증_기사_국적 As TextBox
    Friend WithEvents CHK_기사인증_외국인 As CheckBox
    Friend WithEvents p_외국인체류구분 As Panel
    Friend WithEvents Label75 As Label
    Friend WithEvents CMB_기사인증_체류코드 As ComboBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents CMB_기사인증_체류구분 As ComboBox
    Friend WithEvents CHK_지역지사_기사보기고정 As CheckBox
    Friend WithEvents Btn_기사배달시간일괄설정 As Button
    Friend WithEvents Btn_선택기사_강제로그아웃 As Button
    Friend WithEvents Btn_전체기사_강제로그아웃 As Button
    Friend WithEvents Lab_기사가상계좌발부주의 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents num_기사거리설정_m As NumberInputControl.NumberInput
    Friend WithEvents Btn_기사거리설정_저장 As Button
    Friend WithEvents P_기사거리설정 As Panel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label83 As Label
    Friend WithEvents CHK_기사인증_기사_시간제보험_사용여부 As CheckBox
    Friend WithEvents TXT_기사인증_기사_실제_차량번호 As TextBox
    Friend WithEvents Label82 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents LAB_구간요금변경 As Label
    Friend WithEvents Pan_구간요금설정 As Panel
    Friend WithEvents btn_콜당요금설정저장 As Button
    Friend WithEvents Label94 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents txt_요금종료2 As NumberInputControl.NumberInput
    Friend WithEvents txt_요금시작1 As NumberInputControl.NumberInput
    Friend WithEvents txt_요금차감2 As NumberInputControl.NumberInput
    Friend WithEvents txt_요금차감1 As NumberInputControl.NumberInput
    Friend WithEvents txt_요금종료1 As NumberInputControl.NumberInput
    Friend WithEvents txt_요금시작2 As NumberInputControl.NumberInput
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Button21 As Button
    Friend WithEvents DBG_변경내용 As DataGridView
    Friend WithEvents Label88 As Label
    Friend WithEvents Chk_기사_대기콜보기권한 As CheckBox
    Friend WithEvents Btn_기사인증_근무시간일괄적용 As Button
    Friend WithEvents Btn_상점별_콜당차감_설정_비회원 As Button
    Friend WithEvents NUM_페널티누적건수완료기사에게충전금액 As NumberInputControl.NumberInput
    Friend WithEvents num_GI_배정취소페널티적용누적건수 As NumberInputControl.NumberInput
    Friend WithEvents Label99 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents CHK_기사_기사투터치콜잡기사 As CheckBox
    Friend WithEvents btn_설정저장_원투터치 As Button
    Friend WithEvents Label102 As Label
    Friend WithEvents Panel18 As Panel
    Friend WithEvents B_Tab_일괄변경CHK_기사콜당차감금액합산보기 As TabPage
    Friend WithEvents B07_기사콜표시지연 As Label
    Friend WithEvents B06_기사콜갯수 As Label
    Friend WithEvents B05_기사_페널 As Label
    Friend WithEvents B04_기사시간변경 As Label
    Friend WithEvents B03_비관리업소콜당차감 As Label
    Friend WithEvents B02_차감유형 As Label
    Friend WithEvents B_txt_기사_비관리업소콜당차감 As TextBox
    Friend WithEvents B_txt_기사_퀵심부름차감금액 As TextBox
    Friend WithEvents B_cmb_기사_Penalty As ComboBox
    Friend WithEvents B_lab_콜표시지연초 As Label
    Friend WithEvents B_cmb_기사_콜갯수 As ComboBox
    Friend WithEvents B_num_기사_초지연시간공유 As NumberInputControl.NumberInput
    Friend WithEvents Label105 As Label
    Friend WithEvents B_lab_기사_단위2 As Label
    Friend WithEvents B_cmb_기사_기사시간변경 As ComboBox
    Friend WithEvents B_cmb_기사_비관리업소콜당차감 As ComboBox
    Friend WithEvents B_cmb_기사_퀵심부름차감유형 As ComboBox
    Friend WithEvents Label107 As Label
    Friend WithEvents Btn_전체선택 As Button
    Friend WithEvents btn_변경취소 As Button
    Friend WithEvents Btn_선택항목_일괄변경 As Button
    Friend WithEvents B01_콜차감변경 As Label
    Friend WithEvents B_txt_기사_계약금액 As TextBox
    Friend WithEvents B_txt_기사_일차감 As TextBoxHint
    Friend WithEvents Label108 As Label
    Friend WithEvents B_Lab_기사_el14 As Label
    Friend WithEvents B_lab_기사_단위1 As Label
    Friend WithEvents B_cmb_기사_배달대행차감유형 As ComboBox
    Friend WithEvents B09_원천징수_적립 As Label
    Friend WithEvents B08_목적지변경 As Label
    Friend WithEvents B_CHK_기사_목적지_변경허용 As CheckBox
    Friend WithEvents B_CHK_기사원천징수사용여부 As CheckBox
    Friend WithEvents CHK_POS연동대기보기 As CheckBox
    Friend WithEvents CHK_완료콜안보이기 As CheckBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Label106 As Label
    Friend WithEvents btn_배달요금한도금액저장 As Button
    Friend WithEvents num_기사요금변경한도금액 As NumberInputControl.NumberInput
    Friend WithEvents Label109 As Label
    Friend WithEvents chk_기사_전화번호 As CheckBox
    Friend WithEvents CHK_기사_콜당_차감_금액보기 As CheckBox
    Friend WithEvents P_기사콜당수수료차감합산 As Panel
    Friend WithEvents CHK_기사콜_상점_합산보기 As CheckBox
    Friend WithEvents CHK_상세내역보기 As CheckBox
    Friend WithEvents P_통합가상계좌_내역보기 As Panel
    Friend WithEvents Btn_가상계좌충전 As Button
    Friend WithEvents Btn_가상계좌번호_취소삭제 As Button
    Friend WithEvents Lab_가상계좌번호 As Label
    Friend WithEvents P_통합가상계좌신청 As Panel
    Friend WithEvents lab_은행명 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents btn_통합가상계좌_번호_신청 As Button
    Friend WithEvents Label115 As Label
    Friend WithEvents lab_통합가상계좌은행명 As Label
    Friend WithEvents lab_통합가상계좌번호 As Label
    Friend WithEvents Cmb_통합가상계좌은행선택 As ComboBox
    Friend WithEvents Lab_기사RECNO As Label
    Friend WithEvents Btn_기사인증_신분증올리기 As Button
    Friend WithEvents Btn_기사인증_신분증확인 As Button
    Friend WithEvents CHK_기사인증_실명확인 As CheckBox
    Friend WithEvents CHK_기사인증_운송수단_도보자전거 As CheckBox
    Friend WithEvents CHK_기사인증_운송수단_4륜차량 As CheckBox
    Friend WithEvents CHK_기사인증_운송수단_2륜전동_자전거 As CheckBox
    Friend WithEvents CHK_기사인증_산재보험적용여부 As CheckBox
    Friend WithEvents CHK_기사인증_고용보험적용여부 As CheckBox
    Friend WithEvents Btn_기사인증_안전모착용사진올리기 As Button
    Friend WithEvents Btn_기사인증_면허증올리기 As Button
    Friend WithEvents Btn_기사인증_면허증확인 As Button
    Friend WithEvents CHK_기사인증_면허증확인 As CheckBox
    Friend WithEvents Label130 As Label
    Friend WithEvents Txt_기사인증_변경이력 As TextBox
    Friend WithEvents Lab_고용산제설명 As Label
    Friend WithEvents Btn_기사인증_기사신상_바로저장 As Button
    Friend WithEvents Btn_기사인증_기사신상_새로입력 As Button
    Friend WithEvents P_기사관리_2025 As Panel
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents CMB_고용산제 As ComboBox
    Friend WithEvents Label132 As Label
    Friend WithEvents P_지사관리자_대리점선택 As Panel
    Friend WithEvents btn상점소속지사명1 As Button
    Friend WithEvents cmb_기사_대리점명 As ComboBox
    Friend WithEvents P_서버선택 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents cmb서버선택 As ComboBox
    Friend WithEvents DBG_대리점리스트 As DataGridView
    Friend WithEvents DBG_리스트_대리점 As DataGridView
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents p_상점개별설정_2025 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents L_기사사용여부 As Label
    Friend WithEvents L_배차전상세주소보기 As Label
    Friend WithEvents Lab_상점_el31 As Label
    Friend WithEvents L_배차거부허용 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents L_카드결제여부 As Label
    Friend WithEvents L_목적지변경가능 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents L_기사반경설정 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents L_콜잡기지연 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents L_기사상점충전 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents L_배달금액자동충전 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents L_콜보기지연 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Lab_상점_el30 As Label
    Friend WithEvents CMB_배차가능콜수 As ComboBox
    Friend WithEvents txt_배차가능콜수 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents num_기사_전체기사_콜보기지연 As NumberInputControl.NumberInput
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents LS_사용 As Label
    Friend WithEvents LS_가능 As Label
    Friend WithEvents LS_중지 As Label
    Friend WithEvents LS_미사용 As Label
    Friend WithEvents LS_불가 As Label
    Friend WithEvents L_기사시간변경 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Btn_기사신규 As Button
    Friend WithEvents Btn_기사엑셀 As Button
    Friend WithEvents Btn_기사삭제 As Button
    Friend WithEvents Btn_기사저장 As Button
    Friend WithEvents Btn_종료 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents P_지사선택 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents CMB_지사선택 As ComboBox
    Friend WithEvents Btn_출금계좌등록_저장 As Button
    Private _colorValue1 As Color
    Private _longValue1 As Long
    Private _longValue2 As Long
    Private _longValue3 As Long
    Private _longValue4 As Long
    Private _longValue5 As Long
    Private _longValue6 As Long
    Private _longValue7 As Long
    Private _longValue8 As Long
    Private _dataTable1 As DataTable
    Private _dataAdapter1 As SqlDataAdapter
    Private _dataTable2 As DataTable
    Private _dataAdapter2 As SqlDataAdapter
    Private _dataTable3 As DataTable
    Private _dataAdapter3 As SqlDataAdapter
    Private _dataTable4 As DataTable
    Private _dataAdapter4 As SqlDataAdapter
    Private _dataTable5 As DataTable
    Private _dataAdapter5 As SqlDataAdapter
    Private _dataTable6 As DataTable
    Private _dataAdapter6 As SqlDataAdapter
    Private _dataTable7 As DataTable
    Private _dataAdapter7 As SqlDataAdapter
    Private _dataTable8 As DataTable
    Private _dataAdapter8 As SqlDataAdapter
    Private _dataTable9 As DataTable
    Private _dataAdapter9 As SqlDataAdapter
    Private _dataTable10 As DataTable
    Private _dataAdapter10 As SqlDataAdapter
    Private _dataTable11 As DataTable
    Private _dataAdapter11 As SqlDataAdapter
    Private _dataTable12 As DataTable
    Private _dataAdapter12 As SqlDataAdapter
    Private _dataTable13 As DataTable
    Private _dataAdapter13 As SqlDataAdapter
    Private _dataTable14 As DataTable
    Private _dataAdapter14 As SqlDataAdapter
    Private _dataTable15 As DataTable
    Private _dataAdapter15 As SqlDataAdapter
    Private _dataTable16 As DataTable
    Private _dataAdapter16 As SqlDataAdapter
    Private _dataTable17 As DataTable
    Private _dataAdapter17 As SqlDataAdapter
    Private _dataTable18 As DataTable
    Private _dataAdapter18 As SqlDataAdapter
    Private _dataTable19 As DataTable
    Private _dataAdapter19 As SqlDataAdapter
    Private _dataTable20 As DataTable
    Private _dataAdapter20 As SqlDataAdapter
    Private _flag9 As Boolean
    Private _textValue6 As String
    Private _textValue7 As String
    Private _longValue9 As Long
    Private _longValue10 As Long
    Private _longValue11 As Long
    Private _textValue8 As String
    Private _textValue9 As String
    Private _flag13 As Boolean
    Private Const _constantValue1 As Integer = 9
    Private Const _constantValue2 As Integer = 34
    Private Const _constantValue3 As Integer = 34
    Private _dataTable21 As DataTable
    Private _dataAdapter21 As SqlDataAdapter
    Private _longValue13 As Long
    Private _longValue16 As Long
    Private _longValue17 As Long
    Private _longValue22 As Long
    Private _longValue23 As Long
    Private _intValue3 As Integer
    Private _longValue24 As Long
    Private _intValue4 As Integer
    Private _intValue5 As Integer
    Private _dateTimeValue1 As DateTime
    Private _intValue14 As Integer
    Private _textValue10 As String
    Private _intValue28 As Integer
    Private _textValue11 As String
    Private _textValue12 As String
    Private _textValue13 As String
    Private _textValue14 As String
    Private _textValue15 As String
    Private _textValue16 As String
    Private _textValue17 As String
    Private _textValue18 As String
    Private _textValue19 As String
    Private _textValue20 As String
    Private _intValue29 As Integer
    Private _textValue21 As String
    Private _intValue30 As Integer
    Private _intValue31 As Integer
    Private _textValue22 As String
    Private _dataTable23 As DataTable
    Private _dataAdapter23 As SqlDataAdapter
    Private _dataTable24 As DataTable
    Private _dataAdapter24 As SqlDataAdapter
    Private _dataTable25 As DataTable
    Private _dataAdapter25 As SqlDataAdapter
    Private _dataTable26 As DataTable
    Private _dataAdapter26 As SqlDataAdapter
    Private _dataTable27 As DataTable
    Private _dataAdapter27 As SqlDataAdapter
    Private _dataTable28 As DataTable
    Private _dataAdapter28 As SqlDataAdapter
    Private _intValue69 As Integer
    Private _textArray1 As String()
End Class
End Namespace
