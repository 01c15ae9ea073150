-- Tables and columns that the program's own SQL names, as T-SQL. The SQL Server replacement
-- (stubs/SqlServer) loads this file when it starts; a table that exists already keeps its rows.

-- DBClass: GetSqlDateTime reads the newest ComputerDateTime as the server's current time, which its
-- callers cut as yyyy-MM-dd HH:mm:ss.
CREATE VIEW Tbl_WorkRecord AS SELECT CONVERT(varchar(19), GETDATE(), 120) AS ComputerDateTime;

-- DBClass: LockRequest/LockFree. One row per held keyword (LockKey) under the request's key
-- (LockUserKey); rows older than cLockTimeoutSeconds + 1 seconds are purged by UnLockTimeoutLocks.
CREATE TABLE Tbl_ConcurrentControl (
    LockKey nvarchar(400) NOT NULL PRIMARY KEY,
    LockUserKey nvarchar(100) NOT NULL,
    LockTime datetime NOT NULL DEFAULT (getdate()),
    cLockTimeoutSeconds int NOT NULL DEFAULT (6)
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
    상점명 nvarchar(100) NULL,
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

