-- Tables and columns that the program's own SQL names, as T-SQL. The SQL Server replacement
-- (stubs/SqlServer) loads this file when it starts; a table that exists already keeps its rows.

-- DBClass: GetSqlDateTime reads the newest ComputerDateTime as the server's current time, which its
-- callers cut as yyyy-MM-dd HH:mm:ss.
CREATE VIEW Tbl_WorkRecord AS SELECT CONVERT(varchar(19), GETDATE(), 120) AS ComputerDateTime;

-- DBClass: LockRequest/LockFree. One row per held keyword (LockKey) under the request's key
-- (LockUserKey); rows older than UnLockTimeoutLocks' cLockTimeoutSeconds + 1 seconds are purged by it.
CREATE TABLE Tbl_ConcurrentControl (
    LockKey nvarchar(400) NOT NULL PRIMARY KEY,
    LockUserKey nvarchar(100) NOT NULL,
    LockTime datetime NOT NULL DEFAULT (getdate())
);

-- Login form (Frm_0_대리점암호입력): accounts that used this server.
CREATE TABLE 계정이력_르재 (
    user_id nvarchar(50) NOT NULL
);

-- Branch deposit history (Frm_가상계좌_지사입출_내역보기): the virtual-account branches it lists and
-- the deposits and withdrawals of each.
CREATE TABLE vi_가지사 (
    Aidx nvarchar(20) NOT NULL,
    A지사명 nvarchar(100) NULL
);
CREATE TABLE vi_가출금 (
    A접수 datetime NULL,
    A입력 nvarchar(30) NULL,
    A결과 nvarchar(50) NULL,
    A대리점명 nvarchar(100) NULL,
    A입금은행 nvarchar(50) NULL,
    입금계좌 nvarchar(50) NULL,
    A금액 int NULL,
    A수수료 int NULL,
    A청구금액 int NULL,
    AISP처리 nvarchar(10) NULL,
    A사번 nvarchar(20) NULL,
    A사용자명 nvarchar(50) NULL
);

-- Store PG charge statistics (Frm_07_통계_상점_PG충전내역): stores by branch and their charges.
CREATE TABLE st_store (
    StoreIdx int NOT NULL,
    StoreName nvarchar(100) NULL,
    belongBranchCode nvarchar(50) NULL,
    charge int NULL
);
CREATE TABLE cu_Charge (
    cuIdx int NOT NULL,
    StoreIdx int NOT NULL,
    crtDateTime datetime NULL,
    ChkCharge int NULL,
    Point int NULL,
    CorpCash int NULL,
    HaveMoney int NULL,
    PayWay int NULL,
    Name nvarchar(100) NULL,
    order_DIdx int NULL,
    ctrlBoardIdx int NULL,
    usekey nvarchar(50) NULL
);

-- Store location and notice (frm_상점위치및메세지보내기): the store's place and phones, and the
-- outgoing notice box.
CREATE TABLE SALES_SJ (
    SALES_COMPANY nvarchar(100) NULL,
    JUSO2 nvarchar(200) NULL,
    SALES_LOCATION_LAT nvarchar(30) NULL,
    SALES_LOCATION_LNG nvarchar(30) NULL,
    SALES_TEL nvarchar(20) NULL,
    SALES_TEL2 nvarchar(20) NULL
);
CREATE TABLE SENDBOX (
    SB_TYPE nvarchar(10) NULL,
    SB_LOCATION1 nvarchar(50) NULL,
    SB_LOCATION2 nvarchar(100) NULL,
    SB_IJOB nvarchar(100) NULL,
    SB_CONSIGNCODE nvarchar(50) NULL,
    SB_ANSCODE nvarchar(50) NULL,
    SB_MSG nvarchar(4000) NULL,
    SB_STATUS nvarchar(10) NULL,
    SB_LDATE datetime NULL,
    SB_ANSMSG nvarchar(100) NULL
);

-- Tray notices (TrayBoxForm): a notice read on its popup is marked received (FB전송_결과수신 '4').
CREATE TABLE 전표북2022 (
    L bigint NULL,
    PK_NO nvarchar(50) NULL,
    F nvarchar(10) NULL,
    FG nvarchar(10) NULL,
    메세지ID nvarchar(100) NULL,
    FB전송_결과수신 nvarchar(10) NULL
);

-- Virtual-account charging (Frm_가상계좌_상점기사충전하기): the agency's charged balance (onenumber,
-- in units of 10,000, on its '출력물3' row), its user type and its administrator password.
CREATE TABLE NetWork_Dacom (
    Sangho nvarchar(50) NOT NULL,
    CardType nvarchar(50) NULL,
    onenumber nvarchar(50) NULL
);
CREATE TABLE NetTotal_아이디검색_대리점 (
    Sangho nvarchar(50) NOT NULL,
    UserType int NULL
);
CREATE TABLE NetWork_관리자기본설정 (
    Sangho nvarchar(50) NOT NULL,
    aTable nvarchar(20) NULL,
    ChooseNumber nvarchar(50) NULL
);

-- Moving settlement (Frm_06_이동정산_입출내역): the withdrawals, deposits and moves of the
-- settlement, by agency (출금자), store and driver.
CREATE TABLE vw_출금내역 (
    RECNO nvarchar(20) NULL,
    방향 nvarchar(10) NULL,
    출금종류 nvarchar(10) NULL,
    출금자 nvarchar(50) NULL,
    입금자 nvarchar(50) NULL,
    상점명 nvarchar(100) NULL,
    상점ID nvarchar(50) NULL,
    기사명 nvarchar(50) NULL,
    비고 nvarchar(50) NULL,
    전송여부 int NULL,
    정산금액 int NULL,
    입금금액 int NULL,
    이동금액 int NULL,
    출금금액 int NULL,
    출금수정금액 int NULL,
    출금예정금액 int NULL,
    출금등록일자 datetime NULL
);

-- Store deposit/withdrawal statistics (Frm_00_통계_상점입출상세내역): the delivery server's ready
-- marker (kind 'req') and the slips it lists by agency and date.
CREATE TABLE tDelivery_touch (
    D_CODE nvarchar(50) NULL,
    kind nvarchar(20) NULL
);
CREATE TABLE tIDC_전표 (
    준비상태 nvarchar(10) NULL,
    Tdate datetime NULL,
    D_CODE nvarchar(50) NULL,
    D_대리점명 nvarchar(50) NULL,
    DATA5 nvarchar(50) NULL,
    DATA2 nvarchar(100) NULL,
    DATA7 nvarchar(200) NULL,
    입고전표 nvarchar(50) NULL,
    거래처명 nvarchar(100) NULL,
    총구매금액 nvarchar(50) NULL,
    KEYS nvarchar(50) NULL,
    출고전표 nvarchar(50) NULL
);

-- Store banner notices (frm_0_설정_E_상점_배너광고만들기_20240811): the agency's stores (s_대리점) and
-- the banner rows written for them (s_대리점명, period, text, author), listed by s_조.
CREATE TABLE A_상점 (
    A_번호 int NULL,
    S_번호 int NULL,
    s_조 nvarchar(50) NULL,
    s_상점명 nvarchar(100) NULL,
    s_상점아이디 nvarchar(50) NULL,
    s_상점그룹 nvarchar(50) NULL,
    s_대리점 nvarchar(50) NULL,
    s_대리점명 nvarchar(50) NULL,
    s_주소 nvarchar(200) NULL,
    s_공지_내용 nvarchar(4000) NULL,
    s_로봇아이디 nvarchar(50) NULL,
    a_시작일자 nvarchar(10) NULL,
    a_종료일자 nvarchar(10) NULL,
    a_영업등록일자 nvarchar(10) NULL,
    a_폐업일자 nvarchar(10) NULL,
    a_주소 nvarchar(4000) NULL,
    a_상점상태 nvarchar(10) NULL,
    a_상점아이디 nvarchar(50) NULL,
    b_시간 nvarchar(50) NULL,
    b_작업 nvarchar(20) NULL
);

