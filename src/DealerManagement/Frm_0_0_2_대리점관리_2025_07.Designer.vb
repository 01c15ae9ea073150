Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    ''' <summary>
    ''' The DesignerGenerated attribute ties these declarations to the Windows Forms designer, which
    ''' rewrites them whenever the form is edited there, so hand changes to these lines can be lost.
    ''' Friend makes each control visible to the whole assembly, and WithEvents lets a Handles
    ''' clause attach to it. Assigning a new control to a WithEvents field moves the Handles-bound
    ''' handlers to the new instance and detaches them from the old one. Renaming a field means
    ''' renaming every Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents chkARS사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents lab충전잔액 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txt암호 As System.Windows.Forms.TextBox
    Friend WithEvents txt검색내용 As System.Windows.Forms.TextBox
    Friend WithEvents btn검색 As System.Windows.Forms.Button
    Friend WithEvents txt주소 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents dbg대리점관리 As System.Windows.Forms.DataGridView
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents txt휴대전화 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents txt전화번호 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents btn_대리점명 As System.Windows.Forms.Button
    Friend WithEvents txt등록번호 As System.Windows.Forms.TextBox
    Friend WithEvents TXT메모 As System.Windows.Forms.TextBox
    Friend WithEvents txt대표자 As System.Windows.Forms.TextBox
    Friend WithEvents txt대리점명 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txt대리점코드 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txt지사명 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents txt지역 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents txt계약금액 As System.Windows.Forms.TextBox
    Friend WithEvents chk지역공유 As System.Windows.Forms.CheckBox
    Friend WithEvents 구분 As System.Windows.Forms.Button
    ''' <summary>
    ''' When no item is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so check the index
    ''' before reading the item. If DropDownStyle allows typing, Text can hold a value that is not
    ''' in the list.
    ''' </summary>
    Friend WithEvents cmb서버구분 As System.Windows.Forms.ComboBox
    Friend WithEvents BTnARS지역 As System.Windows.Forms.Button
    Friend WithEvents btn계약방법 As System.Windows.Forms.Button
    Friend WithEvents cmb계약방법 As System.Windows.Forms.ComboBox
    Friend WithEvents btn월정액 As System.Windows.Forms.Button
    ''' <summary>
    ''' By default MaskedTextBox.Text includes the mask's literal characters and leaves out prompt
    ''' characters, so a partly typed value still returns text. MaskCompleted is False until every
    ''' required position is filled, and a date should not be parsed until it is True.
    ''' </summary>
    Friend WithEvents msk계약종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk등록일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btn대리점충전 As System.Windows.Forms.Button
    Friend WithEvents 조회항목 As System.Windows.Forms.ComboBox
    Friend WithEvents btn종료 As System.Windows.Forms.Button
    Friend WithEvents btn삭제 As System.Windows.Forms.Button
    Friend WithEvents btn변경저장 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents but신규 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt센터명 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents txt대달대행할증여부 As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txt대달대행업체명 As System.Windows.Forms.TextBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents txt대달대행월회비 As System.Windows.Forms.TextBox
    Friend WithEvents txt대달대행기본요금 As System.Windows.Forms.TextBox
    Friend WithEvents 분2 As System.Windows.Forms.Label
    Friend WithEvents 분1 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Setting Value outside the Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, so a stored hour or minute must fall inside the control's range
    ''' before it is assigned.
    ''' </summary>
    Friend WithEvents n주문종료시간분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents n주문시간시작분 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' VB names are case-insensitive, so the leading N here and the leading n on the other fields
    ''' make no difference. A new field that matched an existing name except for case would be a
    ''' duplicate declaration.
    ''' </summary>
    Friend WithEvents N주문시간시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents n주문종료시간시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 시간2 As System.Windows.Forms.Label
    Friend WithEvents 시간1 As System.Windows.Forms.Label
    Friend WithEvents cmb대달대행카드결제여부 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb대달대행구군 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmbtxt대달대행시도 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' NumberInput comes from the NumberInputControl namespace, so the project must reference the
    ''' assembly that defines it, both to build and to open the form in the designer.
    ''' </summary>
    Friend WithEvents TXT_알당_평가금액1 As NumberInputControl.NumberInput
    Friend WithEvents txt번지 As System.Windows.Forms.TextBox
    Friend WithEvents txt_알_평가잔액 As NumberInputControl.NumberInput
    Friend WithEvents btn가상계좌등록 As System.Windows.Forms.Button
    Friend WithEvents txt가상계좌CODE As System.Windows.Forms.TextBox
    Friend WithEvents btn계좌확인 As System.Windows.Forms.Button
    Friend WithEvents KCP_사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents CMB_할증방식 As System.Windows.Forms.ComboBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents chk_가불충전암호사용 As System.Windows.Forms.CheckBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents txt가불충전암호 As System.Windows.Forms.TextBox
    Friend WithEvents CHK_입금계좌_사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_대리점_가상계좌사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents btn지도위치지정 As System.Windows.Forms.Button
    Friend WithEvents L_경도 As System.Windows.Forms.Label
    Friend WithEvents L_위도 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents KICC_사용여부 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_가상계좌계약금액 As System.Windows.Forms.TextBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend TextBox4 As System.Windows.Forms.TextBox
    Friend TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_가상계좌출금수수료 As NumberInputControl.NumberInput
    Friend WithEvents TXT_가상계좌입금수수료 As NumberInputControl.NumberInput
    Friend WithEvents CMB_통합가상계좌사용여부 As System.Windows.Forms.ComboBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents P_통합가상계좌_내역보기 As System.Windows.Forms.Panel
    Friend WithEvents Btn_가상계좌번호_취소삭제 As System.Windows.Forms.Button
    Friend WithEvents Lab_가상계좌번호 As System.Windows.Forms.Label
    Friend WithEvents P_통합가상계좌신청 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_통합가상계좌은행선택 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_통합가상계좌_번호_신청 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lab_통합가상계좌은행명 As System.Windows.Forms.Label
    Friend WithEvents lab_통합가상계좌번호 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents txt_가상계좌최저잔액 As NumberInputControl.NumberInput
    Friend WithEvents CMB_A총판설정 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_총판설정보기 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents txt_A총판명 As System.Windows.Forms.TextBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend TaxInvoiceMemoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents TXT_A지사명 As System.Windows.Forms.TextBox
    Friend WithEvents Num_A총판수수료 As NumberInputControl.NumberInput
    Friend WithEvents Num_A지사수수료 As NumberInputControl.NumberInput
    Friend WithEvents CHK_총판관리자여부 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents num_리드콜_콜당차감 As NumberInputControl.NumberInput
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents 관리자내역보기 As System.Windows.Forms.Button
    Friend WithEvents btn_대리점_총판지사전체설정보기 As System.Windows.Forms.Button
    Friend WithEvents txt_충전암호 As System.Windows.Forms.TextBox
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Btn_충전암호저장 As System.Windows.Forms.Button
    Friend WithEvents TXT_그룹공유명 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Num_가상계좌최소유지잔액 As NumberInputControl.NumberInput
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents ChK_사용자별권한설정 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_사용자별권한설정저장 As System.Windows.Forms.Button
    Friend WithEvents txt_사용자권한설정 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents num_대리점지원금 As NumberInputControl.NumberInput
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents btn_지원금저장 As System.Windows.Forms.Button
    Friend WithEvents num_대리점화면잠금 As NumberInputControl.NumberInput
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents cmb_월렛파트너사 As System.Windows.Forms.ComboBox
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Num_A대리점수수료 As NumberInputControl.NumberInput
    Friend WithEvents CMB_A대리점설정 As System.Windows.Forms.ComboBox
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btn_대리점설정보기 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents TXT_A지정대리점 As System.Windows.Forms.TextBox
    Friend WithEvents num_가상계좌_상점_입금수수료면제 As NumberInputControl.NumberInput
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents num_대리점포인트유지잔액 As NumberInputControl.NumberInput
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents CHK_상점카드충전_등록가능 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents num_하루출금가능금액 As NumberInputControl.NumberInput
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btn_대리점_하루출금가능금액 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents num_하루출금가능자동설정 As NumberInputControl.NumberInput
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt_A지역지사명 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents LAB_가상계죄모계좌업체 As System.Windows.Forms.Label
    Friend WithEvents num_출금수수료 As NumberInputControl.NumberInput
    Friend WithEvents Num_입금수수료 As NumberInputControl.NumberInput
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents CHK_사용중지제외 As System.Windows.Forms.CheckBox
    Friend WithEvents P_취소콜_설정 As System.Windows.Forms.Panel
    Friend WithEvents NUM_페널티누적건수완료기사에게충전금액 As NumberInputControl.NumberInput
    Friend WithEvents num_GI_배정취소페널티적용누적건수 As NumberInputControl.NumberInput
    Friend WithEvents num_GI_배정취소페널티적용시작건수 As NumberInputControl.NumberInput
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btn_배정페널티저장 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents num_배정취소_페널티_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_배정취소_패널티_시작초 As NumberInputControl.NumberInput
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents NUM__배정취소_패널티_지연적용초 As NumberInputControl.NumberInput
    Friend WithEvents cmb_배정취소_패널티_지연적용방법 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents num_배정취소_패널티_누적횟수_시작 As NumberInputControl.NumberInput
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents num_기사요금변경한도금액 As NumberInputControl.NumberInput
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CMB_카드충전방식선택 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CMB_대리점기본_카드충전수수료 As System.Windows.Forms.ComboBox
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Btn_대리점B2 As System.Windows.Forms.Button
    Friend WithEvents Btn_대리점B1 As System.Windows.Forms.Button
    Friend WithEvents Btn_카드수수료_저장하 As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents num_입금수수료B2 As NumberInputControl.NumberInput
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents num_입금수수료B1 As NumberInputControl.NumberInput
    Friend WithEvents NumberInput1 As NumberInputControl.NumberInput
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents num_대리점수수료 As NumberInputControl.NumberInput
    ''' <summary>
    ''' Controls that use an ImageList pick images by index or key. Inserting or removing an image
    ''' shifts every later index, so index-based references then show a different picture.
    ''' </summary>
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents CMB_입금대리점B1 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_입금대리점B2 As System.Windows.Forms.ComboBox
    Friend WithEvents Tab_대리점기본설정옵션 As System.Windows.Forms.TabControl
    Friend WithEvents tab_대리점기본설정 As System.Windows.Forms.TabPage
    Friend WithEvents P_임시 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Pan_기사_el6 As System.Windows.Forms.Panel
    Friend WithEvents CHK_기사_기사투터치콜잡기사 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_설정저장_원투터치 As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents DBG_총판지사등록테이블 As System.Windows.Forms.DataGridView
    Friend WithEvents P_총판지사지역지사 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TV__총판지사_대리점 As System.Windows.Forms.TreeView
    Friend WithEvents lab_남은퍼센트표시 As System.Windows.Forms.Label
    Friend WithEvents LAB_남은프로 As System.Windows.Forms.Label
    Friend WithEvents P_사업자등록증확인 As System.Windows.Forms.Panel
    Friend WithEvents Btn_등록증올리 As System.Windows.Forms.Button
    Friend WithEvents Btn_등록거부 As System.Windows.Forms.Button
    Friend WithEvents Btn_사업자등록증_불러오 As System.Windows.Forms.Button
    Friend WithEvents CHK_확인여부 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_전화_FAX As System.Windows.Forms.TextBox
    Friend WithEvents TXT_전화2 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_사업자번호_변경저장 As System.Windows.Forms.Button
    Friend WithEvents P_사업자번호선택 As System.Windows.Forms.Panel
    Friend WithEvents l사업자등록번 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TXT_사업자1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_사업자2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_사업자3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_주민번호뒤 As System.Windows.Forms.TextBox
    Friend WithEvents Label5_V As System.Windows.Forms.Label
    Friend WithEvents txt_주민번호앞 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TXT_전화1 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_사업자등록증_상호 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Txt_등록거부_메모 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_대표 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_업태 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_종목 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_주소 As System.Windows.Forms.TextBox
    Friend WithEvents Lab_상점_el16 As System.Windows.Forms.Label
    Friend WithEvents Btn_산재보험수납리스트 As System.Windows.Forms.Button
    Friend WithEvents Btn_고용보험수납리스트 As System.Windows.Forms.Button
    Friend WithEvents 기본옵션 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents txt_입금예금주 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_입금은행코드 As System.Windows.Forms.TextBox
    Friend WithEvents txt_입금계좌번호 As System.Windows.Forms.TextBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents p_상점개별설정_2025 As System.Windows.Forms.Panel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend BusinessRegistrationNumberTextBox As System.Windows.Forms.TextBox
    Friend ContactPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_el30 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_el31 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents P_지사수수료 As System.Windows.Forms.Panel
    Friend WithEvents P_사용여부 As System.Windows.Forms.Panel
    Friend WithEvents P_녹색사용 As System.Windows.Forms.Panel
    Friend WithEvents P_적색불가 As System.Windows.Forms.Panel
    Friend WithEvents P_지역지사기사보기고정 As System.Windows.Forms.Panel
    Friend WithEvents L_지역지사기사보기고정 As System.Windows.Forms.Label
    Friend WithEvents P_대기콜설정여부 As System.Windows.Forms.Panel
    Friend WithEvents L_대기콜설정여부 As System.Windows.Forms.Label
    Friend WithEvents P_GPS의무사용 As System.Windows.Forms.Panel
    Friend WithEvents L_GPS의무사용 As System.Windows.Forms.Label
    Friend WithEvents P_전표남은시간표시 As System.Windows.Forms.Panel
    Friend WithEvents L_전표남은시간표시 As System.Windows.Forms.Label
    Friend WithEvents P_콜남은시간순서로보기 As System.Windows.Forms.Panel
    Friend WithEvents L_콜남은시간순서로보기 As System.Windows.Forms.Label
    Friend WithEvents P_요금변경_동명변경 As System.Windows.Forms.Panel
    Friend WithEvents L_요금변경_동명변경 As System.Windows.Forms.Label
    Friend WithEvents P_동이름버턴사용 As System.Windows.Forms.Panel
    Friend WithEvents L_동이름버턴사용 As System.Windows.Forms.Label
    Friend WithEvents P_콜과거순서로만보기 As System.Windows.Forms.Panel
    Friend WithEvents L_콜과거순서로만보기 As System.Windows.Forms.Label
    Friend WithEvents P_터치락7초 As System.Windows.Forms.Panel
    Friend WithEvents L_터치락7초 As System.Windows.Forms.Label
    Friend WithEvents P_원천징수총판적립 As System.Windows.Forms.Panel
    Friend WithEvents L_원천징수총판적립 As System.Windows.Forms.Label
    Friend WithEvents P_마이너스콜잡기 As System.Windows.Forms.Panel
    Friend WithEvents L_마이너스콜잡기 As System.Windows.Forms.Label
    Friend WithEvents P_기사원틀릭사용여부대리점설정 As System.Windows.Forms.Panel
    Friend WithEvents L_기사원틀릭사용여부대리점설정 As System.Windows.Forms.Label
    Friend WithEvents L_사용여부 As System.Windows.Forms.Label
    Friend WithEvents P_콜잡기원터치 As System.Windows.Forms.Panel
    Friend WithEvents L_콜잡기원터치 As System.Windows.Forms.Label
    Friend WithEvents P_타사표시_상점 As System.Windows.Forms.Panel
    Friend WithEvents L_타사표시_상점 As System.Windows.Forms.Label
    Friend WithEvents P_콜잡기투터치 As System.Windows.Forms.Panel
    Friend WithEvents L_콜잡기투터치 As System.Windows.Forms.Label
    Friend WithEvents P_타사표시_기사 As System.Windows.Forms.Panel
    Friend WithEvents L_타사표시_기사 As System.Windows.Forms.Label
    Friend WithEvents P_지사소속여부_M As System.Windows.Forms.Panel
    Friend WithEvents L_지사소속여부 As System.Windows.Forms.Label
    Friend WithEvents P_센터관리자설정 As System.Windows.Forms.Panel
    Friend WithEvents L_센터관리자설정 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents P_지사간공유사용설정 As System.Windows.Forms.Panel
    Friend WithEvents L_지사간공유사용설정 As System.Windows.Forms.Label
    Friend WithEvents P_지사관리사설정_M As System.Windows.Forms.Panel
    Friend WithEvents L_지사관리사설정 As System.Windows.Forms.Label
    Friend WithEvents P_지사전체콜보기가능 As System.Windows.Forms.Panel
    Friend WithEvents L_지사전체콜보기가능 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents P_지역지사소속여부_M As System.Windows.Forms.Panel
    Friend WithEvents L_지역지사소속여부 As System.Windows.Forms.Label
    Friend WithEvents P_지역지사관리사설정_M As System.Windows.Forms.Panel
    Friend WithEvents L_지역지사관리사설정 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents NUM_A지정대리점_설정수수료 As NumberInputControl.NumberInput
    Friend WithEvents P_지사소속여부 As System.Windows.Forms.Panel
    Friend WithEvents P_지역지사소속여부 As System.Windows.Forms.Panel
    Friend WithEvents P_회색단일 As System.Windows.Forms.Panel
    Friend WithEvents P_적색단일 As System.Windows.Forms.Panel
    Friend WithEvents P_녹색단일 As System.Windows.Forms.Panel
    Friend WithEvents P_지사관리사설정 As System.Windows.Forms.Panel
    Friend WithEvents P_지역지사관리사설정 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_기사요금변경한도금액 As System.Windows.Forms.Panel
    Friend WithEvents L_기사요금변경한도금액 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents num_배차가능콜수 As NumberInputControl.NumberInput
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents P_기사배차가능콜수설정 As System.Windows.Forms.Panel
    Friend WithEvents L_기사배차가능콜수설정 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents btn_부가세적립_적용 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Cmb_부가세적립방향 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The table and the adapter are declared here but not created, so both start as Nothing. Code
    ''' that can run before they are assigned must check for Nothing first, or it throws
    ''' NullReferenceException.
    ''' </summary>
    Private _dealerDataAdapter As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' BaseAmount is Long, with a range of about ±9.2 × 10^18. _chargeAmount, DealerBalance,
    ''' DepositAmount, PreviousDepositAmount, CreditLimit2 and PreviousLimitAmount are Long as well.
    ''' Many other amount-like fields below are Integer, capped at 2,147,483,647. With default
    ''' overflow checking, moving a Long such as 3,000,000,000 into one of them throws
    ''' OverflowException.
    ''' </summary>
    ''' <summary>
    ''' ColumnCount is fixed at 35. In VB an array sized from it as New String(ColumnCount) {} has
    ''' 36 elements (indexes 0 to 35), while New String(ColumnCount - 1) {} has exactly 35.
    ''' _columnNames, _columnKeys, _columnWidths and ButtonTexts carry no size of their own here.
    ''' </summary>
    ''' <summary>
    ''' Array fields start as Nothing until assigned. Reading .Length or indexing them first throws
    ''' NullReferenceException, and UBound on Nothing throws ArgumentNullException.
    ''' </summary>
    ''' <summary>
    ''' Boolean fields start as False and Integer fields as 0 until assigned. Code that reads them
    ''' before they are set sees these defaults.
    ''' </summary>
    Private _isDataLoaded As Boolean
    Private _currentQueryText As String
    ''' <summary>
    ''' _currentPageIndex and _pageSize both start at 0. Integer division by a zero _pageSize with \
    ''' throws DivideByZeroException. With / the result is Infinity, and converting that to Integer
    ''' throws OverflowException. For example, with _rowCount = 95 and _pageSize = 20, 95 \ 20 gives
    ''' 4 full pages and 95 Mod 20 leaves 15 rows for a fifth page.
    ''' </summary>
    Private _currentPageIndex As Integer
    ''' <summary>
    ''' A DataGridView row index is tied to the grid's current order. After the grid is sorted or
    ''' reloaded, grid row N and row N of the underlying DataTable can be different records, so a
    ''' stored index must be re-read after either happens.
    ''' </summary>
    ''' <summary>
    ''' String fields such as this start as Nothing. VB's = operator treats Nothing and "" as equal,
    ''' but calling .Trim, .Length or .Substring on Nothing throws NullReferenceException. Test with
    ''' = or String.IsNullOrEmpty before calling members.
    ''' </summary>
    ''' <summary>
    ''' _dealerId, SelectedDealerId and DealerNumber are Long. Passing one to an Integer field or
    ''' parameter throws OverflowException once the value exceeds 2,147,483,647.
    ''' </summary>
    Private _isBusy As Boolean
    Private _isRefreshing As Boolean
    Private SelectedRegionName As String
    ''' <summary>
    ''' Inside this class the name DataAdapter refers to this field, not to the
    ''' System.Data.Common.DataAdapter type. Any use of that type here must be fully qualified. The
    ''' field pairs with ResultTable, just as _dealerDataAdapter pairs with _dealerDataTable and
    ''' _gridDataAdapter with _gridDataTable.
    ''' </summary>
    Private DealerBalance As Long
    Private ContactMemo As String
    Private CommissionRate As Integer
    Private SettlementRate As Integer
    Private DepositAmount As Long
    Private AlertThreshold As Integer
    Private _gridDataTable As DataTable
    Private _gridDataAdapter As SqlClient.SqlDataAdapter

End Class
End Namespace