-- Driver refusals (frm_E_기사거부_지사에서_등록_2019): the agency's drivers, its stores and the
-- refusal rows (which driver does not take which store's calls).
CREATE TABLE lorneren_기사명단 (
    기사_Key nvarchar(50) NULL,
    기사_성명 nvarchar(50) NULL,
    기사_소속대리점 nvarchar(50) NULL
);
CREATE TABLE STORE (
    AD_NAME nvarchar(100) NULL,
    AD_LICENSE nvarchar(50) NULL
);
CREATE TABLE lorneren_기사거부처리 (
    기사거부_상점소속 nvarchar(50) NULL,
    기사거부_상점명 nvarchar(100) NULL,
    거부기사_성명 nvarchar(50) NULL,
    기사거부_기사소속 nvarchar(50) NULL,
    기사_소속대리점 nvarchar(50) NULL,
    관리코드 nvarchar(20) NULL,
    기사거부_입력자성명 nvarchar(50) NULL,
    기사거부_입력일 datetime NULL
);

-- Message screen (frm_1_메세지전송_240924): the stores' messages to an agency's PC (PCCode).
CREATE TABLE Tbl_Client_Message_Inbox (
    PCCode nvarchar(100) NULL,
    Name nvarchar(100) NULL,
    Date datetime NULL,
    Email_Site nvarchar(100) NULL
);

-- Branch agency registration (FRM_0_설정_지사대리점등록): branches and their agencies.
CREATE TABLE SFTS_IDX_HGK (
    ID int NOT NULL,
    JID nvarchar(50) NULL,
    MC nvarchar(100) NULL,
    BJ nvarchar(100) NULL,
    SPC_NUM nvarchar(50) NULL,
    TP nvarchar(50) NULL,
    JS nvarchar(100) NULL,
    GC nvarchar(50) NULL,
    MCID nvarchar(50) NULL
);
CREATE TABLE SFTS_IDX_DAEK (
    ID int NOT NULL,
    DAECID nvarchar(50) NULL,
    DMC nvarchar(100) NULL,
    HGID int NULL,
    JID nvarchar(50) NULL,
    SPC_NUM nvarchar(50) NULL,
    TP nvarchar(50) NULL,
    JS nvarchar(100) NULL,
    GC nvarchar(50) NULL,
    NBJ nvarchar(100) NULL
);

-- Branch reception statistics (Frm_0_통계_F_관제지사접수통계): the control receptions of a company
-- by branch, for the month (관제접수_내역) or a period (관제접수_통계).
CREATE TABLE 관제접수_통계 (
    업체코드 nvarchar(50) NULL,
    지사명 nvarchar(100) NULL,
    이관지사명 nvarchar(100) NULL,
    접수일자 datetime NULL,
    매출구분 nvarchar(1) NULL,
    타사이관 nvarchar(1) NULL,
    출동구분 nvarchar(1) NULL,
    이관출동 nvarchar(1) NULL
);
CREATE TABLE 관제접수_내역 (
    업체코드 nvarchar(50) NULL,
    지사명 nvarchar(100) NULL,
    이관지사명 nvarchar(100) NULL,
    접수일자 datetime NULL,
    매출구분 nvarchar(1) NULL,
    타사이관 nvarchar(1) NULL,
    출동구분 nvarchar(1) NULL,
    이관출동 nvarchar(1) NULL
);

-- Agency point charging (frm_대리점충전하기): each agency's point ledger under its head office
-- (현재잔액 the balance after the row), the members' names and the point deposits and withdrawals.
CREATE TABLE member_point_log (
    idx int NULL,
    MbId nvarchar(50) NULL,
    대리점코드 nvarchar(50) NULL,
    HQcode nvarchar(50) NULL,
    pntFlag nvarchar(10) NULL,
    현재잔액 int NULL
);
CREATE TABLE member_mbData (
    MbId nvarchar(50) NULL,
    MbName nvarchar(100) NULL,
    MbNickName nvarchar(100) NULL
);
CREATE TABLE pointConsole_IO_Log (
    idx int NULL,
    입금일시 datetime NULL,
    MbId nvarchar(50) NULL,
    HQcode nvarchar(50) NULL,
    입금액 int NULL,
    출금액 int NULL,
    세부입금종류 nvarchar(50) NULL,
    입출메모 nvarchar(200) NULL
);

-- Agency user permissions (FRM_0_설정_대리점권한설정): per agency, its administrator ('계통전체  관리자')
-- and users with their passwords and menu permissions.
CREATE TABLE TALMETRA_SYS_대리점별사용자보호2 (
    일련번호 int NULL,
    대리점코드 nvarchar(50) NULL,
    MCODE_ID nvarchar(50) NULL,
    사용자암호 nvarchar(50) NULL,
    상점관리권한 int NULL,
    기사관리권한 int NULL,
    충전소주차관리 int NULL,
    통계관리권한 int NULL,
    접수대기접속 int NULL,
    공유설정사용유무 int NULL,
    암호연속사용 int NULL,
    IPSECOND3 nvarchar(50) NULL
);

-- The branch's agencies and their switches (Frm_0_설정_G_원터치콜설정_9가지설정_지사설정), and the
-- record of each change.
CREATE TABLE 대리점 (
    대리점ID nvarchar(50) NULL,
    대리점명 nvarchar(100) NULL,
    AREA_CD nvarchar(50) NULL,
    센터ID nvarchar(50) NULL,
    원터치콜잡기 int NULL,
    전화번호수정금지 int NULL,
    오더사용금지 int NULL,
    공유대리점기사거부콜설정권한 int NULL,
    기사수수료차감보기 int NULL,
    수정일시 datetime NULL
);
CREATE TABLE 대리점설정이력 (
    수정일시 datetime NULL,
    대리점명 nvarchar(100) NULL,
    원터치콜잡기 int NULL,
    전화번호수정금지 int NULL,
    오더사용금지 int NULL,
    기사앱탭자동이동사용허용 int NULL,
    공유대리점기사거부콜설정권한 int NULL,
    기사수수료차감보기 int NULL,
    접속아이디 nvarchar(50) NULL,
    수정자 nvarchar(50) NULL,
    내용 nvarchar(400) NULL
);

-- Store charging (Frm_상점충전하기): the agency's stores with their charge and advance balances,
-- and the charge and advance ledgers (the _End tables hold the closed-out stores).
CREATE TABLE 상점정보 (
    대리점ID nvarchar(50) NULL,
    관리ID nvarchar(50) NULL,
    대리점 nvarchar(50) NULL,
    상점명 nvarchar(100) NULL,
    상점번호 int NULL,
    상점구분 nvarchar(20) NULL,
    담당지점 nvarchar(50) NULL,
    b_사용중 int NULL,
    평일만 int NULL,
    잔액 int NULL,
    충전잔액 int NULL,
    가불잔액 int NULL,
    생성일자 datetime NULL
);
CREATE TABLE 상점충전내역 (
    nSerial int NULL,
    sys_regDate datetime NULL,
    대리점ID nvarchar(50) NULL,
    대리점명 nvarchar(100) NULL,
    관리ID nvarchar(50) NULL,
    입출구분 nvarchar(20) NULL,
    충전금액 int NULL,
    잔액 int NULL,
    입출메모 nvarchar(200) NULL,
    직전잔액 int NULL,
    기사명 nvarchar(50) NULL,
    충전구분 nvarchar(20) NULL
);
CREATE TABLE 상점충전내역_End (
    대리점ID nvarchar(50) NULL,
    관리ID nvarchar(50) NULL,
    상점구분 nvarchar(20) NULL
);
CREATE TABLE 상점가불내역 (
    nSerial int NULL,
    sys_regDate datetime NULL,
    대리점ID nvarchar(50) NULL,
    대리점명 nvarchar(100) NULL,
    관리ID nvarchar(50) NULL,
    입출구분 nvarchar(20) NULL,
    충전금액 int NULL,
    잔액 int NULL,
    입출메모 nvarchar(200) NULL,
    직전잔액 int NULL,
    기사명 nvarchar(50) NULL
);
CREATE TABLE 상점가불내역_End (
    대리점ID nvarchar(50) NULL,
    관리ID nvarchar(50) NULL,
    상점구분 nvarchar(20) NULL
);
CREATE TABLE 상점입출내역 (
    대리점ID nvarchar(50) NULL,
    관리ID nvarchar(50) NULL
);

-- Branch and user screens (tests/BranchAndFareSettingsTests.vb names them too).
-- frm_상호변경: the duplicate check, the rename request and its history.
CREATE TABLE 업체정보 (
    조합명 nvarchar(100) NULL,
    진단팀명 nvarchar(100) NULL
);
CREATE TABLE 신청업체 (
    신청구분 nvarchar(50) NULL,
    업체명 nvarchar(100) NULL,
    변경업체명 nvarchar(100) NULL,
    진단팀명 nvarchar(100) NULL,
    처리결과 int NULL,
    신청일자 datetime NULL
);
CREATE TABLE 상호변경이력 (
    이전업체명 nvarchar(100) NULL,
    변경업체명 nvarchar(100) NULL,
    진단팀명 nvarchar(100) NULL
);

-- FRM_대리점권한설정_사용자입력: the rights of each user of an agency.
CREATE TABLE 대리점관리 (
    거래처코드 nvarchar(50) NULL,
    정보사용자ID nvarchar(50) NULL,
    정보사용자PASS nvarchar(50) NULL,
    대리점_사용여부 int NULL,
    로그인사용여부 int NULL,
    관리자사용여부 int NULL,
    서비스사용여부 int NULL,
    통계사용여부 int NULL,
    상세하부권한사용 int NULL,
    보험권한사용 int NULL
);

-- Frm_1_암호변경_2021: the login accounts.
CREATE TABLE ACCOUNTS (
    USERID nvarchar(50) NOT NULL,
    USERPW nvarchar(100) NULL,
    BP_USERPW nvarchar(200) NULL
);

-- Frm_E_관리자정보: the shop's administrators.
CREATE TABLE T_관리자 (
    SHOP코드 int NULL,
    성명 nvarchar(50) NULL,
    전화번호 nvarchar(50) NULL,
    EMAIL nvarchar(100) NULL
);

-- frm_0_설정_배달도착시간설정: each store's arrival time, listed for the agency's orders.
CREATE TABLE StoreDeliverCtrl (
    StoreID bigint NULL,
    StoreNm nvarchar(100) NULL,
    Deliver int NULL,
    UseYn int NULL
);
CREATE TABLE Order_ (
    StoreID bigint NULL
);

-- frm_0_설정_상점별배달지연설정: each store's delivery delay.
CREATE TABLE DeliveryDelayItem (
    SellerCode nvarchar(50) NULL,
    REC bigint NULL,
    사용 int NULL,
    지연시간 int NULL,
    변경프로그램 nvarchar(50) NULL
);
CREATE TABLE Client (
    SangHosil nvarchar(50) NULL,
    REC bigint NULL,
    관리업소 int NULL
);

-- Frm_0_설정_콜차감_일괄변경: the drivers' deductions.
CREATE TABLE 기사정보 (
    Recno bigint NULL,
    본사 nvarchar(50) NULL,
    그룹명 nvarchar(50) NULL,
    대리점명 nvarchar(50) NULL,
    대리점코드 bigint NULL,
    기사_성명 nvarchar(50) NULL,
    기사_실소속사 nvarchar(50) NULL,
    기사_콜비계산유형 nvarchar(10) NULL,
    기사_콜비자동차감금액 nvarchar(20) NULL,
    기사_일차감금액 int NULL
);

-- Frm_0_설정_1_기사배달시간일괄설정: the drivers' working hours (HHMMHHMM).
CREATE TABLE p_v_BONSA_기사 (
    RECNO bigint NULL,
    기사_성명 nvarchar(50) NULL,
    기사_휴대전화 nvarchar(50) NULL,
    기사_업무시간 nvarchar(8) NULL
);

-- Frm_0_설정_2포장완료_상점별설정: whether each store uses takeout and pickup completion.
CREATE TABLE 셋팅단말_포장완료 (
    recno bigint NULL,
    업체명 nvarchar(100) NULL,
    업체코드 nvarchar(50) NULL,
    포장사용 int NULL,
    픽업사용 int NULL
);

-- Frm_0_설정_그룹별_콜표시_지연시간설정: the call groups, their display delays and their stores.
CREATE TABLE 그룹콜환경설정 (
    가맹점키 nvarchar(50) NULL,
    그룹명 nvarchar(50) NULL
);
CREATE TABLE 그룹지연시간설정 (
    RECNO int IDENTITY(1,1) NOT NULL,
    가맹점키 nvarchar(50) NULL,
    그룹명칭 nvarchar(50) NULL,
    콜표시지연시간 int NULL,
    콜백표시지연시간 int NULL
);
CREATE TABLE 상점명_전화번호_테이블 (
    RECNO int IDENTITY(1,1) NOT NULL,
    가맹점키 nvarchar(50) NULL,
    상호 nvarchar(100) NULL,
    전화번호 nvarchar(50) NULL,
    지연시간 int NULL,
    상점그룹 nvarchar(50) NULL
);

-- frm_0_설정_사용권한설정: the users' permissions; the screen reads the first ten columns by position
-- (ID, password, grade, start menu, the five permission switches, server), and a new user's row
-- adds who entered it and when.
CREATE TABLE 사용자권한 (
    사용자ID nvarchar(50) NULL,
    사용자암호 nvarchar(50) NULL,
    등급 int NULL,
    시작메뉴 nvarchar(50) NULL,
    관리자 int NULL,
    대리점 int NULL,
    기사 int NULL,
    상점 int NULL,
    지사 int NULL,
    사용서버 nvarchar(50) NULL,
    입력자 nvarchar(50) NULL,
    입력일자 nvarchar(50) NULL,
    사용자번호 int NULL
);

-- Frm_0_설정_3_부가세일괄설정: the stores' VAT deduction switches and the history of their changes.
CREATE TABLE TB_상점정보 (
    상점코드 nvarchar(50) NULL,
    상점명 nvarchar(100) NULL,
    부가세적립여부 int NULL,
    부가세적립방법 int NULL,
    부가세차감소계단위 int NULL,
    부가세차감원천징수 int NULL,
    월자동차감부가세 int NULL,
    일자동차감부가세 int NULL,
    해당_월 nvarchar(10) NULL,
    해당_일 nvarchar(10) NULL,
    최종변경일자 nvarchar(20) NULL,
    최종변경자 nvarchar(50) NULL
);
CREATE TABLE TB_상점정보_변경이력 (
    상점코드 nvarchar(50) NULL,
    최종변경일자 nvarchar(20) NULL,
    변경순번 int NULL,
    변경구분 nvarchar(50) NULL,
    상점명 nvarchar(100) NULL,
    부가세적립방법 int NULL,
    부가세차감소계단위 int NULL,
    부가세차감원천징수 int NULL,
    월자동차감부가세 int NULL,
    일자동차감부가세 int NULL,
    해당_월 nvarchar(10) NULL,
    해당_일 nvarchar(10) NULL,
    최종변경시분초 nvarchar(20) NULL,
    최종변경자 nvarchar(50) NULL
);

-- frm_0_설정_E_기사거부_대리점에서_등록: the agency's drivers, its stores and the stores each driver
-- refuses.
CREATE TABLE MasterCH (
    Mem_Code nvarchar(50) NULL,
    Mem_Name nvarchar(100) NULL,
    Mem_Store nvarchar(50) NULL,
    Mem_BCH_Name nvarchar(100) NULL,
    Mem_Company nvarchar(100) NULL,
    Mem_IsUsed int NULL,
    Mem_SidoCode nvarchar(50) NULL
);
CREATE TABLE CallTaxiStore (
    CLS_Code int NULL,
    CLS_MCH_Code1 nvarchar(50) NULL,
    CLS_Name nvarchar(100) NULL
);
CREATE TABLE CH_Reject (
    Updtime datetime NULL,
    ListUp nvarchar(20) NULL,
    Mem_SidoCode nvarchar(50) NULL,
    Store nvarchar(50) NULL,
    Mem_Code nvarchar(50) NULL,
    Store_SidoCode nvarchar(50) NULL,
    Chk int NULL
);

-- frm_0_설정_상점_배달불가설정_거리요금제설정2020: the store's baemin id, inserted or updated by one
-- DECLARE/IF NOT EXISTS batch.
CREATE TABLE tb_store_baemin_id (
    baemin_id varchar(50) NULL,
    store_code varchar(50) NULL,
    db_name varchar(50) NULL
);

-- FRM_0_0_2_아이콘등록: the branches' running and waiting icons, in the mom schema.
CREATE SCHEMA mom;
CREATE TABLE mom.아이콘관리 (
    대리점위치 nvarchar(100) NULL,
    대리점명 nvarchar(100) NULL,
    진행아이콘 nvarchar(100) NULL,
    대기아이콘 nvarchar(100) NULL
);

-- frm_0_설정_상점_배달불가설정_거리요금제설정2020: the store's delivery distances; saving moves the old rows,
-- with who deleted them and the date, into t_배달지역설정_거리_시간_삭제 (DELETE ... OUTPUT deleted.* INTO).
CREATE TABLE t_배달지역설정_거리_시간 (
    상점코드 nvarchar(50) NULL,
    상호명 nvarchar(100) NULL,
    거리 nvarchar(20) NULL,
    배달지역 nvarchar(10) NULL,
    입력자 nvarchar(50) NULL,
    접수자 nvarchar(50) NULL,
    입력시간 nvarchar(20) NULL,
    접수시간 datetime NULL
);
CREATE TABLE t_배달지역설정_거리_시간_삭제 (
    상점코드 nvarchar(50) NULL,
    상호명 nvarchar(100) NULL,
    거리 nvarchar(20) NULL,
    배달지역 nvarchar(10) NULL,
    입력자 nvarchar(50) NULL,
    접수자 nvarchar(50) NULL,
    입력시간 nvarchar(20) NULL,
    접수시간 datetime NULL,
    삭제자 nvarchar(50) NULL,
    삭제자명 nvarchar(50) NULL,
    삭제일자 nvarchar(20) NULL
);

-- Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정: the agencies of each branch office.
CREATE TABLE 사무실테이블 (
    지사 nchar(50) NULL,
    대리점 nvarchar(50) NULL
);

-- frm_13_비회원_상점별_콜당차감설정_2024: the non-member stores and their per-call deduction.
CREATE TABLE SANGDONG_TABLE (
    O_REC_NO bigint NULL,
    O_1_상점명 nvarchar(100) NULL,
    O_10_상점명 nvarchar(200) NULL,
    O_11_사업장코드 nvarchar(50) NULL,
    O_13_지사사업장코드 nvarchar(50) NULL,
    O_25_화면상데이터표시 int NULL,
    O_31_지사상점여부 nvarchar(10) NULL,
    O_51_기사_비회원_배차여부 int NULL,
    O_129_콜당차감금액 int NULL,
    O_130_특정그룹_차감사용 int NULL,
    O_131_콜당차감_퍼센트적용 int NULL,
    O_132_그룹분류명 nvarchar(100) NULL
);

-- frm_A_배달지역_설정_2025: the points of each agency's delivery area.
CREATE TABLE CC_지역그룹_상세 (
    대리점일련번호 nvarchar(50) NULL,
    region_type nvarchar(50) NULL,
    region_name nvarchar(50) NULL,
    region_seq int NULL,
    point_seq int NULL,
    point_위도 nvarchar(100) NULL,
    point_경도 nvarchar(100) NULL,
    ADMIN_ID nvarchar(50) NULL
);

-- frm_SMS충전하기: the agencies' SMS points and their charges.
CREATE TABLE tb_sms_member (
    대리점명 nvarchar(100) NULL,
    대리점코드 nvarchar(50) NULL,
    tpoint int NULL
);
CREATE TABLE tb_point (
    idx int IDENTITY(1,1) NOT NULL,
    est_datetime datetime NULL,
    DAEREE_NM nvarchar(100) NULL,
    pay_method nvarchar(50) NULL,
    pvalue int NULL,
    bigo nvarchar(200) NULL,
    ingubun nvarchar(100) NULL,
    yyyymm nvarchar(50) NULL,
    xyes int NULL
);

-- FRM_00_설정_기사_배달원패널티설정: the agency's terminals, each told over the broker to reload.
CREATE TABLE RCT_STAT (
    RIdx int NULL,
    RCV_CODE nvarchar(50) NULL
);

-- FRM_가상계좌_은행별할당KICC_XX: the KICC virtual accounts left to hand out, by bank.
CREATE TABLE V_가상계좌번호_기사할당하기_KICC (
    은행명 nvarchar(20) NULL,
    계좌번호 nvarchar(50) NULL,
    할당건수 int NULL,
    VAN_CD nvarchar(20) NULL,
    U3_은행코드 nvarchar(10) NULL
);

-- frm_1_상점_기사_대리점명변경: the agencies' names (the first five characters of 상호) and their
-- stores and drivers, whose names begin with the agency's.
CREATE TABLE ZENNENO_SANG_CLI (
    상호 nvarchar(100) NULL,
    PC명 nvarchar(100) NULL,
    사업자번호 nvarchar(50) NULL
);
CREATE TABLE 거래처 (
    거래처코드 nvarchar(50) NULL,
    거래처명 nvarchar(100) NULL,
    상위거래처 nvarchar(100) NULL
);

-- frm_41_퀵심부름_2023: the quick-errand customers (자료구분0_상점1_고객2 = 2) that the customer
-- save adds, their address book, and the store's customer list that the save first looks in.
CREATE TABLE 거래처G (
    REC int IDENTITY(1,1) NOT NULL,
    회원사명 nvarchar(100) NULL,
    호출명칭 nvarchar(100) NULL,
    전화번호 nvarchar(50) NULL,
    고객주소 nvarchar(200) NULL,
    자료구분0_상점1_고객2 int NULL,
    업종SEQ int NULL,
    야간할증 int NULL,
    부가세 int NULL,
    수정일자 nvarchar(30) NULL,
    고객사내코드 nvarchar(50) NULL,
    GPS_경도 nvarchar(30) NULL,
    GPS_위도 nvarchar(30) NULL,
    입력자 nvarchar(50) NULL,
    활성화_여부 nvarchar(10) NULL,
    그룹명 nvarchar(100) NULL,
    사무실팩스번호 nvarchar(50) NULL,
    지점명칭 nvarchar(100) NULL,
    전화번호메모 nvarchar(200) NULL,
    지번주소 nvarchar(200) NULL,
    입력일자 nvarchar(50) NULL
);
CREATE TABLE 거래처G_주소록 (
    회원사명 nvarchar(100) NULL,
    전화번호 nvarchar(50) NULL,
    고객주소 nvarchar(200) NULL,
    상세주소 nvarchar(200) NULL,
    고객사내코드 nvarchar(50) NULL,
    거래처REC nvarchar(20) NULL,
    입력자 nvarchar(50) NULL,
    비고 nvarchar(200) NULL
);
CREATE TABLE 고객관리 (
    고객관리번호 int NULL,
    고객전화 nvarchar(50) NULL,
    출발지_지점명 nvarchar(100) NULL
);

-- frm_0_0_기사관리_2025_01: the drivers' call settings (all-call reception, prepaid auto charge)
-- and the counts that the item read lists.
CREATE TABLE dgt기사 (
    기사명 nvarchar(50) NULL,
    배달수 int NULL,
    완료수 int NULL,
    블랙기사 nvarchar(10) NULL,
    전체콜수신 nvarchar(20) NULL,
    수신연락처 nvarchar(50) NULL,
    선불배달기사자동충전 nvarchar(20) NULL
);

-- frm_0_0_기사관리_2025_01: the settings kept per company and employee (the login): the agency's
-- point balance to keep and the call list in order of time left.
CREATE TABLE 법인이_직원에게_합당한_권한리스트관리 (
    법인코드 nvarchar(50) NULL,
    사원코드 nvarchar(50) NULL,
    기본_최고_관리자 nvarchar(50) NULL,
    L_대리점포인트유지잔액 bigint NULL,
    I_배달기사_콜_남은시간순서로만보기 int NULL
);

-- frm_5_상점_거리요금제설정2020: the workers (user_code is the agency) and the stores' distance-fare
-- contracts that its store list (상점읽어오기) reads.
CREATE TABLE SY_User (
    re_id nvarchar(50) NOT NULL,
    re_name nvarchar(100) NULL,
    user_code nvarchar(50) NULL,
    branch_code nvarchar(50) NULL
);

CREATE TABLE SU_ChargeEgo (
    contract_code nvarchar(50) NULL,
    contract_name nvarchar(100) NULL,
    user_code nvarchar(50) NULL,
    charge_code nvarchar(50) NULL,
    contract_from nvarchar(20) NULL,
    contract_to nvarchar(20) NULL,
    tax_useing int NULL,
    tax_rate int NULL,
    sbs_num nvarchar(50) NULL,
    etc nvarchar(200) NULL,
    worker_id nvarchar(50) NULL,
    distance int NULL
);

-- frm_0_설정_상점_배달불가설정_거리요금제설정2020: the dongs a store delivers to (배달가능동_읽어오기) and
-- the agencies of a store's delivery area (대리점_상점읽기).
CREATE TABLE t_상점 (
    상점코드 nvarchar(50) NULL,
    배달가능동 nvarchar(50) NULL
);

CREATE TABLE t_상점_배달지역 (
    상점코드 nvarchar(50) NULL,
    대리점코드 nvarchar(50) NULL
);

-- frm_0_설정_지정요금제_지도_2015: the stores an agency has placed on its map (대리점별지역읽기).
CREATE TABLE 상점지정_테이블 (
    상점직영코드 nvarchar(50) NULL,
    대리점별칭 nvarchar(50) NULL,
    대리점지도주소 nvarchar(200) NULL,
    대리점UUID nvarchar(50) NULL,
    관리담당자코드 nvarchar(50) NULL
);

-- frm_0_설정_지정요금제_지도_2015: the agency and store rows that 대리점내용변경 and 상점내용변경 change,
-- by 관리담당자코드.
CREATE TABLE 대리점_테이블 (
    대리점사업자명 nvarchar(100) NULL,
    대리점분류코드 bigint NULL,
    관리담당자코드 bigint NULL
);
CREATE TABLE 상점_테이블 (
    상점코드 nvarchar(100) NULL,
    대리점분류코드 bigint NULL,
    관리담당자코드 bigint NULL
);

-- Frm_01_가상계좌_대리점_상점_기사충전하기: the distributor (S_회사_대리점 '총판') and its code, its
-- agencies (by 총판명 or 부대리점부호), their stores and drivers, the distributor's control row, the
-- unprocessed-deposit recount and the arbitrary charge with its account.
CREATE TABLE Tb_Company_Info (
    S_회사명 nvarchar(100) NULL,
    S_회사_대리점 nvarchar(20) NULL,
    대리점부호 nvarchar(50) NULL
);
CREATE TABLE Tb_Order_Control (
    S_총판명 nvarchar(100) NULL,
    S_계좌번호 nvarchar(50) NULL,
    S_입금 int NULL
);
CREATE TABLE Tb_owner_info (
    S_대리점명 nvarchar(100) NULL,
    S_총판명 nvarchar(100) NULL,
    S_대리점주소 nvarchar(200) NULL,
    S_사업자번호 nvarchar(20) NULL,
    S_대리점전화 nvarchar(30) NULL,
    S_대리점fax nvarchar(30) NULL,
    S_대리점handy nvarchar(30) NULL,
    S_대표명 nvarchar(50) NULL,
    S_대표ph nvarchar(30) NULL,
    S_대표email nvarchar(100) NULL,
    S_대리점부호 nvarchar(50) NULL,
    부대리점부호 nvarchar(50) NULL,
    S_대리점승인 nvarchar(10) NULL,
    D_등록일자 datetime NULL,
    PartnerKey nvarchar(50) NULL,
    Final_Proc_Date datetime NULL,
    Prt_Count int NULL
);
CREATE TABLE Tb_Partner_Info (
    S_상점명칭 nvarchar(100) NULL,
    S_대리점명 nvarchar(100) NULL,
    S_총판명 nvarchar(100) NULL,
    S_상점주소 nvarchar(200) NULL,
    S_사업자번호 nvarchar(20) NULL,
    S_상점전화 nvarchar(30) NULL,
    S_상점fax nvarchar(30) NULL,
    S_대표명 nvarchar(50) NULL,
    S_대표ph nvarchar(30) NULL,
    S_대표email nvarchar(100) NULL,
    S_상점모바일폰 nvarchar(30) NULL,
    S_대리점승인 nvarchar(10) NULL,
    S_기사전용 nvarchar(10) NULL,
    S_기사번호 nvarchar(50) NULL,
    D_등록일자 datetime NULL,
    PartnerKey nvarchar(50) NULL
);
CREATE TABLE Tb_Driver_Info (
    S_기사명 nvarchar(100) NULL,
    S_상위대리점명 nvarchar(100) NULL,
    S_상위총판명 nvarchar(100) NULL,
    S_기사이동폰 nvarchar(30) NULL,
    S_기사거주지 nvarchar(200) NULL,
    D_생년월일 datetime NULL,
    S_은행명 nvarchar(50) NULL,
    S_계좌번호 nvarchar(50) NULL,
    S_예금주명 nvarchar(50) NULL,
    S_리스금액 int NULL,
    S_대리점승인 nvarchar(10) NULL,
    S_기사부호 nvarchar(50) NULL,
    PartnerKey nvarchar(50) NULL,
    FLD_GISA_TARIF nvarchar(200) NULL,
    FLD_GISA_TARIF_CHANGE nvarchar(200) NULL,
    FLD_CR_RANGING_CHANGED nvarchar(10) NULL,
    FLD_GISA_TARIF_CHANGE_DATE datetime NULL,
    bonbu_ceo_no nvarchar(50) NULL,
    center_code nvarchar(50) NULL
);
CREATE TABLE Tb_Member_list (
    S_대리점명 nvarchar(100) NULL,
    미처리금액 bigint NULL
);
CREATE TABLE Tb_Deposit_PAY_ALL (
    S_D1_order int NULL,
    S_D시작_결제일 nvarchar(20) NULL,
    S_D3_TalmeTra_pgs_Date nvarchar(20) NULL,
    S_기사명 nvarchar(100) NULL,
    S_확인코드 nvarchar(50) NULL,
    지사명 nvarchar(100) NULL,
    지점명 nvarchar(100) NULL,
    S_총판명 nvarchar(100) NULL,
    S_대리점명 nvarchar(100) NULL,
    D_입금일자 nvarchar(20) NULL,
    D_입금요청일자 nvarchar(20) NULL,
    D_지사_입금확인일자 nvarchar(20) NULL,
    D_완료_일자 nvarchar(20) NULL,
    S_입금은행 nvarchar(50) NULL,
    S_입금계좌 nvarchar(50) NULL,
    S_입금자명 nvarchar(50) NULL,
    S_접수_사업자종류 nvarchar(20) NULL,
    S_의뢰_사업자번호 nvarchar(20) NULL,
    S_의뢰_사업자명 nvarchar(100) NULL,
    Deposit_Amt_A bigint NULL,
    Deposit_Amt_CR_D bigint NULL,
    Deposit_Amt_R_I bigint NULL,
    Deposit_Amt_Comm bigint NULL,
    Deposit_Amt_Ext bigint NULL,
    Deposit_Amt_Add bigint NULL,
    Deposit_Amt_T bigint NULL,
    TalmeTra_res_Amt bigint NULL,
    S_확인 nvarchar(20) NULL,
    S_에스크로사용 nvarchar(10) NULL,
    총판금액 bigint NULL,
    대리점금액 bigint NULL,
    사업소득자여부 nvarchar(10) NULL,
    프리랜서금액 bigint NULL,
    원천징수금액 bigint NULL,
    부가세금액 bigint NULL,
    수수료금액 bigint NULL,
    대리점요율 decimal(18,2) NULL
);
CREATE TABLE MONEY_CHANGE_TBL (
    money_list_gb nvarchar(10) NULL,
    STS nvarchar(10) NULL,
    COM_CODE nvarchar(100) NULL,
    TARGET_CODE nvarchar(100) NULL,
    ACCOUNT_KEY nvarchar(100) NULL,
    BILL nvarchar(20) NULL,
    MEMO nvarchar(200) NULL,
    ETC_MEMO nvarchar(200) NULL,
    REG_INFO nvarchar(200) NULL,
    step_gb nvarchar(20) NULL
);
CREATE TABLE acount_table (
    com_code nvarchar(100) NULL,
    money_change_point bigint NULL,
    SMS_B int NULL
);

-- Frm_가상계좌_상점기사충전하기: the agency's (CompCode) vehicles by area and type (WindowWidth 1) or
-- the agents of its users, and the virtual-account point history of its stores (NetTotal_상점).
CREATE TABLE Agent (
    CompCode nvarchar(100) NULL,
    UserNo nvarchar(50) NULL,
    Agent nvarchar(50) NULL,
    AgentName nvarchar(100) NULL
);
CREATE TABLE AgentUser (
    CompCode nvarchar(100) NULL,
    UserNo nvarchar(50) NULL,
    Agent nvarchar(50) NULL
);
CREATE TABLE carmaster (
    CompCode nvarchar(100) NULL,
    Name nvarchar(100) NULL,
    Area nvarchar(50) NULL,
    CarType nvarchar(50) NULL
);
CREATE TABLE NetTotal_상점 (
    aSangho nvarchar(100) NULL,
    aNodeID nvarchar(50) NULL,
    AutoTime nvarchar(30) NULL,
    SaleDate nvarchar(30) NULL,
    Name nvarchar(100) NULL,
    OneNumber bigint NULL,
    TwoNumber bigint NULL,
    ThreeNumber bigint NULL
);

-- Frm_0_통계_일자별_추가지출항목보기: the daily extra expenses (추가지출일자 yyyy-MM-dd) by agency and
-- person, and the agencies under the current one.
CREATE TABLE tbl_추가지출항목 (
    대리점명 nvarchar(100) NULL,
    추가지출인원 nvarchar(100) NULL,
    이름 nvarchar(100) NULL,
    사무실 nvarchar(100) NULL,
    추가지출일자 nvarchar(20) NULL,
    추가지출금액 int NULL,
    영업장ID nvarchar(50) NULL,
    입고차감구분 nvarchar(20) NULL,
    SIM nvarchar(50) NULL,
    출금대상 nvarchar(100) NULL
);
CREATE TABLE V_대리점정보 (
    대리점명 nvarchar(100) NULL,
    사업자등록번호 nvarchar(20) NULL,
    상위대리점명 nvarchar(100) NULL,
    레벨 nvarchar(10) NULL,
    서버구분 nvarchar(50) NULL
);

-- Frm_02_대리점_통계_계산서: the agencies, their receptions and the money moved for them, by class.
CREATE TABLE view_대리점 (
    기본대리점명 nvarchar(100) NULL,
    대리점_아이디 int NULL
);
CREATE TABLE view_접수내역_기본 (
    이동번호 int NULL,
    대리점아이디 int NULL,
    담당대리점아이디 int NULL,
    이동유형 nvarchar(20) NULL,
    입력일시 datetime NULL,
    접수방법 int NULL
);
CREATE TABLE view_접수내역_기본2 (
    이동번호 int NULL,
    대리점아이디 int NULL,
    담당대리점아이디 int NULL,
    기본대리점명 nvarchar(100) NULL,
    입력일시 datetime NULL,
    접수방법 int NULL
);
CREATE TABLE view_입출금내역_기본 (
    이동번호 int NULL,
    기본 nvarchar(50) NULL,
    금액 int NULL,
    금액_지사 int NULL,
    원가1 int NULL,
    보험금 int NULL,
    분류1 nvarchar(50) NULL,
    분류코드 nvarchar(20) NULL,
    비고 nvarchar(200) NULL,
    대리점_아이디_23 int NULL,
    소속 nvarchar(20) NULL
);
CREATE TABLE view_가맹점_기본 (
    아이디 int NULL,
    대리점_아이디 int NULL
);
CREATE TABLE view_분류_통계용 (
    ID int NULL,
    분류코드 nvarchar(20) NULL,
    분류 nvarchar(20) NULL
);

-- Frm_02_통계_상점_통계_계산서: the day's cash counts and deposits of the agencies' machines.
CREATE TABLE dc_won_log (
    대리점id nvarchar(50) NULL,
    거래일시 nvarchar(30) NULL,
    신권 int NULL,
    구권 int NULL,
    불량권 int NULL,
    원권_체크번호 nvarchar(50) NULL,
    신권_체크번호 nvarchar(50) NULL,
    투입기_구권 int NULL,
    충전기_구권 int NULL,
    계수기_구권 int NULL,
    투입기_신권 int NULL,
    충전기_신권 int NULL,
    계수기_신권 int NULL,
    입금 int NULL,
    출금 int NULL,
    DCV출금 int NULL,
    분배금 int NULL,
    입금액 int NULL,
    출금액 int NULL,
    DCV출금액 int NULL,
    입금건수 int NULL,
    출금건수 int NULL,
    DCV출금건수 int NULL
);

-- Frm_0_설정_지사소속_대리점공유설정_하기_2019: each agency's settings (RECNO read first) and the
-- branch's sharing rows; the employees' part that the broker is sent.
CREATE TABLE E_대리점환경설정 (
    RECNO int IDENTITY(1,1) NOT NULL,
    설정값 int NULL,
    설정종류 nvarchar(100) NULL,
    연결값 nvarchar(100) NULL,
    작성자 nvarchar(100) NULL,
    C대리점명 nvarchar(100) NULL,
    대리점명 nvarchar(100) NULL,
    T풀링퍼센트 int NULL,
    M풀링퍼센트 int NULL,
    T풀링지연시간 nvarchar(50) NULL,
    M풀링지연시간 nvarchar(50) NULL,
    SA_EMP_ID nvarchar(50) NULL,
    작성일시 datetime NULL DEFAULT (getdate())
);
CREATE TABLE E_공유설정테이블 (
    RECNO int IDENTITY(1,1) NOT NULL,
    UID nvarchar(100) NULL,
    HSP_NAME nvarchar(100) NULL,
    PART nvarchar(50) NULL,
    T풀링순위 nvarchar(10) NULL,
    T풀링퍼센트 int NULL,
    M풀링퍼센트 int NULL,
    T풀링지연분 int NULL,
    M풀링지연분 int NULL,
    T풀링지연시간 nvarchar(50) NULL,
    작성자REC nvarchar(100) NULL
);
CREATE TABLE E_사원관리테이블 (
    대리점명 nvarchar(100) NULL,
    PART nvarchar(50) NULL
);

-- Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정: each agency's surcharge mode and its
-- other-company call limit, by RECNO.
CREATE TABLE 할증설정 (
    RECNO int IDENTITY(1,1) NOT NULL,
    대리점 nvarchar(100) NULL,
    할증설정 int NULL,
    예약전화타사콜보기 int NULL
);

-- Frm_0_설정_콜당월차감_부가세일괄설정: the company's stores and their VAT switches (CD_VAL1..3).
CREATE TABLE CD_TBL_STORE (
    CD_ID int NULL,
    CD_NM nvarchar(100) NULL,
    CD_VAL1 nvarchar(20) NULL,
    CD_VAL2 nvarchar(20) NULL,
    CD_VAL3 nvarchar(20) NULL,
    CD_USE int NULL,
    CD_COMPANY int NULL
);

-- Frm_0_설정_배달가능동시군구설정하기: the numbering row and the dongs/districts a store delivers to.
CREATE TABLE cls_관리번호 (
    구분 nvarchar(50) NULL,
    no int NULL,
    값 nvarchar(50) NULL
);
CREATE TABLE ods_배달가능동시군구 (
    no int IDENTITY(1,1) NOT NULL,
    ODE_동 nvarchar(50) NULL,
    ODE_법정_시군구 nvarchar(50) NULL,
    use_yn nvarchar(1) NULL,
    comment nvarchar(200) NULL
);

-- Frm_가상계좌_입출내역: the fixed and the live calls (same columns, read together by select *).
CREATE TABLE Gisa_Call_Fix (
    기사배정담당 nvarchar(100) NULL,
    대리점명 nvarchar(100) NULL,
    대리점코드 nvarchar(50) NULL,
    콜대리점코드 nvarchar(50) NULL,
    정산 nvarchar(100) NULL,
    bc대상 nvarchar(100) NULL,
    전표종류 int NULL,
    결과내용NO int NULL,
    요금 int NULL,
    수수료 int NULL,
    기사수입금 int NULL,
    기사점수 int NULL,
    prepayfeeKind int NULL,
    prepayfee int NULL,
    expressfee int NULL,
    접수시간 datetime NULL,
    기사배정시간 datetime NULL,
    처리결과처리일시 nvarchar(30) NULL,
    processed_flag int NULL,
    TimeCheck int NULL,
    plusTime int NULL
);
CREATE TABLE GisaCall_View (
    기사배정담당 nvarchar(100) NULL,
    대리점명 nvarchar(100) NULL,
    대리점코드 nvarchar(50) NULL,
    콜대리점코드 nvarchar(50) NULL,
    정산 nvarchar(100) NULL,
    bc대상 nvarchar(100) NULL,
    전표종류 int NULL,
    결과내용NO int NULL,
    요금 int NULL,
    수수료 int NULL,
    기사수입금 int NULL,
    기사점수 int NULL,
    prepayfeeKind int NULL,
    prepayfee int NULL,
    expressfee int NULL,
    접수시간 datetime NULL,
    기사배정시간 datetime NULL,
    처리결과처리일시 nvarchar(30) NULL,
    processed_flag int NULL,
    TimeCheck int NULL,
    plusTime int NULL
);

-- frm_41_퀵심부름_2023: the quick-errand customer book (a customer's start and destination rows).
CREATE TABLE t_심부름퀵고객DB (
    출발지 nvarchar(100) NULL,
    전화 nvarchar(30) NULL,
    DB_구분 nvarchar(20) NULL,
    구분 nvarchar(20) NULL,
    전화내선 nvarchar(20) NULL,
    지역구분 nvarchar(50) NULL,
    위도 nvarchar(20) NULL,
    경도 nvarchar(20) NULL,
    담당자 nvarchar(100) NULL,
    개인회사 nvarchar(20) NULL,
    주소 nvarchar(200) NULL,
    회사일반 nvarchar(20) NULL,
    상태표시 nvarchar(50) NULL,
    이메일 nvarchar(100) NULL,
    등록일 nvarchar(30) NULL,
    홈페이지 nvarchar(100) NULL,
    최근자 nvarchar(100) NULL
);

-- Frm_00_통계_기사_입출상세내역: the branch's drivers, their remarks and the member counts by state.
CREATE TABLE TB_기사정보 (
    기사번호 nvarchar(50) NULL,
    기사상태 nvarchar(20) NULL,
    지사번호 nvarchar(50) NULL,
    매장구분 nvarchar(20) NULL,
    상점대표 nvarchar(50) NULL,
    등급 int NULL,
    구분 nvarchar(20) NULL,
    작업변경일 datetime NULL,
    기사직위 nvarchar(20) NULL,
    기준금액 int NULL,
    기준금액_경고1 int NULL,
    기준금액_경고2 int NULL,
    기준금액_경고3 int NULL,
    제한금액 int NULL,
    전일잔고 int NULL,
    익일 int NULL,
    전일매출 int NULL,
    시작시간 nvarchar(20) NULL,
    종료시간 nvarchar(20) NULL,
    종료기사번호 nvarchar(50) NULL,
    지사하위대리점명 nvarchar(100) NULL,
    지사하위대리점종속ID nvarchar(50) NULL,
    지사하위대리점소속ID nvarchar(50) NULL,
    매장_지사소속_대리점명 nvarchar(100) NULL
);
CREATE TABLE TB_기사적요선택 (
    기사번호 nvarchar(50) NULL,
    매장_지사소속_대리점명 nvarchar(100) NULL,
    지사하위대리점명 nvarchar(100) NULL,
    적요 nvarchar(200) NULL,
    작업변경일 datetime NULL
);
CREATE TABLE TB_회원현황 (
    기사번호 nvarchar(50) NULL,
    시작시간 nvarchar(20) NULL,
    회원수 int NULL,
    정상 int NULL,
    경고1 int NULL,
    경고2 int NULL,
    경고3 int NULL
);

-- Frm_04_통계_대리점기간별내역: the card charge slips, old and current (rDate yyyyMMdd...).
CREATE TABLE TB_jsanginfo (
    jun_Num nvarchar(50) NULL,
    rDate nvarchar(20) NULL,
    terminal nvarchar(50) NULL,
    cardnum nvarchar(50) NULL,
    chungjun int NULL,
    discount int NULL,
    point int NULL,
    total1 int NULL,
    cardcnl int NULL,
    danpoint int NULL,
    pointSum int NULL,
    money int NULL,
    istallment nvarchar(20) NULL,
    sangho nvarchar(100) NULL,
    daename nvarchar(100) NULL,
    jagi nvarchar(50) NULL,
    appsum int NULL,
    cardGubun nvarchar(20) NULL,
    ohyang nvarchar(20) NULL,
    sunumbant nvarchar(50) NULL,
    BIGO_txt nvarchar(200) NULL,
    충전구분 int NULL,
    sangID nvarchar(50) NULL
);
CREATE TABLE TB_jsanginfo_old (
    jun_Num nvarchar(50) NULL,
    rDate nvarchar(20) NULL,
    terminal nvarchar(50) NULL,
    cardnum nvarchar(50) NULL,
    chungjun int NULL,
    discount int NULL,
    point int NULL,
    total1 int NULL,
    cardcnl int NULL,
    danpoint int NULL,
    pointSum int NULL,
    money int NULL,
    istallment nvarchar(20) NULL,
    sangho nvarchar(100) NULL,
    daename nvarchar(100) NULL,
    jagi nvarchar(50) NULL,
    appsum int NULL,
    cardGubun nvarchar(20) NULL,
    ohyang nvarchar(20) NULL,
    sunumbant nvarchar(50) NULL,
    BIGO_txt nvarchar(200) NULL,
    충전구분 int NULL,
    sangID nvarchar(50) NULL
);

-- Frm_07_통계_상점_PG충전내역 (store detail): the charges' users and their corporations, the
-- devices' deduction messages and the charge's previous price.
CREATE TABLE su_user (
    v_userkey nvarchar(50) NULL,
    corpKey nvarchar(50) NULL,
    StoreName nvarchar(100) NULL
);
CREATE TABLE su_corporate (
    v_corporatekey nvarchar(50) NULL,
    hanName nvarchar(100) NULL
);
CREATE TABLE su_deviceIO (
    sIdx int NULL,
    chrgerid int NULL,
    msgdetail nvarchar(50) NULL
);
CREATE TABLE cu_chargeStart (
    cuIdx int NULL,
    CropUserID nvarchar(50) NULL,
    PrevChargePrice int NULL,
    PrevChargeTime datetime NULL
);

-- Frm_06_이동정산_입출내역: the delivery server's ready flag (the first column, read as "False"),
-- its settings by name, the users' names, the products and the exported orders' sales class.
CREATE TABLE TB_RECEIPT (
    Value bit NULL
);
CREATE TABLE Tbl_Config (
    Name nvarchar(100) NULL,
    Value nvarchar(200) NULL
);
CREATE TABLE tbl_User (
    로그인ID nvarchar(50) NULL,
    이름 nvarchar(50) NULL
);
CREATE TABLE tbl_Product (
    단품코드 nvarchar(50) NULL,
    단품명 nvarchar(100) NULL,
    등록일자 datetime NULL,
    단가 int NULL,
    재고 int NULL
);
CREATE TABLE tbl_Order_Export (
    수주번호 nvarchar(50) NULL,
    매출분류 nvarchar(50) NULL
);

-- frm_0_0_상점관리A: the store's Kakao link and balances (tbl_shopinfo), its POS matching rows, its
-- sales basics, its map switch, the VAT-deduction records and its KICC registration counts, and the
-- newly registered store's number.
CREATE TABLE tbl_shopinfo (
    l_카카오id bigint NULL,
    s_shopcode nvarchar(50) NULL,
    s_사업자번호 nvarchar(20) NULL,
    s_카카오연동순위 int NULL,
    s_카카오연동번호 nvarchar(50) NULL,
    s_shop실제잔액 bigint NULL,
    s_shop무통장잔액 bigint NULL
);
CREATE TABLE POS_상점_매칭테이블_20200526 (
    FLC상점코드 bigint NULL,
    거래처코드 nvarchar(50) NULL,
    업체_상점코드 nvarchar(50) NULL,
    업체코드 nvarchar(50) NULL,
    FLC브랜드 nvarchar(50) NULL,
    업체_브랜드 nvarchar(50) NULL,
    담당자 nvarchar(50) NULL,
    통신여부 int NULL
);
CREATE TABLE JALRATO_상점정보 (
    상점코드 bigint NULL,
    업체_상점코드 nvarchar(50) NULL,
    업체_브랜드 nvarchar(50) NULL
);
CREATE TABLE tb_sales_basic (
    sales_code nvarchar(50) NULL,
    sales_status nvarchar(10) NULL,
    sales_SignName_temp nvarchar(200) NULL
);
CREATE TABLE tbl_Admin_Set (
    코드 nvarchar(50) NULL,
    할증영역_지도표시_상점보기여부20220407 nvarchar(10) NULL
);
CREATE TABLE TBL_SangCha_Temp_2 (
    UID nvarchar(50) NULL,
    수정자 nvarchar(50) NULL,
    수정일시 datetime NULL,
    변경칼럼 nvarchar(50) NULL
);
CREATE TABLE TBL_Sangcha_Temp (
    상점UID nvarchar(50) NULL,
    일자 datetime NULL,
    사유 nvarchar(200) NULL,
    금액 int NULL,
    취소여부 nvarchar(10) NULL,
    기록여부 nvarchar(10) NULL,
    기록자 nvarchar(50) NULL,
    기록일시 datetime NULL,
    부가세 nvarchar(10) NULL
);
CREATE TABLE TBL_sangcha (
    uid bigint NULL,
    상호 nvarchar(100) NULL,
    등록증_담당자성명 nvarchar(50) NULL,
    JikWiMyeong nvarchar(50) NULL,
    Hidden_Phone nvarchar(30) NULL,
    kiccKey nvarchar(100) NULL,
    kiccKey_API nvarchar(100) NULL,
    GongUID nvarchar(50) NULL
);
CREATE TABLE TBL_get_Sangcha (
    GongUID nvarchar(50) NULL
);
CREATE TABLE TBL_Gong (
    UID nvarchar(50) NULL
);
CREATE TABLE 상점 (
    SEQNO int IDENTITY(1,1) NOT NULL,
    등록지점 nvarchar(10) NULL,
    최종수정시간 nvarchar(30) NULL,
    지점명1 nvarchar(100) NULL
);

-- frm_카드접수_KS_NET_CALL25: the KS-NET update requests by business number (its newest key).
CREATE TABLE M18_케이넷정보업데이트요청 (
    [R##키값] int NULL,
    R40_대표자사업자등록번호_계좌번호 nvarchar(50) NULL
);

-- TrayBoxFormBottom: the crossadd rows marked done unless their magazine work order is open.
CREATE TABLE TALMETRA_2_Corrugation_CrossaddTrend1_TB (
    Ot_0245 nvarchar(50) NULL,
    Y_3125 nvarchar(50) NULL,
    LFID6LI19FF int NULL
);
CREATE TABLE MILD3_TALMETRA_Magazine_WO (
    Y_3100 nvarchar(50) NULL,
    Y_3117 nvarchar(50) NULL
);

-- Frm_상점충전하기 (charge push): the notices written for the agency and its store users' numbers.
CREATE TABLE 공지내역 (
    등록일시 nvarchar(30) NULL,
    대리점ID nvarchar(100) NULL,
    공지대상 nvarchar(50) NULL,
    공지내용 nvarchar(1000) NULL,
    수신확인 int NULL,
    공지구분 nvarchar(20) NULL,
    담당지점 nvarchar(100) NULL,
    등록자 nvarchar(100) NULL,
    비고 nvarchar(200) NULL
);
CREATE TABLE 상점사용자 (
    대리점ID nvarchar(100) NULL,
    사용자고유번호 nvarchar(50) NULL
);

-- frm_0_설정_위치검색오류_추가지정_2019: the positions added by hand for addresses the search missed.
CREATE TABLE M0_Position_NEW (
    ID int IDENTITY(1,1) NOT NULL,
    등록날짜 datetime NULL,
    대리점이름 nvarchar(100) NULL,
    지역 nvarchar(50) NULL,
    서버Name nvarchar(50) NULL,
    서버 nvarchar(50) NULL,
    검색문자 nvarchar(100) NULL,
    검색주소 nvarchar(200) NULL,
    신주소 nvarchar(200) NULL,
    구주소 nvarchar(200) NULL,
    위도 nvarchar(20) NULL,
    경도 nvarchar(20) NULL,
    구분동 nvarchar(50) NULL,
    대리점명지정 nvarchar(100) NULL,
    확인자료 nvarchar(500) NULL
);

-- Frm_상점_기사_가상계좌할당하기2021: the virtual accounts handed to stores and drivers.
CREATE TABLE 가상계좌정보테이블 (
    할당가상계좌 nvarchar(50) NULL,
    활성여부 nvarchar(1) NULL,
    신청구분 nvarchar(20) NULL,
    할당상점명 nvarchar(100) NULL,
    할당지사명 nvarchar(100) NULL,
    할당상점사업자번호 nvarchar(20) NULL,
    할당기사명 nvarchar(100) NULL,
    할당기사사업자번호 nvarchar(20) NULL,
    업소등록번호 nvarchar(50) NULL
);

-- Frm_고객관리_엑셀파일변환 and the main screen's fare lookup: the customers, by phone and call.
CREATE TABLE 고객정보 (
    고객_구분 nvarchar(50) NULL,
    입력_일자 nvarchar(30) NULL,
    입력_DB nvarchar(100) NULL,
    고객_전화번호 nvarchar(30) NULL,
    고객_전화번호2 nvarchar(30) NULL,
    고객_주소 nvarchar(200) NULL,
    고객_주소위도 nvarchar(20) NULL,
    고객_주소경도 nvarchar(20) NULL,
    고객_진행지정 nvarchar(50) NULL,
    고객_주소동이름 nvarchar(50) NULL,
    고객_주소번지 nvarchar(50) NULL,
    고객_기타설명 nvarchar(200) NULL,
    고객전화1 nvarchar(30) NULL,
    고객요금CALLSIGN nvarchar(50) NULL,
    콜번호 int NULL,
    지사명 nvarchar(100) NULL
);

-- frm_0_0_기사관리_2025_01: the agencies in use with their company names, the phone calls handled by
-- each driver and the call log of a setting change.
CREATE TABLE V_N_Agency (
    대리점명 nvarchar(100) NULL,
    사업자번호 nvarchar(20) NULL,
    사용유무 nvarchar(10) NULL,
    s_business_no nvarchar(20) NULL
);
CREATE TABLE dgt의뢰사 (
    사업자번호 nvarchar(20) NULL,
    회사명 nvarchar(100) NULL
);
CREATE TABLE tblPhoneCalls (
    부전처리담당자 nvarchar(100) NULL,
    담당자 nvarchar(100) NULL,
    전화기사콜구분 nvarchar(10) NULL,
    전화기사콜결과 nvarchar(10) NULL
);
CREATE TABLE DGT통화로그 (
    대리점명 nvarchar(100) NULL,
    로그시간 nvarchar(30) NULL,
    로그내용 nvarchar(200) NULL
);

-- RecordLoader (store-group lists of the surcharge settings, MST3 limits, settings save): the whya1 entries.
CREATE TABLE whya1 (
    fa1 nvarchar(100) NULL,
    w9b10 nvarchar(100) NULL,
    fa44 nvarchar(50) NULL,
    fa29 int NULL,
    fa8 nvarchar(50) NULL,
    fa10 nvarchar(50) NULL,
    fa71 nvarchar(50) NULL,
    itm nvarchar(50) NULL,
    w1 nvarchar(50) NULL,
    fa42 nvarchar(50) NULL,
    fa74 nvarchar(50) NULL,
    fa38 int NULL,
    fa40 int NULL,
    fa41 nvarchar(50) NULL
);

-- Frm_0_설정_사업자등록증: the store's business registration (DB_읽어오기, 내용저장하기).
CREATE TABLE LC_사업소득사업자정보 (
    매장코드 nvarchar(50) NULL,
    사업자번호 nvarchar(20) NULL,
    사업자번호앞 nvarchar(20) NULL,
    주민번호앞 nvarchar(20) NULL,
    상호 nvarchar(100) NULL,
    대표자 nvarchar(50) NULL,
    사업자주소1 nvarchar(200) NULL,
    업태 nvarchar(100) NULL,
    업종 nvarchar(100) NULL,
    전화번호 nvarchar(20) NULL,
    팩스번호 nvarchar(20) NULL,
    등록거부사유 nvarchar(200) NULL
);

-- ReportBuilder (message confirmation counters, LoadCounters / ReadDifference / ReadRecordFields): the confirmation rows.
CREATE TABLE CONFIRMFR (
    CONFIRM_FRID bigint NULL,
    con_frid bigint NULL,
    confirm_id bigint NULL,
    RevFr_ID bigint NULL,
    SEND_FRID nvarchar(50) NULL,
    Sender nvarchar(50) NULL,
    STATUS nvarchar(10) NULL,
    Send_Message nvarchar(500) NULL,
    Rec_Message nvarchar(500) NULL
);

CREATE TABLE REQ_RECFR (
    REQRECFR_REFNO bigint NULL,
    RECFR_REFNO nvarchar(50) NULL,
    REQFR_REFNO nvarchar(50) NULL,
    Sender nvarchar(50) NULL,
    STATUS nvarchar(10) NULL
);

CREATE TABLE ConfirmMsg (
    Message_ID nvarchar(50) NULL,
    RevFr_ID bigint NULL,
    CONFIRM_FRID bigint NULL
);

-- ReportBuilder (ReadRecordDetails, ReadRecordDetailsExtended): a receipt's credit note layout.
CREATE TABLE EXP_TBL (
    RCP_NO nvarchar(50) NULL,
    CREDIT_NOTES_LAY_ID bigint NULL
);

CREATE TABLE CREDIT_NOTES_LAY_2_TBL (
    ROW_ID bigint NULL,
    CREDIT_NOTES_LAY_GROUP int NULL,
    CREDIT_NOTES_LAY_ID bigint NULL,
    CREDIT_NOTES_LAY_LAY_GROUP int NULL,
    CREDIT_NOTES_LAY_NO nvarchar(50) NULL,
    SALE_NO nvarchar(50) NULL,
    COMP_CHK int NULL
);

CREATE TABLE CREDIT_NOTES_LAY_LOG_2_TBL (
    ROW_ID bigint NULL,
    CREDIT_NOTES_LAY_GROUP int NULL,
    CREDIT_NOTES_LAY_ID bigint NULL,
    CREDIT_NOTES_LAY_LAY_GROUP int NULL,
    CREDIT_NOTES_LAY_NO nvarchar(50) NULL,
    SALE_NO nvarchar(50) NULL,
    COMP_CHK int NULL
);

-- ReportBuilder.LoadReport (login, main screen): the board of an assembly number.
CREATE TABLE cat_Board (
    ASSY_Number nvarchar(50) NULL,
    [DESC] nvarchar(200) NULL,
    Uphn_ID nvarchar(50) NULL,
    Uphw_ID nvarchar(50) NULL,
    HW_Rev nvarchar(50) NULL,
    Upsw_ID nvarchar(50) NULL,
    SW_Rev nvarchar(50) NULL,
    Kermit_ProfileName nvarchar(50) NULL,
    Kermit_ProfileRev nvarchar(50) NULL,
    IPIC_Rev nvarchar(50) NULL,
    IPIC_EffDate nvarchar(50) NULL
);

-- RecordLoader (settings save, LoadAllSettings, LoadSettingsRecord): the work rows and their stations.
CREATE TABLE work (
    sfc nvarchar(50) NULL,
    itm nvarchar(50) NULL,
    alw int NULL,
    stno nvarchar(50) NULL,
    opt nvarchar(50) NULL,
    typ2 nvarchar(50) NULL,
    cmt1 nvarchar(100) NULL,
    prc nvarchar(50) NULL,
    o_fc nvarchar(50) NULL,
    Pmt1 nvarchar(50) NULL,
    ali1 int NULL,
    ali7 nvarchar(50) NULL,
    n11 nvarchar(50) NULL,
    typ6 nvarchar(50) NULL,
    aliwo10 int NULL,
    aliwo1 int NULL,
    c9u int NULL,
    aliwo4 int NULL,
    sihw068 int NULL,
    ali2 int NULL,
    c8u int NULL,
    tan2 int NULL,
    w3J int NULL,
    t3L int NULL,
    r2B int NULL,
    v2B int NULL,
    tan6 int NULL
);

CREATE TABLE orw (
    opt nvarchar(50) NULL,
    alw int NULL,
    stno nvarchar(50) NULL,
    typ2 nvarchar(50) NULL
);

CREATE TABLE orw_b03 (
    opt nvarchar(50) NULL,
    Fb3_alw int NULL,
    Fb3_RTi int NULL
);

-- RecordLoader.LoadSettings (login): the document of a number.
CREATE TABLE sda_dokumen_fktk (
    sda_dokumen_fktk_id int NULL,
    sda_fktk_id int NULL,
    no_dokumen nvarchar(50) NULL,
    tgl_dokumen nvarchar(50) NULL,
    sah_id int NULL,
    sda_kategori_dokumen_id int NULL,
    jabatan nvarchar(100) NULL,
    file_url nvarchar(200) NULL,
    sda_satuan_kerja_id int NULL,
    sda_subsatuan_kerja nvarchar(100) NULL,
    sda_unit_kerja_id int NULL,
    sda_sda_id int NULL,
    is_wegh_id int NULL,
    sda_wilayah_id int NULL,
    sda_area_id int NULL,
    sda_uni_layanan_id int NULL
);

-- FRM_WC 가상계좌 (상점_가상계좌_은행별_배당갯수_읽어오기, WC_해당은행_가상계좌번호_할당하기): virtual accounts by bank.
CREATE TABLE WC_가상계좌_사용정보 (
    ACH_할당번호 int NULL,
    ACH_가상계좌번호 nvarchar(50) NULL,
    GOR_주민번호 nvarchar(50) NULL,
    MAP_은행코드 nvarchar(10) NULL
);

CREATE TABLE WC_가상계좌_할당기관별 (
    MAP_은행코드 nvarchar(10) NULL,
    MAP_가능은행코드 nvarchar(10) NULL,
    MAP_가능은행명 nvarchar(50) NULL
);

CREATE TABLE WC_모계좌_은행할당정보 (
    GUN_모계좌 nvarchar(10) NULL,
    MAP_은행코드 nvarchar(10) NULL
);

CREATE TABLE TB_상점 (
    SSD_대리점코드 nvarchar(50) NULL,
    SSD_대리점명 nvarchar(100) NULL,
    SSD_상점코드 nvarchar(50) NULL,
    SSD_상점명 nvarchar(100) NULL
);

CREATE TABLE WC_가상계좌_할당개수 (
    ACH_할당개수 int NULL,
    ACH_할당자명 nvarchar(50) NULL,
    MAP_거래사업자상호 nvarchar(100) NULL,
    MAP_거래사업자번호 nvarchar(50) NULL,
    GOR_주민번호 nvarchar(50) NULL,
    GOR_지사 nvarchar(50) NULL,
    MAP_은행코드 int NULL
);

-- FRM_wc_가상계좌_은행별할당202406 (해당은행_가상계좌번호_할당하기): the waiting accounts and their links.
CREATE TABLE 계좌이체_가상계좌서비스 (
    계좌번호 nvarchar(50) NULL,
    사용여부 nvarchar(10) NULL
);

CREATE TABLE 계좌이체_가상계좌연결테이블 (
    가상계좌번호 bigint NULL,
    거래처명 nvarchar(100) NULL,
    대리점명 nvarchar(100) NULL,
    사용여부 nvarchar(10) NULL,
    은행명 nvarchar(50) NULL,
    은행번호 int NULL,
    변경일시 datetime NULL
);

-- FRM_가상계좌_은행별할당KICC_XX (해당은행_가상계좌번호_할당하기): the agency's bank and the accounts.
CREATE TABLE L1_대리점 (
    B0_대리점명 nvarchar(100) NULL,
    B0_은행명 nvarchar(50) NULL
);

CREATE TABLE P2_가상계좌 (
    우편번호 bigint NULL,
    주소_동 nvarchar(50) NULL,
    주소_지번 nvarchar(50) NULL
);

-- FRM_0_통계_A_고용보험수납리스트: the employment insurance payers and deliveries.
CREATE TABLE Z_50_입금자리스트 (
    일자 datetime NULL,
    저장일시 nvarchar(30) NULL,
    배달원코드 nvarchar(50) NULL,
    배달원명 nvarchar(50) NULL,
    직급구분 nvarchar(50) NULL,
    입금계좌번호 nvarchar(50) NULL,
    입금구분 nvarchar(50) NULL,
    업체명 nvarchar(100) NULL,
    면적 nvarchar(50) NULL,
    호수 nvarchar(50) NULL,
    동산개별 nvarchar(50) NULL,
    품명 nvarchar(100) NULL,
    금액 int NULL,
    입금자 nvarchar(50) NULL,
    고용보험 int NULL,
    대리점명 nvarchar(100) NULL
);

CREATE TABLE 배달완료 (
    관리번호 nvarchar(20) NULL,
    배달구분 nvarchar(50) NULL,
    배달완료_배달원ID int NULL,
    접수일자 datetime NULL,
    S_적립금액 int NULL
);

CREATE TABLE 배달건수 (
    관리번호 nvarchar(20) NULL,
    배달구분 nvarchar(50) NULL,
    출근일자 datetime NULL,
    배달일자 datetime NULL,
    배달건수 int NULL
);

CREATE TABLE 배달원원장 (
    ID int NULL,
    기사명 nvarchar(50) NULL
);

CREATE TABLE 배달산재보험수납 (
    관리번호 nvarchar(20) NULL,
    배달구분 nvarchar(50) NULL,
    배달완료_배달원ID nvarchar(50) NULL,
    접수일자 datetime NULL
);

-- FRM_0_통계_A1 (20250407): the realtime savings, the delivery men and their insurance.
CREATE TABLE S_REALTIME (
    SN int IDENTITY(1,1) NOT NULL,
    S_입력자 nvarchar(50) NULL,
    S_기사번호 nvarchar(50) NULL,
    S_배달원 nvarchar(50) NULL,
    S_적립번호 nvarchar(50) NULL,
    S_적립금액 int NULL,
    S_적립전화번호 nvarchar(20) NULL,
    S_적립완료 int NULL,
    S_적립완료시간 datetime NULL,
    S_이체시간 nvarchar(30) NULL,
    S_지급코드 nvarchar(50) NULL,
    NAME_NAME nvarchar(50) NULL,
    S_수신번호 nvarchar(20) NULL,
    S_작업시간 nvarchar(30) NULL,
    Fee_기본구간 int NULL
);

CREATE TABLE E_DALIVERYMAN (
    NAME_CODE nvarchar(10) NULL,
    DALIVERYMAN_CODE nvarchar(50) NULL,
    입고금액 int NULL,
    차량운영비 int NULL
);

CREATE TABLE E_EMPLOYMENT_INSURANCE (
    DATE_DATA datetime NULL,
    s_주민번호 nvarchar(20) NULL
);

-- Frm_0_0_2 대리점관리 2025_07 (추가기능_설정하기, 대리점충전금액읽어오기, 총판지사, 대리점신규가입, VAN 사용): the agency's sales, charges and branches.
CREATE TABLE POS_MAIN_TBL (
    구분 nvarchar(20) NULL,
    매출업체번호 nvarchar(50) NULL,
    매입업체번호 nvarchar(50) NULL,
    마감시간 nvarchar(30) NULL,
    총매입액 int NULL
);

CREATE TABLE [2_매출등록] (
    일련번호 bigint NULL,
    상품권 int NULL,
    구분 nvarchar(10) NULL,
    거래처 nvarchar(50) NULL,
    매출업체 nvarchar(50) NULL,
    매입업체 nvarchar(50) NULL
);

CREATE TABLE [5_1_가맹접수입력] (
    할인금액업데이트 int NULL,
    오픈일자 nvarchar(30) NULL,
    매출금액 nvarchar(20) NULL,
    매출처명 nvarchar(100) NULL,
    총매입금액 int NULL,
    접수일자 nvarchar(50) NULL,
    접수상태 int NULL,
    입금금액 int NULL,
    접수담당자 nvarchar(50) NULL,
    매출업체번호 nvarchar(50) NULL,
    접수일시 nvarchar(100) NULL,
    매입금액 int NULL
);

CREATE TABLE [5_2_가맹매입입금처리] (
    할인금액업데이트 int NULL,
    매입금액 nvarchar(20) NULL,
    매출처명 nvarchar(100) NULL,
    총매입금액 int NULL,
    접수일자 nvarchar(50) NULL,
    접수상태 int NULL,
    입금금액 int NULL,
    접수담당자 nvarchar(50) NULL,
    매입업체번호 nvarchar(50) NULL,
    접수일시 nvarchar(100) NULL
);

CREATE TABLE agency_save_p (
    id int IDENTITY(1,1) NOT NULL,
    a_code nvarchar(50) NULL,
    charge int NULL
);

CREATE TABLE agency_save_p_wu (
    id int IDENTITY(1,1) NOT NULL,
    a_code nvarchar(50) NULL,
    charge int NULL
);

CREATE TABLE T0_총판지사 (
    일련번호 int NULL,
    총판지사 nvarchar(100) NULL,
    이름명 nvarchar(100) NULL,
    대표자명 nvarchar(50) NULL,
    대표자연락처 nvarchar(20) NULL,
    사업자번호 nvarchar(20) NULL,
    실사업자번호 nvarchar(20) NULL,
    총판사용여부 nvarchar(10) NULL,
    temp_14 nvarchar(50) NULL,
    associate_user_pw int NULL,
    direct_yn nvarchar(50) NULL
);

CREATE TABLE H0_용역업체 (
    ID int IDENTITY(1,1) NOT NULL,
    대리점 nvarchar(100) NULL,
    입력일시 nvarchar(30) NULL,
    사용종류 int NULL
);

CREATE TABLE 회사정보 (
    사업자_일련번호 int NULL,
    van사용종류 int NULL
);

-- Frm_0_0_1 입금 (기사To기사_입금기사명), 기사 정보 변경, 기사 PUSH: the drivers.
CREATE TABLE 기사 (
    기사ID nvarchar(50) NULL,
    기사명 nvarchar(50) NULL,
    대리점명 nvarchar(100) NULL,
    그룹ID int NULL,
    INDEX_NO int NULL
);

-- FRM_E10_적용_일괄보험사갱신 (기사_읽어오기, 선택내용_변경하기): the drivers' section fees and their change log.
CREATE TABLE TB_0005_Driver_info (
    기사_사업자번호 nvarchar(50) NULL,
    기사_성명 nvarchar(50) NULL,
    기사구간요금1 nvarchar(100) NULL,
    기사구간요금2 nvarchar(100) NULL,
    폐지구간시작1 int NULL,
    폐지구간종료1 int NULL,
    폐지구간요금1 int NULL,
    폐지구간시작2 int NULL,
    폐지구간종료2 int NULL,
    폐지구간요금2 int NULL,
    기사_차량번호 nvarchar(50) NULL,
    기사_입사일 nvarchar(30) NULL,
    회원_수정시간 datetime NULL
);

CREATE TABLE TB_0006_Driver_info_log (
    기사_사업자번호 nvarchar(50) NULL,
    기사_차량번호 nvarchar(50) NULL,
    변경전내용 nvarchar(500) NULL,
    회원_수정시간 datetime NULL,
    변경후내용 nvarchar(500) NULL,
    회원_수정자 nvarchar(50) NULL
);

-- main screen (기사배정하기_다중선택, 기사_배정픽업취소): the voucher documents, vehicles and clients.
CREATE TABLE _doc (
    c25 nvarchar(10) NULL,
    c41 int NULL
);

CREATE TABLE 차량정보 (
    전표번호 bigint NULL,
    거래처고유번호 int NULL,
    상태 nvarchar(20) NULL,
    기사상태 nvarchar(20) NULL,
    기사아이디 nvarchar(50) NULL,
    이전기사아이디 nvarchar(50) NULL,
    기사고유번호 bigint NULL,
    기사명 nvarchar(50) NULL,
    기사운임구간 nvarchar(50) NULL,
    차량번호 nvarchar(50) NULL,
    조정금액1 int NULL,
    조정금액2 int NULL,
    출금금액 int NULL,
    입금금액 int NULL,
    매출금액 int NULL,
    부가세 int NULL,
    청구운임 int NULL,
    상태변경시간 nvarchar(100) NULL,
    상태변경일시 datetime NULL,
    배정시간 datetime NULL,
    상차일시 datetime NULL,
    배차담당자번호 nvarchar(50) NULL,
    배차담당자명 nvarchar(50) NULL,
    배차시간 datetime NULL
);

CREATE TABLE 거래처목록 (
    거래처고유번호 int NULL
);

-- FRM_관리자일별통계 (자료확인, 대리점통계): the day's receipts.
CREATE TABLE 내역1 (
    내역1키 int NULL,
    RegDate23 nvarchar(30) NULL,
    대리점번호 nvarchar(50) NULL,
    A0접수상태 nvarchar(20) NULL,
    A1가산포인트 int NULL,
    A3총금액 int NULL
);

-- Frm_0_통계_1_상점접수내역보기: the recent delivery orders.
CREATE TABLE view_최근배달주문 (
    주문번호 nvarchar(50) NULL,
    주문일시 nvarchar(30) NULL
);

-- Frm_0_0_설정_관제묶음콜_대기콜_설정하기: the waiting calls, the agency markers, the area, the notices.
CREATE TABLE Call_Waiting_D (
    전표번호 nvarchar(20) NULL,
    대기상태 int NULL,
    접수년월일 nvarchar(30) NULL,
    배차일자 nvarchar(30) NULL,
    배차순번 int NULL,
    출발지1 nvarchar(200) NULL,
    출발지2 nvarchar(200) NULL,
    입력일시 nvarchar(30) NULL,
    호출일자 nvarchar(30) NULL
);

CREATE TABLE CallSMS_D (
    ReceiveTime datetime NULL
);

CREATE TABLE DR_call_center_tbl_GC (
    dAPIKEY nvarchar(50) NULL,
    dCALL_MAINTER nvarchar(50) NULL,
    dCALL_GBN nvarchar(50) NULL,
    dCALL_SUNBHO int NULL,
    dCALL_CPCD nvarchar(50) NULL,
    dCALL_CPNAME nvarchar(100) NULL,
    dCALL_NAME nvarchar(100) NULL,
    dCALL_MAPKEYNAME nvarchar(50) NULL,
    dCALL_LOCATIONX nvarchar(30) NULL,
    dCALL_LOCATIONY nvarchar(30) NULL,
    dCALL_ADDRNAME nvarchar(200) NULL,
    dCALL_TRANSPORT nvarchar(50) NULL,
    dCALL_USECAR nvarchar(50) NULL,
    dCALL_COMPANYCODE nvarchar(50) NULL,
    dCALL_YNSTAS nvarchar(10) NULL,
    dCALL_POL_PIC nvarchar(200) NULL,
    dCALL_POL_ICON nvarchar(200) NULL
);

CREATE TABLE ZENNENO_AreaInfo (
    AreID nvarchar(50) NULL,
    AreNM nvarchar(100) NULL,
    orderFlg int NULL,
    callFlg int NULL,
    firstMDT nvarchar(30) NULL,
    regdtm datetime NULL
);

CREATE TABLE t_sms_history (
    발신번호 nvarchar(30) NULL,
    수신번호 nvarchar(30) NULL,
    발송내용 nvarchar(2000) NULL
);

CREATE TABLE tRentCar (
    no int IDENTITY(1,1) NOT NULL,
    UCompany nvarchar(100) NULL
);

-- main screen (센터관리사용중기록하기, 대리점잠금모드기록하기, 기사읽어두기, 상점읽어두기): use and lock logs, drivers and stores read ahead.
CREATE TABLE FC_D_사용중LOG (
    대리점코드 nvarchar(50) NULL,
    님버 nvarchar(50) NULL,
    사용중 int NULL
);

CREATE TABLE FC_D_잠금LOG (
    대리점코드 nvarchar(50) NULL,
    님버 nvarchar(50) NULL,
    잠금 int NULL
);

CREATE TABLE t01iamk_jk_user_info (
    user_id nvarchar(50) NULL,
    user_nm nvarchar(50) NULL,
    ma10user_id nvarchar(50) NULL,
    jjgn nvarchar(50) NULL,
    dmls_ksjn nvarchar(50) NULL
);

CREATE TABLE t03ip00_ma40sangho (
    user_id nvarchar(50) NULL,
    ma40sangho nvarchar(100) NULL,
    kzsrk00 nvarchar(50) NULL,
    ma10user_id nvarchar(50) NULL,
    jjgn nvarchar(50) NULL
);

-- Frm_01 상점기사충전 (OnConfirmChargeClick): the administrator password of a client.
CREATE TABLE set_admin (
    거래처 nvarchar(50) NULL,
    암호 nvarchar(50) NULL
);

-- frm_0_0_기사관리_2025_01 (기사_추가설정_구간요금_읽어오기): the section fees of a driver group.
CREATE TABLE tb_talmetra_gisa_그룹관리_추가사용설정 (
    추가설정_구간지사 nvarchar(50) NULL,
    추가설정_구간대리점 nvarchar(50) NULL,
    추가설정_구간자료1 nvarchar(500) NULL
);

-- Frm_00_통계_상점입출상세내역 (충전내역읽어오기): the franchise stores.
CREATE TABLE tfranchise_b (
    D_CODE nvarchar(50) NULL,
    D_ID nvarchar(50) NULL,
    D_지사명 nvarchar(100) NULL,
    업소명 nvarchar(100) NULL,
    주소 nvarchar(200) NULL,
    전화번호 nvarchar(20) NULL,
    최종업데이트 nvarchar(30) NULL,
    Tdate datetime NULL
);

-- frm_41_퀵심부름_2023 (Q_출발도착지_고객DB_읽어오기): the customer list.
CREATE TABLE 고객리스트 (
    사업장코드 nvarchar(50) NULL,
    출발지상호 nvarchar(100) NULL,
    도착지상호 nvarchar(100) NULL
);

-- frm_0_통계_기사콜통계정산 (기사콜통계내역보기): the drivers joined to the calls.
CREATE TABLE tbl_기사정보 (
    i_기사코드 nvarchar(50) NULL,
    i_현재상태 nvarchar(10) NULL,
    i_소속대리점 nvarchar(50) NULL,
    i_이름 nvarchar(50) NULL
);

-- frm_0_설정_지정요금제_지도_2015 (DeleteSelectedRows, 지도설정_설정저장하기, 선택동에_즐겨찾기_일괄복사하기, 상점읽어오기):
-- the shops' addresses, the map settings, the address favourites and the exchange's shops, zones and tariffs.
CREATE TABLE 상점주소_테이블 (
    업체구분 nvarchar(50) NULL,
    대리점교체코드 nvarchar(50) NULL,
    상점코드 int NULL,
    대리점분류코드 int NULL,
    지정담당코드 nvarchar(50) NULL,
    기본주소 nvarchar(200) NULL,
    상세주소 nvarchar(200) NULL,
    대리점지도주소 nvarchar(200) NULL,
    대리점상세주소 nvarchar(200) NULL,
    경도 nvarchar(30) NULL,
    위도 nvarchar(30) NULL,
    기록일자 nvarchar(20) NULL,
    기록시간 nvarchar(20) NULL
);

CREATE TABLE 거리요금설정 (
    거리요금제_2015보기 nvarchar(50) NULL,
    전역지도보기 int NULL,
    거리요금제_2015 nvarchar(50) NULL,
    경로찾기 nvarchar(50) NULL
);

CREATE TABLE tSALE (
    AppType nvarchar(50) NULL,
    saleKhg int NULL,
    DongCode nvarchar(max) NULL,
    jemok nvarchar(max) NULL,
    gu nvarchar(50) NULL,
    respos nvarchar(max) NULL,
    adressid nvarchar(50) NULL,
    edit_date nvarchar(30) NULL
);

CREATE TABLE t_call_store (
    ExchangeID int NULL,
    ServiceIDX int NULL,
    cs_code nvarchar(50) NULL,
    cs_si nvarchar(50) NULL,
    conn_zone nvarchar(50) NULL
);

CREATE TABLE t_call_company (
    ExchangeID int NULL,
    co_code nvarchar(50) NULL,
    b_co_code nvarchar(50) NULL,
    b_co_code_type int NULL
);

CREATE TABLE t_zone (
    ExchangeID int NULL,
    ServiceIDX int NULL,
    charge_Info_id int NULL,
    Charge_Info_sido_sigun nvarchar(50) NULL
);

CREATE TABLE t_call_tariff (
    ct_id int NULL,
    ct_name nvarchar(100) NULL
);

CREATE TABLE t_alloc_admin (
    co_code nvarchar(50) NULL,
    dept_code int NULL,
    using_flag int NULL,
    admin_name nvarchar(100) NULL,
    subExName nvarchar(100) NULL
);

-- frm_0_통계_대리점충전내역보기 (충전내역읽어오기): the users' point charges, payments and advertising charges.
CREATE TABLE BT_USER_D000 (
    F_USER_ID nvarchar(50) NULL,
    F_NAME nvarchar(100) NULL
);

CREATE TABLE BT_USER_POINT_CHARGE_D000 (
    F_USER_ID nvarchar(50) NULL,
    F_PAY_DATETIME datetime NULL,
    F_IN_OUT nvarchar(10) NULL,
    F_AMOUNT decimal(18,2) NULL,
    F_DESCRIPTION nvarchar(200) NULL,
    F_TOTAL decimal(18,2) NULL
);

CREATE TABLE BT_USER_POINT_PAY_D000 (
    F_USER_ID nvarchar(50) NULL,
    F_PAY_DATETIME datetime NULL,
    F_IN_OUT nvarchar(10) NULL,
    F_AMOUNT decimal(18,2) NULL,
    F_DESCRIPTION nvarchar(200) NULL,
    F_TOTAL decimal(18,2) NULL
);

CREATE TABLE BT_ADPD_ADVR_POINT_CHARGE_D000 (
    F_USER_ID nvarchar(50) NULL,
    F_PAY_DATETIME datetime NULL,
    F_IN_OUT nvarchar(10) NULL,
    F_AMOUNT decimal(18,2) NULL,
    F_DESCRIPTION nvarchar(200) NULL,
    F_TOTAL decimal(18,2) NULL
);

-- frm_0_설정_상점_배달불가설정_거리요금제설정2020 (OnSaveClick): the stores' delivery-app options and their refused districts.
CREATE TABLE tb_store_baemin_option (
    db_name nvarchar(50) NULL,
    store_code nvarchar(50) NULL,
    yogiyo_disabled_areas nvarchar(10) NULL,
    last_update_id nvarchar(50) NULL,
    last_update_name nvarchar(50) NULL,
    last_update_time nvarchar(30) NULL
);

CREATE TABLE tb_store_disabled_dong (
    db_name nvarchar(50) NULL,
    store_code nvarchar(50) NULL,
    dong_name nvarchar(50) NULL,
    use_yn nvarchar(10) NULL,
    last_update_id nvarchar(50) NULL,
    last_update_name nvarchar(50) NULL,
    last_update_time nvarchar(30) NULL
);

-- frm_1_메세지전송_240924 (해당공지확인하기): the messages a click confirms as read.
CREATE TABLE ITC_postMessage (
    room_cou_id bigint NULL,
    COMPANY_CODE nvarchar(50) NULL,
    receive_confirm int NULL,
    receive_confirm_datetime datetime NULL
);

-- Frm_03_통계_상점기간별부가세합계내역 (충전내역읽어오기, 해당상점_본사_총판_지사_대리점_수수료구하기1): the stores'
-- deposits and withdrawals, the ledger and its partner stores, the agency-paid sales and the terminal clients.
CREATE TABLE v_상점입출내역 (
    대리점코드 nvarchar(50) NULL,
    상점명 nvarchar(100) NULL,
    후납구분 nvarchar(20) NULL,
    거래일자 nvarchar(30) NULL,
    거래처코드 nvarchar(50) NULL,
    거래처명 nvarchar(100) NULL,
    거래구분 nvarchar(20) NULL,
    취소유무 nvarchar(10) NULL,
    입금금액 decimal(18,2) NULL,
    부가세 decimal(18,2) NULL,
    출금금액 decimal(18,2) NULL,
    누계금액 decimal(18,2) NULL,
    상점단가 decimal(18,2) NULL,
    수수료1 decimal(18,2) NULL,
    수수료2 decimal(18,2) NULL,
    거래적요 nvarchar(200) NULL,
    순번 int NULL,
    P_UID bigint NULL
);

CREATE TABLE 거래원장 (
    UID bigint NULL,
    제휴점UID bigint NULL,
    제휴점입금액 decimal(18,2) NULL
);

CREATE TABLE 가맹점 (
    UID bigint NULL,
    사업자명 nvarchar(100) NULL
);

CREATE TABLE v_상점입출내역_제휴점입금추가 (
    상점명 nvarchar(100) NULL,
    P_상점명 nvarchar(100) NULL,
    거래일자 nvarchar(30) NULL,
    입금금액 decimal(18,2) NULL,
    부가세 decimal(18,2) NULL,
    수수료1 decimal(18,2) NULL,
    수수료2 decimal(18,2) NULL,
    출금금액 decimal(18,2) NULL,
    상점대행수수료 decimal(18,2) NULL,
    매입단가 decimal(18,2) NULL,
    매출건수 int NULL,
    makWa_out0_in1 int NULL
);

CREATE TABLE 단말거래처 (
    업체코드 nvarchar(100) NULL,
    대리점코드 nvarchar(50) NULL
);

-- frm_4_대리점주문_201803_통합 (배달가능동_동앞지역_읽어오기): the districts of a city.
CREATE TABLE dan_bj_gugun (
    city nvarchar(50) NULL,
    gugun nvarchar(50) NULL
);

-- frm_5_상점_거리요금제설정2020 (설정하기): the store's copied distance fares (the INSERT names no columns: the
-- agency, contract, store, a flag, the check stamp, a flag, the contract end and the distance, in that order)
-- and the start area it remembers.
CREATE TABLE TS_suCharge (
    user_code nvarchar(50) NULL,
    contract_code nvarchar(50) NULL,
    store_code nvarchar(50) NULL,
    use_flag int NULL,
    check_time nvarchar(200) NULL,
    sent_flag int NULL,
    contract_to nvarchar(20) NULL,
    distance int NULL
);

CREATE TABLE suChurgeStartArea (
    user_code nvarchar(50) NULL,
    contract_code nvarchar(50) NULL,
    old_contract_code nvarchar(50) NULL,
    check_time nvarchar(200) NULL,
    distance bigint NULL,
    tab_index int NULL
);

-- frm_41_퀵심부름_2023 (고객추가정보_읽어오기20230819, 심부름추가정보_변경하기): the guardians' survey and the errands.
CREATE TABLE 설문_보호자중요내용_2023 (
    보호자 nvarchar(50) NULL,
    주소 nvarchar(200) NULL,
    입력일자 datetime NULL
);

CREATE TABLE 심부름접수현황 (
    레코드키 int NULL,
    최종변경일 datetime NULL
);

-- frm_A_ARS지역설정Bxx (자료읽기, 목적지보기, 내용변경b, 신규가입b): the agency's and the shops' ARS delivery areas.
CREATE TABLE ARS지역설정 (
    NO int IDENTITY(1,1) NOT NULL,
    CODE int NULL,
    AREA nvarchar(100) NULL,
    PRICE nvarchar(20) NULL,
    대리점명 nvarchar(50) NULL,
    업종명 nvarchar(100) NULL,
    상점명 nvarchar(100) NULL,
    수량 int NULL,
    상점번호 int NULL
);

CREATE TABLE 상점별배달지역설정 (
    NO int IDENTITY(1,1) NOT NULL,
    CODE int NULL,
    AREA nvarchar(100) NULL,
    PRICE nvarchar(20) NULL,
    대리점명 nvarchar(50) NULL,
    업종명 nvarchar(100) NULL
);

-- frm_A_배달지역_설정_2025 (frm_Load): the station coordinates it records (the INSERT names no columns).
CREATE TABLE M_역좌표 (
    위도 nvarchar(30) NULL,
    경도 nvarchar(30) NULL,
    대리점명 nvarchar(50) NULL
);

-- frm_KCP설정내용 (폼로드): the company's own client entry.
CREATE TABLE 거래처등록 (
    거래처구분 nvarchar(20) NULL,
    회사코드 nvarchar(50) NULL,
    사업자명 nvarchar(100) NULL,
    사업자번호1 nvarchar(20) NULL,
    사업장주소 nvarchar(200) NULL,
    대표자성명 nvarchar(50) NULL,
    핸드폰 nvarchar(20) NULL,
    전화번호1 nvarchar(20) NULL,
    사업자번호2 nvarchar(20) NULL,
    메모 nvarchar(200) NULL
);

-- frm__0_설정_방식_할증설정하기 (상점자료읽기, 상점_개별할증방식_변경하기_20160728): the stores of surcharge method 3
-- and the settings it updates.
CREATE TABLE t_MemberSangse (
    memCode nvarchar(20) NULL,
    memNumberOnly nvarchar(50) NULL,
    memDeleteFlag nvarchar(10) NULL
);

CREATE TABLE t_Setting4010 (
    설정 nvarchar(50) NULL
);

-- frm_상호변경 (btn신청하기_Click): the manager accounts.
CREATE TABLE 담당자계정 (
    담당자_생성id int NULL,
    act_result int NULL
);

-- frm_환경설정 (배달시간불러오기, 배달운영시간설정하기, G_대리점_환경설정저장): the agency's delivery hours and its client settings.
CREATE TABLE BasicSettings (
    ClientCode nvarchar(50) NULL,
    DeliveryTimeAvailable int NULL,
    DeliveryTimeFrom_Hour int NULL,
    DeliveryTimeFrom_Min int NULL,
    DeliveryTimeTo_Hour int NULL,
    DeliveryTimeTo_Min int NULL,
    Delivery_OperationTime int NULL
);

CREATE TABLE Clients (
    ClientCode nvarchar(50) NULL,
    OR_은행명 nvarchar(50) NULL,
    OR_예금주 nvarchar(50) NULL,
    OR_계좌번호 nvarchar(50) NULL,
    OR_대리점연락처 nvarchar(20) NULL,
    OR_가상계좌사용 int NULL,
    OR_호출시간동기화 int NULL,
    OR_오더톡사용 int NULL
);

-- frm_카드접수_KICC (저장하기_KICC_20240517, 사업자등록번호_중복여부): the card-terminal applications.
CREATE TABLE SJ_KICC_CreditCard_Sign (
    idx int IDENTITY(1,1) NOT NULL,
    Txt_SangHo nvarchar(100) NULL,
    Txt_SaUpJa_No nvarchar(20) NULL,
    Txt_Counter nvarchar(50) NULL,
    Txt_MEMBER_NAME nvarchar(50) NULL,
    Txt_HP1 nvarchar(20) NULL,
    Txt_HP2 nvarchar(20) NULL,
    Txt_EMAIL nvarchar(100) NULL,
    WRITEDAY nvarchar(30) NULL,
    Txt_DanJiMyung nvarchar(100) NULL,
    Combo_StateName nvarchar(50) NULL,
    Txt_CityName nvarchar(50) NULL,
    Txt_BungJi nvarchar(50) NULL,
    Txt_DongName nvarchar(50) NULL,
    Txt_BuildName nvarchar(100) NULL,
    Txt_YooPyung nvarchar(20) NULL,
    Radio_Gubun nvarchar(20) NULL,
    Txt_SP_ID nvarchar(50) NULL,
    Txt_Op_Name nvarchar(50) NULL,
    Txt_Op_Phone nvarchar(20) NULL,
    PointCardNo nvarchar(50) NULL,
    Sign_Image nvarchar(max) NULL,
    Pdf_FileName nvarchar(200) NULL
);

-- frm_카드접수_KIS (계좌번호_중복여부_확인하기, 저장하기_KIS, 밴등록정보테이블KIS에_KIS정보_기록하기): the branches, the VAN
-- service applications and the VAN registrations.
CREATE TABLE 지사테이블 (
    사업자등록번호 nvarchar(20) NULL
);

CREATE TABLE VAN사_카드사_부가서비스신청_KIS (
    전화번호1 nvarchar(50) NULL,
    등록날짜 nvarchar(30) NULL,
    대표지점ID nvarchar(50) NULL,
    사업자번호V nvarchar(50) NULL,
    대표자주민번호_V nvarchar(50) NULL
);

CREATE TABLE 밴등록정보테이블 (
    지사ID nvarchar(50) NULL,
    지사명V nvarchar(100) NULL,
    사업자번호V nvarchar(50) NULL,
    예비B nvarchar(200) NULL
);

-- frm_카드접수_KS_NET_CALL25 (저장하기_KSNET, 밴등록정보테이블에_KSNET정보_기록하기): the KSNET registrations and the VAN settings.
CREATE TABLE TBRC_SETNET (
    ksrcbn nvarchar(50) NULL,
    ksrcnm nvarchar(100) NULL,
    ksmstb nvarchar(50) NULL,
    kspwd nvarchar(50) NULL,
    svgbn_s nvarchar(50) NULL,
    crgbn_s nvarchar(50) NULL,
    mcgbn_s nvarchar(50) NULL,
    bsgbn_s nvarchar(50) NULL,
    itmbn_s nvarchar(50) NULL,
    ttgbn_s nvarchar(50) NULL,
    tyymm_s nvarchar(50) NULL,
    asgbn_s nvarchar(50) NULL,
    bangbn nvarchar(50) NULL,
    regdt nvarchar(50) NULL,
    kslevel nvarchar(50) NULL,
    a_lvstr nvarchar(200) NULL,
    B_lvstr nvarchar(200) NULL,
    ksgubun nvarchar(50) NULL,
    clgbn nvarchar(10) NULL,
    ksstatus nvarchar(10) NULL,
    rtsedt nvarchar(30) NULL,
    gubun nvarchar(10) NULL,
    han_tra nvarchar(50) NULL,
    Tid nvarchar(50) NULL,
    Mid32 nvarchar(50) NULL
);

CREATE TABLE BAN_SETTING (
    BAN_CODE int NULL,
    BANGBN nvarchar(50) NULL,
    BAN_NAME nvarchar(100) NULL,
    BAN_WA nvarchar(50) NULL,
    CARDGB nvarchar(50) NULL,
    SVGBN_S nvarchar(50) NULL,
    CRGBN_S nvarchar(50) NULL,
    MCGBN_S nvarchar(50) NULL,
    BSGBN_S nvarchar(50) NULL,
    ITMBN_S nvarchar(50) NULL,
    TTGBN_S nvarchar(50) NULL,
    TYYMM_S nvarchar(50) NULL,
    ASGBN_S nvarchar(50) NULL,
    REGDT nvarchar(200) NULL,
    KSLEVEL nvarchar(50) NULL,
    A_LVSTR nvarchar(200) NULL,
    B_LVSTR nvarchar(200) NULL,
    KSGUBUN nvarchar(50) NULL,
    TID nvarchar(50) NULL,
    CLGBN nvarchar(10) NULL
);

-- frm_기사충전하기_2016 (기사읽어오기, 공지신규전송_0상점_1기사): the agency's drivers and the notices a charge sends.
CREATE TABLE 기사등록 (
    상호 nvarchar(50) NULL,
    금액 decimal(18,2) NULL,
    포인트누적 decimal(18,2) NULL,
    삭제 nvarchar(10) NULL,
    지사코드 nvarchar(50) NULL,
    대표코드 nvarchar(50) NULL
);

CREATE TABLE 공지사항 (
    구분 nvarchar(50) NULL,
    등록일 nvarchar(30) NULL,
    읽음 nvarchar(10) NULL
);

-- frm_기사_이름_변경 (Load, btn신청하기_Click): the drivers' names.
CREATE TABLE tbl_Worker_pay (
    Worker_index int NULL,
    Worker_Name nvarchar(50) NULL,
    Worker_Name_change nvarchar(50) NULL
);

-- frm_거리요금재추가설정 (선택지역일괄변경하기): the delivery addresses' kinds.
CREATE TABLE T_Deli_Address_Detail (
    nid int NULL,
    구분 nvarchar(100) NULL
);

-- frm_대리점_이름_변경 (Load, SubmitButton_Click, ConfirmButton_Click): the branches' names.
CREATE TABLE t_branch (
    branch_no int NULL,
    branch_name nvarchar(100) NULL,
    branch_lev int NULL,
    bno nvarchar(50) NULL
);

-- frm_가상계좌_기사충전하기_2016 (포인트내역보기, 이전잔액보기): the drivers' points, cars and details.
CREATE TABLE MG01 (
    CarNo nvarchar(50) NULL,
    in_point decimal(18,2) NULL,
    In_Selling decimal(18,2) NULL,
    out_point decimal(18,2) NULL,
    out_selling decimal(18,2) NULL,
    JobQend nvarchar(30) NULL
);

CREATE TABLE TB_Carinfo (
    CarNo nvarchar(50) NULL,
    CarNo5 nvarchar(50) NULL,
    CPNO nvarchar(50) NULL
);

CREATE TABLE TB_Driver (
    CarNo nvarchar(50) NULL,
    CarNo3 nvarchar(50) NULL,
    CarNo5 nvarchar(50) NULL,
    Name nvarchar(50) NULL,
    Car_Company nvarchar(50) NULL,
    CPNO nvarchar(50) NULL,
    LANID nvarchar(10) NULL
);

-- Frm_0_통계_F1_소속별접수통계 (Btn_검색_Click): the deleted receipts by the hour.
CREATE TABLE Accept (
    receipt_number nvarchar(50) NULL,
    order_number nvarchar(50) NULL,
    광주병원 nvarchar(50) NULL,
    대전병원 nvarchar(50) NULL,
    의료기관_F nvarchar(50) NULL,
    제작 nvarchar(50) NULL,
    타병원의뢰 nvarchar(50) NULL,
    실사료 nvarchar(50) NULL,
    도면 nvarchar(50) NULL,
    의뢰단순변심 nvarchar(50) NULL,
    실사1_수정요청 nvarchar(50) NULL,
    실사2_수정요청 nvarchar(50) NULL,
    실사3_수정요청 nvarchar(50) NULL,
    전송1_수정요청 nvarchar(50) NULL,
    전송2_수정요청 nvarchar(50) NULL,
    전송3_수정요청 nvarchar(50) NULL,
    재제작 nvarchar(50) NULL,
    재촬영 nvarchar(50) NULL,
    SMS_발송 nvarchar(50) NULL,
    판독의뢰 nvarchar(50) NULL,
    test실사 nvarchar(50) NULL,
    DELETE_DATE datetime NULL,
    MODALITY nvarchar(10) NULL
);

-- frm_7_기사위치확인 (상점위치확인하기, chkGPS의무사용_Click): the members' positions and GPS setting.
CREATE TABLE 회원사랑방 (
    접수대리점 nvarchar(50) NULL,
    업체명 nvarchar(100) NULL,
    경도 nvarchar(30) NULL,
    위도 nvarchar(30) NULL,
    GPS위치정보연동 int NULL
);

-- frm_그룹충전하기 (그룹읽어오기, 포인트내역보기, 그룹잔액읽어오기, 충전push발송, 그룹_충전_잔액_원본_읽어오기,
-- 그룹가불_잔액_원본_읽어오기): the agency's groups, their point history, the users and the groups' balances.
CREATE TABLE 사용자그룹 (
    대리점 nvarchar(50) NULL,
    그룹코드 nvarchar(50) NULL
);

CREATE TABLE 포인트이력 (
    Num int IDENTITY(1,1) NOT NULL,
    입출금액 decimal(18,2) NULL,
    금액 decimal(18,2) NULL,
    최종잔액 decimal(18,2) NULL,
    입력시간 datetime NULL,
    대리점 nvarchar(50) NULL,
    입력자 nvarchar(50) NULL,
    입출메모 nvarchar(200) NULL,
    입출종류 nvarchar(50) NULL,
    일괄입력번호 nvarchar(50) NULL
);

CREATE TABLE 사용자 (
    사용자아이디 nvarchar(50) NULL,
    사용자그룹 nvarchar(50) NULL,
    전화번호 nvarchar(20) NULL,
    메모번호 nvarchar(50) NULL
);

CREATE TABLE 가불포인트잔액리스트 (
    Num int NULL,
    대리점 nvarchar(50) NULL,
    그룹명 nvarchar(50) NULL,
    최종잔액 decimal(18,2) NULL
);

CREATE TABLE 그룹가불잔액리스트 (
    Num int NULL,
    대리점 nvarchar(50) NULL,
    그룹명 nvarchar(50) NULL,
    최종잔액 decimal(18,2) NULL
);

-- frm_대리점충전하기 (충전push발송): the mobile app's users.
CREATE TABLE mobile_APP_TB (
    mb_id nvarchar(50) NULL,
    user_id nvarchar(50) NULL
);

-- frm_0_0대리점관리자용 (기사_콜과거순서로만보기, 기사_배차거부혀용여부, 기사_픽업강제여부_저장하기, 기사_메세지전송허용여부):
-- the riders' settings.
CREATE TABLE LGT_MEM_RIDER_INFO (
    Table_Index int NULL,
    ID nvarchar(50) NULL,
    회사코드 nvarchar(50) NULL,
    퇴사여부 int NULL,
    근무_콜과거순서로만보기 int NULL,
    배달기사_콜과거순서로만보기 int NULL,
    기사콜거부 int NULL,
    기사_픽업강제여부 int NULL,
    문자수신허용여부 int NULL
);

-- frm_0_0대리점관리자용 (driver call settings) and frm__0_설정_방식_할증설정하기 (store list): members
CREATE TABLE t_Member (
    MT_ID nvarchar(50) NULL,
    DC_CODE nvarchar(50) NULL,
    ONE_TOUCH_SELECT_ORDER nvarchar(10) NULL,
    BEFORE_CHARGE nvarchar(10) NULL,
    TIME_CONTROL nvarchar(10) NULL,
    memCode nvarchar(20) NULL,
    memDeleteFlag nvarchar(10) NULL,
    memNumberOnly nvarchar(50) NULL,
    상호 nvarchar(100) NULL,
    순발할증 int NULL,
    유류할증 int NULL,
    지방할증 int NULL,
    특판상점더블클릭광고반영 int NULL,
    Flag_할증합산 int NULL
);


-- frm_0_0대리점관리자용 (payment change, driver assignment and change): slips, runs and call state
CREATE TABLE 전표등록 (
    전표번호 bigint NULL,
    처리단계 int NULL,
    접수여부 int NULL
);

CREATE TABLE 전표입력 (
    콜센터KEY bigint NULL,
    배달요금차감기사콜금액 nvarchar(20) NULL,
    기사명 nvarchar(50) NULL,
    전표상태 nvarchar(20) NULL
);

CREATE TABLE 운행정보 (
    전표번호 bigint NULL,
    배차완료여부 nvarchar(20) NULL,
    선택삭제여부 nvarchar(10) NULL,
    배차차량번호 nvarchar(50) NULL
);

CREATE TABLE Call_State (
    realTime int NULL
);

CREATE TABLE AchroDSP_도착시작전_신규 (
    접수번호 nvarchar(50) NULL,
    DB서버번호 int NULL
);

CREATE TABLE LK_cmslist (
    idx int NULL,
    회비_조정후청구금액 int NULL
);

CREATE TABLE Talmetra_mdriver_Table (
    Talmetra_mdriverid int NULL,
    Talmetra_mdriver_name nvarchar(50) NULL,
    Talmetra_mdriver_firm_name nvarchar(100) NULL
);

CREATE TABLE Tbl_기사별_거래_감시용 (
    Kil_Monitoring_Batch_update_number bigint NULL,
    Int_Kil_Monitoring_gi_sahng int NULL
);


-- frm_0_0대리점관리자용 (slip cancel): card approvals of the original transaction and refund requests
CREATE TABLE tbRequest_URL_원거래 (
    N_SEQ bigint NULL,
    d_RegDate datetime NULL,
    d_ModDate datetime NULL,
    c_UseYN nvarchar(10) NULL,
    c_SendYN nvarchar(10) NULL,
    c_SendRsltCd nvarchar(10) NULL,
    c_RemoteCall nvarchar(50) NULL,
    c_Msg07 nvarchar(50) NULL
);

CREATE TABLE happy_wallet (
    contract nvarchar(50) NULL,
    구분 nvarchar(20) NULL,
    Converted nvarchar(50) NULL,
    금액 int NULL
);

CREATE TABLE t_virtual_bank_account_regist (
    p_defined nvarchar(50) NULL,
    p_start_date datetime NULL,
    p_end_date datetime NULL,
    rowNumber int NULL,
    loan_limit bigint NULL,
    p_state nvarchar(50) NULL,
    p_state_memo nvarchar(200) NULL,
    p_tell nvarchar(50) NULL,
    loan_gubun int NULL
);


-- frm_0_0대리점관리자용 (driver order, driver options): bit-operation drivers, drivers and their log
CREATE TABLE BIT연산기사관리 (
    FC코드 int NULL,
    CODE int NULL
);

CREATE TABLE DRIVERS (
    drcode nvarchar(50) NULL,
    ddnum nvarchar(50) NULL,
    사업자 nvarchar(50) NULL,
    기사콜당차감금액합산보기 int NULL
);

CREATE TABLE DRIVER_LOG (
    LOGNUM int NULL
);

CREATE TABLE TALMETRA_M_COMPANY_DRIVER (
    일련번호 nvarchar(50) NULL,
    콜잡기여부 nvarchar(10) NULL
);

CREATE TABLE TB_RIDER_INFO (
    allow_userint1 int NULL,
    CHA_IN_COSTRATE nvarchar(50) NULL,
    CHA_TP_COST nvarchar(50) NULL
);

CREATE TABLE Car_Set_CALCULATE_SUB_DRIVER (
    BONBU_CEO_NO nvarchar(50) NULL,
    WORK_ITEM nvarchar(50) NULL
);


-- frm_0_0대리점관리자용 (selected driver): live and closed balances
CREATE TABLE 플러스_기사콜_재산계산_txt (
    w_대리점ID nvarchar(50) NULL,
    w_기사ID nvarchar(50) NULL,
    w_금액 int NULL,
    입력일시순서 datetime NULL
);

CREATE TABLE 플러스_기사콜_재산계산_완료_txt (
    w_대리점ID nvarchar(50) NULL,
    w_기사ID nvarchar(50) NULL,
    w_기사잔액 int NULL,
    입력일시순서 datetime NULL
);

CREATE TABLE 플러스_사용자읽기_txt (
    w_대리점ID nvarchar(50) NULL,
    w_기사ID nvarchar(50) NULL,
    w_잔액 int NULL,
    입력일시순서 datetime NULL
);


-- frm_0_0대리점관리자용 (timers, penalty menus, dealer lists): settings, surcharge settings, kakao classes, dealers
CREATE TABLE tb_config (
    ORCALLYN int NULL
);

CREATE TABLE mbir301t (
    mbrn111 nvarchar(50) NULL,
    cacu103 int NULL,
    bsgo112 int NULL,
    bsgo114 int NULL,
    lpgo112 int NULL,
    lpgo114 int NULL,
    lpgo116 int NULL,
    hq111 int NULL,
    hq112 int NULL,
    mbir071 int NULL,
    mbir073 int NULL,
    mbir075 int NULL
);

CREATE TABLE tbl_Kakao_class (
    gubun nvarchar(10) NULL,
    K_name nvarchar(50) NULL,
    K_association nvarchar(100) NULL,
    state int NULL
);

CREATE TABLE tbl_Kakao_user (
    login_ID nvarchar(50) NULL,
    K_name nvarchar(50) NULL
);

CREATE TABLE TB_대리점관리 (
    C_CO_Code nvarchar(50) NULL,
    cp_saupja nvarchar(50) NULL,
    cp_name nvarchar(100) NULL,
    cp_bunhoo nvarchar(50) NULL,
    사무실위치 nvarchar(200) NULL,
    제휴구분 nvarchar(50) NULL,
    기사콜잠금기능 nvarchar(10) NULL,
    대리점관리코드 nvarchar(50) NULL,
    입금계좌 nvarchar(50) NULL,
    입금예금주 nvarchar(50) NULL,
    입금은행 nvarchar(50) NULL,
    출금계좌 nvarchar(50) NULL,
    출금예금주 nvarchar(50) NULL,
    출금은행 nvarchar(50) NULL,
    CMSCODE nvarchar(50) NULL
);

CREATE TABLE D_area_delivery_time (
    gubun nvarchar(20) NULL,
    center_name nvarchar(50) NULL
);

CREATE TABLE 직영점_관리점설정 (
    총판코드 nvarchar(50) NULL
);

CREATE TABLE t_limit_econtract_paybacklist_20250101_20250610_plus (
    p_coID bigint NULL,
    coName nvarchar(50) NULL
);


-- frm_0_0_기사관리_2025_01 (driver save, delete, branch dealers): fee tiers, driver data, dealer info, fee changes
CREATE TABLE financecd (
    code nvarchar(100) NULL,
    mcode nvarchar(50) NULL,
    numfld1 nvarchar(50) NULL,
    numfld2 nvarchar(50) NULL,
    datefld1 datetime NULL,
    datefld2 datetime NULL,
    charfld1 nvarchar(100) NULL,
    charfld2 nvarchar(50) NULL
);

CREATE TABLE ALLDATA (
    userid nvarchar(50) NULL,
    keyXmemo nvarchar(50) NULL
);

CREATE TABLE tb_대리점정보 (
    B대리점명 nvarchar(100) NULL,
    E총판별 int NULL,
    대리점관리비율 decimal(18,2) NULL,
    지역본부 nvarchar(50) NULL,
    A지사명 nvarchar(50) NULL
);

CREATE TABLE 기사관리_지사명칭_데이터베이스 (
    기사관리_요금제변경 nvarchar(50) NULL,
    기사관리_업무구분_이전 nvarchar(50) NULL,
    기사관리_건단가 int NULL,
    기사관리_요금변경일자 nvarchar(50) NULL,
    기사관리_부가세적용여부 nvarchar(10) NULL,
    기사관리_입금구분_설정 nvarchar(10) NULL,
    기사관리_요금변경금액_부가세포함 nvarchar(50) NULL,
    기사관리_은행이체수수료 int NULL,
    기사관리_콜당차감금액합산보기설정 nvarchar(10) NULL
);
