Imports ZENNENO

Namespace AppGlobals
''' <summary>
''' All members of a Module are shared, so every form reads and writes the same single copy for the
''' life of the process. Nothing here locks, so use from a background thread needs its own
''' synchronization. Because the module sits in AppGlobals, code importing that namespace can use
''' these names without the GlobalState prefix. A same-named member in another module of the
''' namespace then makes the reference ambiguous.
''' </summary>
Module GlobalState

    ''' <summary>
    ''' Values here persist until the process ends. This module has no reset routine, so a new
    ''' session inherits whatever the previous one left.
    ''' </summary>
    Public logQueries  As Boolean = False
    ''' <summary>
    ''' Flag1 starts True while the Boolean flags around it start False. Code that tests it before
    ''' any assignment takes the True branch in a fresh process. A reset that sets every flag to
    ''' False changes that starting behaviour.
    ''' </summary>
    Public Flag1  As Boolean = True
    ''' <summary>
    ''' RecordFound, RecordExistsFlag and RecordExists further down are three separate Booleans.
    ''' Setting one leaves the others as they were. Code that checks for a found record must read
    ''' the same name that the lookup wrote, or it sees a stale value.
    ''' </summary>
    Public RecordFound  As Boolean = False

    ''' <summary>
    ''' HiddenItemFlags and DriverStatsHideFlags further down are Long, while most mode fields here
    ''' are Integer. In an And or Or with an Integer operand, VB widens that operand to Long first,
    ''' so the result stays Long. Storing the result back into an Integer field throws
    ''' OverflowException above 2,147,483,647.
    ''' </summary>
    Public HiddenItemFlags  As Long = 0
    ''' <summary>
    ''' ServerPort, DbPort, SqlPort, nServerIPPort, ConStr_mssql_port, SERVER_PORT, DB_port,
    ''' pub_db서버포트, global_DBPort, g_DB_포트번호 and the other port fields are distinct Integer slots
    ''' that all start at 0. A port written into one is not visible through another, and each stays
    ''' 0 until a screen assigns it.
    ''' </summary>
    Public ServerPort  As Integer = 0
    Public DisplayMode  As Integer = 0
    Public EmployeeRecordId  As Integer = 0
    Public DbPort  As Integer = 0
    ''' <summary>
    ''' SqlText, SqlQuery, Query, QueryText and the many query strings below are process-wide
    ''' buffers, not per-screen ones. Suppose a screen builds a statement in one of them, then opens
    ''' another screen that writes the same name before the first runs it. The first screen then
    ''' executes the second screen's text.
    ''' </summary>
    Public SqlText  As String = ""
    Public SqlQuery  As String = ""
    ''' <summary>
    ''' VB names ignore case but not underscores. So sSQL and ssql would be one field, but S_SQL and
    ''' Str_sql are separate fields from sSQL and strSQL. Text written to S_SQL is not seen when
    ''' reading sSQL.
    ''' </summary>
    Public sSQL  As String = ""
    Public DriverDeductViewMode  As Integer = 0
    Public CallDeductMode  As Integer = 0
    Public Query  As String = ""
    Public PermissionMode  As Integer = 0
    ''' <summary>
    ''' ExistingAdminName is a Boolean, so it can hold only True or False. Assigning text to it
    ''' under Option Strict Off converts "True" or "False", and any other text such as "abc" throws
    ''' InvalidCastException.
    ''' </summary>
    Public ExistingAdminName  As Boolean = False
    Public SurchargeVisible  As Boolean = False

    Public QueryText  As String = ""
    Public cp_Msgx22  As String = ""
    Public SQL  As String = ""
    Public XMLString  As String = ""

    Public SQL94  As String = ""
    Public g_Sql  As String = ""
    Public ReportBuffer  As String = ""
    Public S_SQL  As String = ""
    ''' <summary>
    ''' 정보 starts as "" rather than Nothing, like most strings in this stretch, so .Length returns 0
    ''' instead of throwing before the first assignment.
    ''' </summary>
    Public 정보  As String = ""

    Public B_대리점서버용  As Boolean = False
    Public gs_검색조건  As String = ""

    ''' <summary>
    ''' ExtraAmount and BaseFee are Long. Adding an Integer such as ExtraPayAmount to either widens
    ''' the Integer first, so the sum is computed as Long and does not overflow at 2,147,483,647.
    ''' The overflow appears only when the result is stored in an Integer field such as TotalCharge.
    ''' With 2,000,000,000 + 200,000,000 = 2,200,000,000, the Long sum is fine, but that assignment
    ''' throws OverflowException.
    ''' </summary>
    Public ExtraAmount  As Long = 0
    Public BaseFee  As Long = 0

    Public RecordExistsFlag  As Boolean = False
    ''' <summary>
    ''' ChargeDialogOpen, MessageDialogOpen, B_상점접수내역보기폼_열림 and IsDriverLocationFormOpen are plain
    ''' Booleans, not tied to any form's lifetime. One stays True after its form closes unless
    ''' closing code sets it back. A form that crashes out of its close path leaves the flag
    ''' claiming it is still open.
    ''' </summary>
    Public ChargeDialogOpen  As Boolean = False

    Public SqlCmd  As String = ""
    Public gs충전내역upload쿼리  As String = ""
    Public ComSqlA  As String = ""
    Public Sql문자열  As String = ""
    Public Str_sql  As String = ""
    Public strSQL  As String = ""
    Public gc_SqlQuery  As String = ""
    Public PrimaryValue  As Long = 0
    ''' <summary>
    ''' This is also the storage behind the b_CP_콜제한유무 property further down. Both names are one
    ''' location, so a True written through one is what the other returns until someone writes
    ''' False.
    ''' </summary>
    Public AmountInputCancelled  As Boolean = False
    ''' <summary>
    ''' DeliveryFare, DeliveryFee, BaseFare, basicFare, OriginalFare and the other fare fields are
    ''' separate Long fields even where the names look alike. VB name matching ignores case only, so
    ''' BaseFare and basicFare share nothing. Copying a fare from one to another needs an explicit
    ''' assignment.
    ''' </summary>
    Public DeliveryFare  As Long = 0
    Public SubsidyAmount  As Long = 0

    Public VirtualAccountSql  As String = ""
    Public gSqlTx  As String = ""
    ''' <summary>
    ''' Because this flag is shared across screens, a True left by an earlier address search is
    ''' still True when the next search starts. A caller that waits for it to become True must set
    ''' it to False before starting the search.
    ''' </summary>
    Public gH_주소_검색_동작완료  As Boolean = False
    ''' <summary>
    ''' Holds only a reference. Nothing in this module clears it when the form closes, so check both
    ''' Is Nothing and IsDisposed before reusing the window.
    ''' </summary>
    Public DriverLocationForm  As frm_7_기사위치확인 = Nothing
    ''' <summary>
    ''' Date and DateTime are the same type. With no initializer this and DateValue2 start at
    ''' Date.MinValue, 1/1/0001 00:00:00, not Nothing.
    ''' </summary>
    Public gr_BaseTime  As DateTime
    ''' <summary>
    ''' SettingsPermission and FieldValue have no initializer. As Integers they start at 0, exactly
    ''' like the fields written with "= 0", so the two styles give the same starting value.
    ''' </summary>
    Public SettingsPermission  As Integer
    ''' <summary>
    ''' slipCloseTime starts at Date.MinValue, like gr_BaseTime. In a fresh process Now &gt;
    ''' slipCloseTime is True, and Now - slipCloseTime gives a TimeSpan of hundreds of thousands of
    ''' days rather than an error. Code must assign it before using it as a real cut-off.
    ''' </summary>
    Public slipCloseTime  As Date
    Public FieldValue  As Integer

    ''' <summary>
    ''' UserType holds the text "0", not the number 0 and not "". A test UserType = "" is False from
    ''' the start. With Option Strict On, comparing it with an Integer literal is a compile error.
    ''' With Option Strict Off, VB converts the text to a number first.
    ''' </summary>
    Public UserType  As String = "0"

    Public SQLString  As String = ""
    Public MessageRequested  As Boolean = False
    Public PaymentMethod  As Integer = 0
    Public ST_쿼리문  As String = ""
    Public SettingsChanged  As Boolean = False
    Public SqlPort  As Integer = 0
    Public CallLimitAmount  As Integer = 0
    Public StatisticsQuery  As String = ""
    Public mbPositionOK  As Boolean = False
    Public SaveResult  As Integer = 0

    ''' <summary>
    ''' DealerAdminFormAlt and DealerAdminFormSecondary have this same type but are separate slots.
    ''' Assigning one does not affect the others.
    ''' </summary>
    Public DealerAdminForm  As frm_0_0대리점관리자용 = Nothing
    Public g특수활용  As Boolean = False

    ''' <summary>
    ''' iCALLDELAY_RESERVATION and iCALLDELAY_ACCEPT are set "= 0" explicitly. iCALLDELAY_MINUTE and
    ''' iCALLDELAY_ACCEPT_MINUTE further down have no initializer. All four still start at 0, and
    ''' they are independent of one another.
    ''' </summary>
    Public iCALLDELAY_RESERVATION  As Integer = 0
    Public InfoReg  As Integer = 0
    Public IsActive  As Boolean = False
    ''' <summary>
    ''' This is the storage behind the ChangeConfirmed property further down. A True written by one
    ''' change dialog stays until some code writes False, so a caller that reads it without clearing
    ''' it first can act on an earlier dialog's result.
    ''' </summary>
    Public 사용자_변경여부  As Boolean = False
    ''' <summary>
    ''' IsHeadOffice is a Boolean, while IsHeadOfficeUser further down is an Integer, and neither is
    ''' derived from the other. Under Option Strict Off, copying True into an Integer gives -1, not
    ''' 1. A later test of = 1 on the copy is then False.
    ''' </summary>
    Public IsHeadOffice  As Boolean = False
    Public IsApartmentSearch  As Boolean = False
    ''' <summary>
    ''' PenaltyModeA starts at 1 while PenaltyModeB starts at 0, so the A and B pairs do not share a
    ''' starting state. A reset that writes 0 to both modes changes how A behaves compared with a
    ''' fresh process.
    ''' </summary>
    Public PenaltyModeA  As Integer = 1

    Public PenaltyAmountA  As Integer = 0
    Public PenaltyModeB  As Integer = 0
    Public PenaltyAmountB  As Integer = 0
    Public I_기사콜당차감금액합산보기  As Integer = 0

    Public cht_telemsg_start  As Boolean = False
    Public DealerAdminFormAlt  As frm_0_0대리점관리자용 = Nothing
    ''' <summary>
    ''' MessageSendFormAlt is a second, independent slot of this type. The Nothing and IsDisposed
    ''' checks apply to each.
    ''' </summary>
    Public MessageSendForm  As frm_1_메세지전송_240924 = Nothing
    Public DeliveryFee  As Long = 0
    ''' <summary>
    ''' Store identifiers are kept in several types: StoreId and SelectedStoreCode are Long, m_상점코드
    ''' and 선택_상점코드_정수 are Integer, and StoreCode, 상점코드 and g_StoreCode are String. Moving a code
    ''' from a Long slot into an Integer slot throws OverflowException above 2,147,483,647. Moving
    ''' it from text needs a parse.
    ''' </summary>
    Public StoreId  As Long = 0
    Public HasExtraChargeMark  As Boolean = False
    Public Distance  As Long = 0
    ''' <summary>
    ''' 총금액 is a Long, while 총금액_금액입력전 further down is a String. Restoring one from the other needs
    ''' a conversion. Under default VB conversion rules, CLng("1,500") gives 1500, but CLng of text
    ''' with letters throws InvalidCastException.
    ''' </summary>
    Public 총금액  As Long = 0
    Public IsProgramAdmin  As Boolean = False

    Public LocationConfirmed  As Boolean = False
    ''' <summary>
    ''' No initializer, so this is Nothing while neighbouring strings are "".
    ''' </summary>
    Public 경도좌표  As String

    Public nServerIPPort  As Integer = 0

    Public LoginAttempted  As Boolean = False

    Public DriverDistanceSetting  As Integer = 0

    ''' <summary>
    ''' The IP_MONTH group uses three types. IP_MONTH_MANUAL and IP_MONTH_AUTO are Long,
    ''' IP_MONTH_BASE is Integer and IP_MONTH is String. Comparing or copying between them needs
    ''' conversion, and putting a Long value above 2,147,483,647 into IP_MONTH_BASE overflows.
    ''' </summary>
    Public IP_MONTH_MANUAL  As Long = 0

    ''' <summary>
    ''' 위도좌표 has no initializer, so it is Nothing, like 경도좌표. The &amp; operator treats Nothing as
    ''' "", so 위도좌표 &amp; "," &amp; 경도좌표 gives just "," before either is assigned. 위도좌표.Trim()
    ''' throws NullReferenceException at that point.
    ''' </summary>
    Public 위도좌표  As String
    Public CurrentQuery  As String = ""

    Public TC_SQL_D  As String = ""
    Public g_confirmed  As Boolean = False
    Public I_DB오픈포트번호  As Integer = 0

    Public convAmount  As Long = 0
    Public DistanceValue  As Long = 0
    Public 이전_상점코드  As Long = 0
    Public FeeAmount  As Long = 0
    Public RiderCallRejectSetting  As Long = 0
    Public ExtraFee  As Long = 0

    Public 쿼리문  As String = ""
    Public tmpSQL  As String = ""

    Public HasAttachedPlaceName  As Boolean = False
    Public 간편배차모드  As Boolean = False
    ''' <summary>
    ''' The ConStr_mssql fields start in three different states. The port is 0, ConStr_mssql_db is
    ''' Nothing, and the address, ID and password fields are "". Concatenating them with &amp; turns
    ''' Nothing into "", so a missing database name shows up as an empty segment rather than an
    ''' exception.
    ''' </summary>
    Public ConStr_mssql_port  As Integer = 0
    Public gr_bool_UpdateClick  As Boolean = False

    Public TotalSetting  As Long = 0
    Public 대리점전문가모드  As Boolean = False
    Public iCALLDELAY_ACCEPT  As Integer = 0
    Public CallDisplayMode  As Integer = 0
    Public 대리점강제배차여부  As Boolean
    ''' <summary>
    ''' g_str조건문, LoginCompanyCode and Gst_로그인파트 have no initializer and start as Nothing.
    ''' String.IsNullOrEmpty treats Nothing and "" alike. Calling .Length on them, or comparing them
    ''' with "".Equals(value), does not: the first throws and the second returns False.
    ''' </summary>
    Public g_str조건문  As String
    Public LoginCompanyCode  As String
    Public gG_Msvc_저장결과  As Integer
    ''' <summary>
    ''' DateValue3 is a Date, which is a value type, so DateValue3 Is Nothing does not compile.
    ''' DateValue3 = Nothing converts Nothing to Date.MinValue and is therefore True until the field
    ''' is assigned.
    ''' </summary>
    Public DateValue3  As Date
    Public Gst_로그인파트  As String

    ''' <summary>
    ''' This _before field has no initializer, while the other _before field and the two _after
    ''' fields further down are set "= 0". All four start at 0, so before and after settings agree
    ''' until a screen assigns one of them.
    ''' </summary>
    Public gFLC콜배정자동취소1회한_사용여부_2025_before  As Integer
    ''' <summary>
    ''' CallLimitMin and CallLimitMax both start at 0. An inclusive check value &gt;= CallLimitMin
    ''' And value &lt;= CallLimitMax therefore accepts only 0 until they are loaded. For example, 5
    ''' fails because 5 &gt; 0.
    ''' </summary>
    Public CallLimitMin  As Integer

    ''' <summary>
    ''' No initializer, so this is Nothing until set. The = "" comparison in VB treats Nothing as
    ''' empty, but CurrentUser.Length throws NullReferenceException before login code assigns it.
    ''' </summary>
    Public CurrentUser  As String
    Public SectionFee  As Long
    Public LongValue20  As Long
    Public SelectedStoreCode  As Long
    Public ConStr_mssql_db  As String
    Public DispatchPermission  As Integer
    Public s_액세스전화번호_20180910  As String
    ''' <summary>
    ''' DisplayScalePercent has no initializer and starts at 0. It is separate from DisplayScale and
    ''' ScreenScale. Used as size * DisplayScalePercent / 100, a width of 200 gives 0 at start and
    ''' 250 once the field is 125. Note that VB's / returns a Double.
    ''' </summary>
    Public DisplayScalePercent  As Integer

    Public MapSettingMode  As Integer
    ''' <summary>
    ''' strSangho_Chk is declared Integer, so text assigned to it is converted. Under Option Strict
    ''' Off, "1" becomes 1, but "" or "Y" throws InvalidCastException.
    ''' </summary>
    Public strSangho_Chk  As Integer
    ''' <summary>
    ''' One of the few fields starting at a value other than 0 or 1. A reset that zeroes fields
    ''' changes its behaviour.
    ''' </summary>
    Public 스피드콜타이머값  As Integer = 10

    Public CustomerDestination  As String
    Public TYPE_DB_User  As Long
    Public room_cou_id  As Long
    ''' <summary>
    ''' branchName, DatabaseName and the other strings without an initializer in this block start as
    ''' Nothing, unlike the fields set to "".
    ''' </summary>
    Public branchName  As String
    Public SqlServer  As String
    Public team2  As String
    ''' <summary>
    ''' DatabaseName is also what the read-only property c_동중심이름 further down returns, read live on
    ''' each access. Until this field is assigned, that property returns Nothing, and setting this
    ''' field is the only way to change what it returns.
    ''' </summary>
    Public DatabaseName  As String
    Public Points_중심위도  As String

    Public IsSoldOut  As Boolean
    Public HasError  As Boolean

    ''' <summary>
    ''' LoginState, LoginFlag, IsLoggedIn, LoginAttempted and LoginSessionId are independent fields
    ''' of mixed Integer and Boolean types. Updating one at login does not update the others, so
    ''' code that checks login state must read the field that the login code wrote.
    ''' </summary>
    Public LoginState  As Integer
    Public CallLimitMode  As Integer
    ''' <summary>
    ''' User identity is spread over fields of different types. CurrentUserId and LoginUserId are
    ''' Integer, UserId and LoginId are String starting "", and CurrentUser starts as Nothing. No
    ''' property here derives one from another.
    ''' </summary>
    Public CurrentUserId  As Integer
    ''' <summary>
    ''' SelectedFare is the storage behind both g금액설정금액 and m_SelectItem_Column. A fare written
    ''' through one name is exactly what the other returns, and it has no initializer, so both start
    ''' at 0.
    ''' </summary>
    Public SelectedFare  As Long
    ''' <summary>
    ''' No initializer, so DelayLevel and BaseDelayLevel start at 0. That is the same as the zero
    ''' defaults of SavedDelay, SelectedDelay and DefaultDelay below.
    ''' </summary>
    Public DelayLevel  As Integer
    Public BaseDelayLevel  As Integer
    Public AgencyFilterEnabled  As Boolean
    ''' <summary>
    ''' A date kept as text. No format is enforced here, so comparing two values as strings orders
    ''' them by characters, not by date.
    ''' </summary>
    Public SlipDate  As String
    Public Points_중심경도  As String
    Public Set_기사_지명수신_자동전환_Insert_조건  As Integer
    Public RegistrationNumber  As String
    Public TotalCharge  As Integer
    Public 카카오연동순위  As Integer
    Public iCALLDELAY_MINUTE  As Integer

    Public AdminMemo  As String
    Public gIsFranchise  As Boolean
    Public IsFloorSearch  As Boolean
    Public IsMapRefreshEnabled  As Boolean
    Public AdminMemoAuthor  As String
    Public g_조회유닛N명칭  As String
    Public iCALLDELAY_ACCEPT_MINUTE  As Integer
    ''' <summary>
    ''' StoreLongitude, StoreLatitude and MapLatitude here, and MapLongitude, DefaultLatitude and
    ''' DefaultLongitude nearby, are Nothing until set. They hold coordinates as text. CDbl on text
    ''' like "12.5" follows the current culture's decimal separator, while Double.Parse with
    ''' CultureInfo.InvariantCulture always reads the dot as the decimal point.
    ''' </summary>
    Public StoreLongitude  As String
    Public StoreLatitude  As String
    Public MapLatitude  As String

    ''' <summary>
    ''' Object fields start as Nothing, and members used through them are late-bound. A wrong member
    ''' name fails only at run time with MissingMemberException.
    ''' </summary>
    Public ObjectValue1  As Object
    Public ObjectValue2  As Object
    Public MemberNo  As Long

    ''' <summary>
    ''' Short ranges from -32,768 to 32,767. Assigning 40,000 from an Integer throws
    ''' OverflowException.
    ''' </summary>
    Public m_DB_ReadScheduleRead_Count_Hour  As Short
    ''' <summary>
    ''' In VB, arithmetic on two Shorts is typed Short. With integer overflow checks on, which is
    ''' the default, ShortValue2 + ShortValue3 with 20,000 in each throws OverflowException even
    ''' when the result goes into an Integer. Widening one operand first, with CInt(ShortValue2) +
    ''' ShortValue3, gives 40,000.
    ''' </summary>
    Public ShortValue2  As Short
    Public ShortValue3  As Short
    Public ShortValue4  As Short
    Public ShortValue5  As Short
    Public MapLongitude  As String
    Public ShortValue6  As Short

    Public AgencySerial  As String
    ''' <summary>
    ''' DB_Name starts as Nothing, while DbName further down starts as "". They are separate fields
    ''' because of the underscore. Before assignment, DbName.Length returns 0 but DB_Name.Length
    ''' throws NullReferenceException.
    ''' </summary>
    Public DB_Name  As String
    Public AccountHolder  As String
    Public 기사_강제캡쳐기사번호  As String
    Public ToggleOption  As Integer
    Public ComSellect  As Integer
    Public DefaultLatitude  As String
    ''' <summary>
    ''' gl_sql is initialized to "" while the strings around it in this block have no initializer.
    ''' So it is the one here that can be appended to or measured before assignment without meeting
    ''' Nothing.
    ''' </summary>
    Public gl_sql  As String = ""

    Public OptionSellect2  As Integer
    Public OptionSellect3  As Integer
    Public BzComSellect  As Integer
    Public OptionSellect5  As Integer
    Public retryCount  As Integer
    Public BulkCOMSellect  As Integer
    Public 기사_배차후_승객콜지연시간_설정  As Integer

    ''' <summary>
    ''' Long keeps totals above Integer's limit. For example, 2,000,000,000 + 500,000,000 =
    ''' 2,500,000,000 fits here but overflows an Integer. Copying this into an Integer variable
    ''' throws OverflowException for anything above 2,147,483,647.
    ''' </summary>
    Public PaymentAmount  As Long
    ''' <summary>
    ''' IsConfirmed2 and IsConfirmed further down are separate Booleans, and g_confirmed is a third.
    ''' Confirming through one does not set the others.
    ''' </summary>
    Public IsConfirmed2  As Boolean

    Public CustomerName  As String
    Public CustomerPhone  As String
    Public DeliveryArea  As String
    Public DefaultLongitude  As String
    ''' <summary>
    ''' Held as text, not a number, so arithmetic needs an explicit parse. An empty or Nothing value
    ''' will not convert to 0 through CLng.
    ''' </summary>
    Public StoredAmount  As String
    ''' <summary>
    ''' IsSubAgencyMode and IsSubAgency further down are separate Booleans that both start False. No
    ''' code here keeps them in step.
    ''' </summary>
    Public IsSubAgencyMode  As Boolean
    Public AccountNumber  As String
    Public AgencyRateMode  As Integer
    Public key패드확인0_예1  As Boolean
    ''' <summary>
    ''' The _2025_before and _2025_after settings for the same option are separate Integers. A
    ''' screen that reads one while another screen writes the other sees the starting 0, not the
    ''' written value.
    ''' </summary>
    Public gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before  As Integer = 0
    Public gFLC콜배정자동취소1회한_사용여부_2025_after  As Integer = 0
    Public UserPassword  As String
    Public UserLevel  As String
    Public sCurrentPlace  As String
    Public sCurrentAddr  As String

    Public gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after  As Integer = 0
    Public CallLimitMax  As Integer = 0
    Public ZonePriorityMode  As Integer = 0
    Public LoginUserId  As Integer = 0
    Public 접수처분리응답  As Boolean = False
    Public gb_15종차이ALLMSG지점별_간편화면_비교화면_여부  As Boolean = False
    Public DealerAdminFormSecondary  As frm_0_0대리점관리자용 = Nothing

    ''' <summary>
    ''' multiplier starts at 0, so any product with it is 0 until it is set. For example, 3,000 *
    ''' multiplier = 0 at start and 6,000 once it is 2.
    ''' </summary>
    Public multiplier  As Integer = 0
    Public IsConfirmed  As Boolean = False

    Public SalesPermission  As Integer = 0
    Public TotalReceivedCount  As Integer = 0
    Public TotalAssignedCount  As Integer = 0
    ''' <summary>
    ''' TotalCompletedCount starts at 1, while the received, assigned and canceled counters next to
    ''' it start at 0. A fresh process therefore reports one completion before anything has been
    ''' counted. Dividing by this field cannot hit zero at start, although dividing by the others
    ''' can.
    ''' </summary>
    Public TotalCompletedCount  As Integer = 1
    Public g_UserMessage  As String = ""
    Public UserId  As String = ""

    Public TotalCanceledCount  As Integer = 0
    Public gb_15종차이ALLMSG지점별_지도연동하기  As Boolean = False
    Public UseRegionPrefix  As Boolean = False
    Public sCurrentCity  As String

    Public gs결과출력조건1  As String = ""
    Public S_nan_전체  As String = ""
    Public I_목적지설정모드  As Integer = 0
    Public ClientId  As Long = 0
    Public OriginalFare  As Long = 0
    Public 선택사번  As Long = 0
    Public DistanceMode  As Integer = 0

    Public sql_str  As String = ""
    ''' <summary>
    ''' is_return_Master is the storage behind both G_기사_변경여부 and 변경버튼클릭여부. A True left by one
    ''' dialog is still there when the next caller reads either name, unless that caller or the
    ''' dialog clears it first.
    ''' </summary>
    Public is_return_Master  As Boolean = False
    Public str_변경sql  As String = ""
    Public CenterDeleteAllowed  As Boolean = False
    Public VanState  As Integer = 0
    Public n_startup_mode_20160719  As Integer = 0

    Public LICENSE  As String = ""
    Public g_strSql  As String = ""
    Public ServerHost  As String = ""
    Public gs_Sql  As String = ""
    Public LicenseStatus  As String = ""
    Public msQueryData  As String = ""
    Public v_sec_key  As String = ""
    Public sendstring  As String = ""
    Public OrderMemo  As String = ""
    Public gr_STR_Query  As String = ""
    Public AgencyCode  As String = ""
    Public PUB_입력자료  As String = ""
    Public 기사수수료_총금액보기  As String = ""
    Public BusinessNumber  As String = ""
    ''' <summary>
    ''' DbServer, ServerHost, ServerAddress, SqlServer, strServerIP, ServerIP, SERVER_IP, DB_IP and
    ''' DbServerAddress are distinct fields. SqlServer alone starts as Nothing and the rest start as
    ''' "". Nothing links them, so a reader gets a host only from the exact field the writer used.
    ''' </summary>
    Public DbServer  As String = ""
    Public g_str_sql  As String = ""
    Public SiteCode  As String = ""
    Public sql상세  As String = ""
    Public SearchAddress  As String = ""
    Public sql文  As String = ""
    Public strSQLConn  As String = ""
    Public strCmd  As String = ""
    Public D_최종셀입수  As String = ""
    Public My_Query  As String = ""
    Public UserName  As String = ""
    Public SelectedButtonName  As String = ""
    Public V_환경변수_공통  As String = ""
    Public 실행_SQL문  As String = ""

    Public UserTableIndex  As Long = 0
    Public VirtualAccountEnabled  As Integer = 0

    ''' <summary>
    ''' AccountNo is a Long, so an account number stored here loses leading zeros. The text "0042"
    ''' becomes 42 through CLng, and CStr gives back "42". AccountNumber, 계좌번호 and AccountKey are
    ''' String and keep the digits as entered.
    ''' </summary>
    Public AccountNo  As Long = 0
    Public MinimumBalance  As Long = 0
    Public 기사_콜취소제한_시간  As Long = 0
    Public N_기사번호  As Long = 0
    Public g_SelectedStoreId  As Long = 0
    ''' <summary>
    ''' EnteredAmount is the storage behind InputAmount and I_CP_콜수제한. An amount from an earlier
    ''' entry stays here until overwritten, so a caller that reads it after a cancelled entry sees
    ''' the previous value unless the cancel flag is checked first.
    ''' </summary>
    Public EnteredAmount  As Long = 0
    Public gH_장비설치지사ID_V  As Long = 0
    Public FixedFee  As Long = 0
    Public CardRequestStoreId  As Long = 0

    Public lngSelDongSaram  As Long = 0
    Public FareEditable  As Boolean = False

    Public NewProductCount  As Integer = 0

    Public Fstr  As String = ""
    Public strQuery  As String = ""
    Public G_SQL_직접수행문  As String = ""

    ''' <summary>
    ''' FeeRate, like CommissionRate and rateSetting, is an Integer, so a rate holds whole numbers
    ''' only. Under Option Strict Off, assigning 2.5 rounds to even and gives 2, and 3.5 gives 4. A
    ''' percentage computed as amount * FeeRate / 100 uses that rounded rate.
    ''' </summary>
    Public FeeRate  As Integer = 0
    Public s_DB처리문자열  As String = ""
    Public SkipForDay  As Boolean = False

    Public IsCardPayment  As Boolean = False
    Public ServerAddress  As String = ""
    Public NewQueryString  As String = ""
    Public RequestSql  As String = ""

    Public RecordId  As Integer = 0
    ''' <summary>
    ''' InitialMode starts at 1, not 0. Code that resets fields to 0 gives a different initial mode
    ''' than a fresh process does.
    ''' </summary>
    Public InitialMode  As Integer = 1
    ''' <summary>
    ''' True by default while DelayChanged and DelayEnabled start False. Code reading these before
    ''' any assignment sees that mix.
    ''' </summary>
    Public DelayChosen  As Boolean = True
    Public SavedDelay  As Integer = 0
    Public DelayChanged  As Boolean = False

    Public SelectedDelay  As Integer = 0
    Public DelayEnabled  As Boolean = False

    Public DefaultDelay  As Integer = 0
    Public AdminLockFlag  As Integer = 0
    Public 기사_배차거부허용여부  As Integer = 0
    ''' <summary>
    ''' 결과메세지 is an Integer and the storage behind the ChangeMode property further down. Writing
    ''' through either name changes both.
    ''' </summary>
    Public 결과메세지  As Integer = 0
    Public g_intAuthLevel  As Integer = 0
    Public BranchCode  As String = ""
    Public 가격설정금액값  As Long = 0
    Public gQuery  As String = ""
    Public MessageDialogOpen  As Boolean = False

    Public 콜센터용판단_주문접수구분  As Integer = 0
    ''' <summary>
    ''' In a .NET date format, "yyyyMMdd" gives eight digits: a four-digit year, a two-digit month
    ''' (upper-case MM) and a two-digit day. Lower-case mm would mean minutes. Text in this form
    ''' sorts in date order when compared as strings, unlike free-form date text.
    ''' </summary>
    Public 날짜형식5  As String = "yyyyMMdd"
    Public TC_Range_Space  As String = ""
    Public GpsLinkSetting  As Integer = 0
    Public g배정취소1회한_시간_연속발생가능_2025_전체  As Integer = 0
    Public UseNewAddress  As Integer = 0
    Public SysOfficeCode1  As String = ""
    Public 기사_와이파이사용값  As Integer = 0

    Public I_기사관리화면_초단위_배정취소허용초단위구분  As Integer = 0
    Public OperatorName  As String = ""
    ''' <summary>
    ''' NameChanged is the storage behind RenameConfirmed further down. A True from one rename stays
    ''' until cleared, so callers need to reset it before showing a rename dialog again.
    ''' </summary>
    Public NameChanged  As Boolean = False

    Public WifiAutoLoginMode  As Integer = 0
    Public TotalCardCount  As Integer = 0
    Public gstrSQL  As String = ""

    Public AdditionalOption  As Long = 0
    Public Is차지기사접수인경우_화물접수가우선콜을먹게  As Integer = 0
    Public DbPassword  As String = ""
    Public my04_formpoint  As Integer = 0
    ''' <summary>
    ''' driverNameColumnWidth1 and driverNameColumnWidth2 start at 0, while driverNameColumnWidth3
    ''' starts at 1. The S_기사리스트크기 fields further down are separate Integers at 0. A reset to 0
    ''' therefore changes the third width's starting value.
    ''' </summary>
    Public driverNameColumnWidth1  As Integer = 0
    Public driverNameColumnWidth2  As Integer = 0

    Public SearchKeyword  As String = ""
    Public CardSql  As String = ""
    Public ReloadFavorites  As Boolean = False
    Public 서버구분  As String = ""
    Public driverNameColumnWidth3  As Integer = 1

    Public msg_db연결문자열  As String = ""
    Public G_부가통신사업자  As Integer = 0
    Public G_메세지_팝업차단  As Integer = 0
    Public pastCallsFirst  As Integer = 0
    Public G_메세지_자동열기차단  As Integer = 0
    Public Sql_s  As String = ""
    ''' <summary>
    ''' This initializer runs when the module is first touched, before Text210's, because shared
    ''' fields initialize in textual order. If GetResourceString throws, the whole module fails with
    ''' TypeInitializationException and no field here can be read.
    ''' </summary>
    Public AdminLevel As String = StringTable.StringTable.GetResourceString(1326714)
    Public 불가지역배달대리점존재  As Boolean = False

    Public bln_CheckAll  As Boolean = False
    Public 배차거부여부  As Integer = 0

    Public I_배정취소허용초  As Integer = 0
    Public 라이더콜선택방법  As Integer = 0
    Public CallDisplayChanged  As Boolean = False
    Public OrderType  As Integer = 0

    ''' <summary>
    ''' CallRangeFrom and CallRangeTo, and CallLimitFrom and CallLimitTo further down, all start at
    ''' 0. An inclusive From–To test passes only 0 until they are set. For example, 3 fails because
    ''' 3 &gt; CallRangeTo.
    ''' </summary>
    Public CallRangeFrom  As Integer = 0
    ''' <summary>
    ''' Starts as Nothing like the other form slots and is not cleared here when the form closes.
    ''' </summary>
    Public CurrentStoreForm  As frm_0_0_상점관리A = Nothing
    Public 상점지도표시관리  As Boolean = False
    Public CallRangeFee  As Integer = 0

    Public wtV2N3ttbtg  As Boolean = False
    Public I_선택지역요금  As Long = 0
    Public z962W5cJK16  As Boolean = False
    Public MessageSendFormAlt  As frm_1_메세지전송_240924 = Nothing

    ''' <summary>
    ''' SettingsSql and SettingSql further down differ by one letter and are separate fields. A
    ''' statement built in one is not visible through the other.
    ''' </summary>
    Public SettingsSql  As String = ""

    Public CallRangeTo  As Integer = 0
    Public CallLimitFrom  As Integer = 0
    Public IsFiltered  As Boolean = False
    Public CallLimitTo  As Integer = 0
    Public StoreMobile  As String = ""
    Public PrepaidMode  As Integer = 0
    Public SettingSql  As String = ""
    ''' <summary>
    ''' Branch identifiers come in several types: BranchId and BranchCode are String, BranchNo is
    ''' Integer and BranchNumber is Long. Moving a value from BranchNumber into BranchNo throws
    ''' OverflowException above 2,147,483,647.
    ''' </summary>
    Public BranchId  As String = ""
    Public StoreType  As String = ""
    Public CompanyCode  As String = ""
    Public g_대리점이름리스트  As String = ""
    Public BaseFare  As Long = 0
    Public ImageSize  As Long = 0
    Public LocationType  As Integer = 0
    ''' <summary>
    ''' 기사_배차후_승객콜지연시간_분 starts at 1, while the _내용 and _시각 fields start at 0 and the _설정 field has
    ''' no initializer and so also starts at 0. The minute value alone starts non-zero.
    ''' </summary>
    Public 기사_배차후_승객콜지연시간_분  As Integer = 1
    Public DbName  As String = ""
    Public SearchText  As String = ""
    Public UserRecordId  As Long = 0
    Public 기사_배차후_승객콜지연시간_내용  As Integer = 0

    Public m_레벨테스트  As String = ""
    Public Save_Order_Trans_Custom  As String = ""
    Public S_관리_상점배정대기_배달추가요금  As String = ""
    Public 기사_배차후_승객콜지연시간_시각  As Integer = 0
    Public S_DB오픈서버IP  As String = ""
    Public g_cmd_message  As String = ""
    Public 건물주소  As String = ""
    Public LoginBranchName  As String = ""
    Public m_로그파일이름명  As String = ""
    Public strServerIP  As String = ""
    Public St_GLOBAL_ADMIN_GRADE_008  As String = ""
    Public ChangeCommand  As String = ""
    Public SavedPassword  As String = ""
    Public 기사_기본거리에서_더보기거리설정  As Integer = 0
    Public HttpStringData  As String = ""

    Public DistanceRateAreaCount  As Integer = 0
    Public I_배달픽업강제여부  As Integer = 0
    Public strInsert  As String = ""
    Public S_WifiUseNo  As Integer = 0

    Public s_query  As String = ""
    Public ConStr_mssql_address  As String = ""
    Public UpdateSql  As String = ""

    Public S_DriverRangeUseNo  As Integer = 0
    Public m장비설치지사_사업자명_S  As String = ""
    Public oneTouchCall  As Integer = 0
    Public gintCompanyType  As Integer = 0

    Public ownCallSelected  As Integer = 0
    Public NameDisplayMode  As Integer = 0
    Public 대리점_레벨  As Integer = 0
    ''' <summary>
    ''' A_2대리점, gG_Msvc_접수정보테이블설정, ExtraCharge and DistanceFareMode have no initializer. As Integers
    ''' they start at 0, the same as the neighbours written with "= 0".
    ''' </summary>
    Public A_2대리점  As Integer
    Public gG_Msvc_접수정보테이블설정  As Integer
    Public ExtraCharge  As Integer
    Public DistanceFareMode  As Integer
    Public DestinationDistanceMode  As Integer = 0
    ''' <summary>
    ''' Role starts at 1, not 0, like InitialMode and eighthSetting. Code that treats 0 as the unset
    ''' role sees this field as already set in a fresh process.
    ''' </summary>
    Public Role  As Integer = 1
    ''' <summary>
    ''' Both start as "", not Nothing. Equal values at start do not mean a slip has been loaded.
    ''' </summary>
    Public originalSlipNo  As String = ""
    Public currentSlipNo  As String = ""
    Public ResultCode  As Integer = 0
    Public 기사_메세지전송허용값  As Integer = 0

    Public gG_ExcuteSQL_명령  As String = ""
    Public OneTouchCallUpdateSql  As String = ""
    Public NewDriverId  As String = ""
    Public LoginUserName  As String = ""
    Public FSharedrate  As Integer = 0
    Public G_NOWAPRTCODE  As Integer = 0
    Public IT_INT_픽업강제콜  As Integer = 0
    Public gn_App_Draw_Allocate_Call_fee_yn  As Integer = 0

    Public I_거리요금  As Integer = 0
    Public CP_콜리스트포함인  As Integer = 0
    Public BalanceSetting  As Integer = 0
    ''' <summary>
    ''' is_return_Mode is the storage behind both G_기사_변경옵션 and 기사_변경_반영사항. A mode written by one
    ''' dialog is read back through the other name unchanged.
    ''' </summary>
    Public is_return_Mode  As Integer = 0
    Public ServiceType  As String = ""
    Public CurrentUserName  As String = ""
    Public DistanceOption  As Integer = 0
    Public SqlKeyword  As String = ""
    Public g_administrator_Remember_Option  As Integer = 0
    Public CardPgType  As Integer = 0
    Public StoreCode  As String = ""

    Public SmsSendSetting  As Integer = 0
    Public StoreChargeFlag  As Integer = 0
    Public LocalAddress  As String = ""
    Public ServerName  As String = ""
    Public DriverCode  As String = ""
    Public G_SQL문  As String = ""
    Public sCmd  As String = ""
    Public FixedDriverViewMode  As Integer = 0

    Public ForcedPickupSetting  As Integer = 0
    Public SmsReceiveSetting  As Integer = 0
    Public S_공통변경_쿼리  As String = ""

    ''' <summary>
    ''' DealerState is the storage behind the ApprovalState property further down. Writing either
    ''' name changes the value the other returns.
    ''' </summary>
    Public DealerState  As Integer = 0
    Public 콜지연표시2_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_  As Integer = 0
    Public 콜지연표시3_0_미사용_1_사용_10_미사용_사라진건_11_사용_사라진건_  As Integer = 0
    Public Gst_조회대리점이름  As String = ""
    Public SstrSql  As String = ""
    Public SqlDBName  As String = ""
    Public spieltagsphrasenkey  As String = ""
    Public FIO_SangHo_JeomCode_value1  As Long = 0
    ''' <summary>
    ''' 기사우선순위 and m_지사고유번호 are Long with no initializer, so they start at 0. They also keep values
    ''' above Integer's limit.
    ''' </summary>
    Public 기사우선순위  As Long
    Public m_지사고유번호  As Long
    Public ActivationFlag  As Boolean = False
    Public aktuelleSpieltagsPhraseTeam1Key  As String = ""
    Public aktuelleSpieltagsPhraseTeam2Key  As String = ""
    Public RegisteredNumber  As String = ""
    Public CancelRegisteredNumber  As String = ""
    Public SelectedServer  As String = ""
    Public g_refreshYn  As Integer = 0
    Public 리턴값  As Integer = 0
    Public CallTimeSync  As Integer = 0
    Public DeliveryTimeEnabled  As Integer = 0
    Public isPhone  As Boolean = False
    Public gH_사업자번호_카드용1  As String = ""
    ''' <summary>
    ''' settingFlag03 sits here, while settingFlag01, 02 and 04 are declared much further down. All
    ''' four are independent Booleans starting False.
    ''' </summary>
    Public settingFlag03  As Boolean = False
    Public ServerType  As Integer = 0
    Public iN대리점명읽지않고_Frm_공지등록_0_1_2  As Integer = 0
    Public gi선택상점수  As Integer = 0
    Public ApprovalManagementFlag  As Integer = 0
    Public 선불콜시작콜수  As Integer = 0
    Public AllowDispatchReject  As Integer = 0
    Public ReservationCount  As Integer = 0
    Public AgencyProvince  As String = ""
    Public hideBalloons  As Integer = 0
    Public remainingTimeSort  As Integer = 0
    ''' <summary>
    ''' Long like PaymentAmount. The same Integer overflow limit applies when it is copied into an
    ''' Integer.
    ''' </summary>
    Public depositBalance  As Long = 0
    Public 출발요금  As Long = 0
    Public lockKey  As String = ""
    Public countSetting  As Integer = 0
    Public 할증추가금액  As Long = 0

    ''' <summary>
    ''' eighthSetting starts at 1, unlike the other setting fields, which start at 0. A blanket
    ''' reset to 0 changes it.
    ''' </summary>
    Public eighthSetting  As Integer = 1
    Public ExtraPayAmount  As Integer = 0
    ''' <summary>
    ''' SysAdmin, IsAdmin, IsProgramAdmin, IsAdministrator, IsManager and 관리자여부 are separate
    ''' Booleans. IsSuperAdmin and AdminFlag are Integers. No property here derives one from
    ''' another, so each is True only if the code that grants access sets that particular one.
    ''' </summary>
    Public SysAdmin  As Boolean = False
    Public int_대리점_가맹아이디  As Long = 0
    Public SalesPersonFound  As Boolean = False

    Public AgencyDistrict  As String = ""
    Public RecordState  As Integer = 0
    Public LoadAllMode  As Integer = 0
    Public g_Admin할증영역_Set_1지도불러옴_01미정_상점관리A  As Integer = 0
    Public g_intSelectedCount  As Integer = 0
    Public TentativeAssignCount  As Integer = 0
    Public 지사_레벨  As Integer = 0
    Public 설정구분  As Integer = 0

    ''' <summary>
    ''' Same rule as the other form references: test for Nothing and IsDisposed before calling into
    ''' it.
    ''' </summary>
    Public VirtualAccountChargeForm  As Frm_가상계좌_상점기사충전하기 = Nothing
    Public CurrentFee  As Long = 0
    ''' <summary>
    ''' g_Kangjebaecha has no initializer, so it starts False, the VB default for Boolean. It is
    ''' independent of ForcedDispatchEnabled and the other Boolean flags in this module.
    ''' </summary>
    Public g_Kangjebaecha  As Boolean
    Public g_상점용_SERVERNAME  As Integer = 0

    Public g_blinkbutton  As Boolean = False
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 101 entries, 0 through 100. Index 101
    ''' throws IndexOutOfRangeException. Every entry starts as Nothing, not "", so call .Length or
    ''' .Trim only after assigning.
    ''' </summary>
    Public StoreNames(100)  As String
    ''' <summary>
    ''' Also 101 entries, 0 through 100, all starting at 0.
    ''' </summary>
    Public StoreCounts(100)  As Integer
    Public g_강제배차버튼표출  As Boolean = False
    Public B_기사명수정금지  As Boolean = False
    Public DB오류  As Boolean = False
    Public 인증횟수  As Integer = 0
    Public G_심부름번호  As Integer = 0
    Public AgencyName  As String = ""

    Public OriginalDriverId  As String = ""
    Public St_GLOBAL_ADMIN_GRADE_007  As String = ""

    Public BrandMode  As Integer = 0
    Public SERVER_PORT  As Integer = 0
    Public b_결제방식_변경건  As Integer = 0
    ''' <summary>
    ''' These three start at non-zero values. Resetting them to 0 gives a different starting state
    ''' than a fresh process.
    ''' </summary>
    Public 건수너비  As Integer = 60
    Public 기사너비  As Integer = 140
    Public 전화너비  As Integer = 100

    Public IsSharedBranch  As Boolean = False
    Public In_Kil_Monitoring_Sang_Sayong_kil_RESERVED_1  As String = ""
    Public BstrSQL  As String = ""
    Public SlipRefreshEnabled  As Boolean = False
    Public UserCode  As String = ""
    Public MapCenterX  As String = ""
    Public MapCenterY  As String = ""
    Public UserNo  As Integer = 0

    Public CommonSql  As String = ""
    Public DisplayScale  As Integer = 0
    Public Fel2330WKG8  As Integer = 0
    Public G_NOWTABMOVE  As Integer = 0

    Public g_str_Sales_Class_G2  As Integer = 0
    Public Frm_0_Show_Row_9_OLD  As Integer = 0
    Public B_사무실에서보기  As Boolean = False
    Public 대리점_상점_유저  As Boolean = False

    Public DriverStatsHideFlags  As Long = 0
    Public CP_일일콜수  As Integer = 0
    Public AccountKey  As String = ""
    Public OrderNumber  As String = ""
    Public 카카오연동번호  As String = ""
    Public CP_콜리스트포함몇번째  As Integer = 0
    Public c_ValidDateYYMM  As String = ""
    Public AmountSetting1  As Integer = 0

    Public AmountSetting2  As Integer = 0
    Public 서버선택  As String = ""
    Public 배달추가내역  As String = ""
    Public AgencyPhone  As String = ""
    Public M_str_Issue_Record  As String = ""
    Public SqlID  As String = ""
    Public PrevDayCallLimit  As Long = 0
    Public L_로그인_지점콜비_콜당금액  As Integer = 0
    Public SurchargeAmount  As Integer = 0

    Public gCheck_Popup_Unload  As Integer = 0
    Public VirtualPrid  As Integer = 0
    Public UserIndex  As Integer = 0
    Public FeeChangeLimit  As Integer = 0
    Public sqlconnect_port  As Integer = 0
    Public g_Gunsetmode  As Integer = 0
    Public ContractType  As Integer = 0
    Public S서버가동제어  As Integer = 0
    Public PSW_FLAG  As Integer = 0
    Public 대리점사용  As Boolean = False
    Public DeviceKey  As String = ""
    Public LoginCount  As Integer = 0
    Public TodayCallLimit  As Long = 0
    Public GPS바로발송_선택  As Integer = 0
    Public RecordText  As String = ""
    Public team1  As String = ""
    Public Password  As String = ""
    Public LoginId  As String = ""
    Public FareChangeLimit  As Integer = 0
    Public DistanceRateCount  As Integer = 0
    Public OfficeNumber  As Integer = 0
    Public BasicAmount  As Integer = 0
    Public GroupShowFlag  As Integer = 0
    ''' <summary>
    ''' gr_OKNo is the storage behind the 조절시간Min property further down. Both names return the same
    ''' Integer.
    ''' </summary>
    Public gr_OKNo  As Integer = 0
    Public SelectedAddress  As String = ""
    Public g_변경코드20220407  As String = ""
    ''' <summary>
    ''' 업체명 is the storage behind the NameBeforeChange property further down. Writing the current
    ''' name here makes it available to that property, and the reverse also holds.
    ''' </summary>
    Public 업체명  As String = ""
    Public HeadOfficeUserId  As String = ""
    Public StoreName  As String = ""
    Public g_str_query  As String = ""
    Public DiscountAmount  As Integer = 0
    Public IsDriverLocationFormOpen  As Boolean = False
    Public strServerID  As String = ""
    Public NewDriverName  As String = ""
    Public IT_STR_SQL  As String = ""
    Public StatServerName  As String = ""
    Public CurrentBranch  As String = ""
    Public pub_db서버포트  As Integer = 0

    Public DB_port  As Integer = 0
    Public addKM  As Integer = 0

    Public addDist  As Integer = 0
    Public XID_VALUE  As String = ""
    Public DestinationText  As String = ""

    ''' <summary>
    ''' Single keeps about 7 significant digits, so 0.1 added ten times need not equal exactly 1.
    ''' </summary>
    Public SingleValue1  As Single = 1
    Public CommonQuery  As String = ""

    ''' <summary>
    ''' Like Text118, this is filled from the string table at first access of the module. It is not
    ''' re-read if the table changes later.
    ''' </summary>
    Public 사장님전화번호  As String = StringTable.StringTable.GetResourceString(1326734)

    Public StoreStatus  As Integer = 0
    Public S_DB오픈서버이름  As String = ""
    Public gr_STR_UPDATE_버전정보  As String = ""

    Public Sub ResumeOnError()
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Names the forms use that no unused field above could take: declared with the type their uses need.
    ''' </summary>
    Public DiscountSetting As Double = 0
    ''' <summary>
    ''' sTargetLat and sTargetLng start as "", unlike StoreLatitude and StoreLongitude earlier,
    ''' which start as Nothing. Code that checks coordinates with Is Nothing treats these two as
    ''' present from the start.
    ''' </summary>
    Public sTargetLat As String = ""
    Public sTargetLng As String = ""
    Public G_대리점명 As String = ""
    Public EmployeeId As String = ""
    Public BatchId As String = ""
    Public MessageTarget As String = ""
    Public g_S_기사ID As String = ""
    Public CenterCode As String = ""
    Public DatabaseMode As String = ""
    Public FilterValue As String = ""
    Public BB_변경입력내용 As String = ""
    Public g_Msg As String = ""
    Public SelectedDongName As String = ""
    ''' <summary>
    ''' Upper bound 1000 gives 1,001 Integer entries, indexes 0 through 1000, all starting at 0.
    ''' g_대리점목록코드 further down has the same bounds but holds Strings that start as Nothing.
    ''' </summary>
    Public g_대리점목록ZT2N1(1000) As Integer
    Public g_StoreName As String = ""
    Public g_상점용_ip_address As String = ""
    Public BusinessRegistrationNumber As String = ""
    Public 총금액_금액입력전 As String = ""
    Public gH_주소_검색_우편번호 As String = ""
    Public gH_주소_검색_주소 As String = ""
    Public RemoteDbName As String = ""
    Public VanName As String = ""
    Public SearchCondition As String = ""
    Public OriginalDriverName As String = ""
    Public GdR2dy8eUVJ As String = ""
    Public G_상점명 As String = ""
    Public In_Kil_Monitoring_Ha_Sayong_kil_RESERVED_1 As String = ""
    Public DefaultRegionKey As String = ""
    Public DefaultAgencyName As String = ""
    Public CMS_BANAN_Count As String = ""
    Public LocationX As String = ""
    Public LocationY As String = ""
    Public CatalogInfo As String = ""
    Public StoreBizNumber As String = ""
    ''' <summary>
    ''' strWork_Name is the storage behind G_프로그램_찾아올_기사_이름 and 선택된_기사_번호. Text written through
    ''' either property is what both return.
    ''' </summary>
    Public strWork_Name As String = ""
    Public g_s대리점ID As String = ""
    Public SlipType As String = ""
    Public CatalogName As String = ""
    Public ConnectionString As String = ""
    Public 서버Name As String = ""
    Public sSearchAddr As String = ""
    Public CenterLatitude As String = ""
    Public CenterLongitude As String = ""
    Public pub_db서버IP As String = ""
    Public c카드주소검색_도로명주소 As String = ""
    Public 전화번호 As String = ""
    Public 기본지도_경도 As String = ""
    Public 기본지도_위도 As String = ""
    Public DefaultPhoneNumber As String = ""
    Public g기사지점 As String = ""
    Public ChangedCustomerId As String = ""
    Public RegionalBranchName As String = ""
    Public ShopCode As String = ""
    Public CurrentBranchName As String = ""
    ''' <summary>
    ''' seventhSetting is a Double, like DiscountSetting, so fractional values survive. Assigning it
    ''' to an Integer field under Option Strict Off rounds half to even, so 2.5 gives 2 and 3.5
    ''' gives 4.
    ''' </summary>
    Public seventhSetting As Double = 0
    Public g_SqlText As String = ""
    Public GroupId As String = ""
    Public vFb2sKqGCLl As String = ""
    Public MatchToken As String = ""
    Public SqlPW As String = ""
    Public GpsY As String = ""
    Public GpsX As String = ""
    Public PUB_변경전비빈 As String = ""
    Public s하차지주소 As String = ""
    Public V_사용자ID As String = ""
    Public V_전화번호 As String = ""
    Public V_접속정보 As String = ""
    Public AreaNameList As String = ""
    Public FullAddress As String = ""
    Public AgencyId As String = ""
    Public g_상점용_DB경로 As String = ""
    Public RegionCodes As String = ""
    Public 대리점코드 As String = ""
    Public SubAgencyName As String = ""
    Public gHH_rc_서버주소 As String = ""
    Public gG_접수_사업자번호결과 As String = ""
    ''' <summary>
    ''' 작업암호 is the one field behind fourteen password-input properties further down, from
    ''' EnteredPassword to InputPassword. Clearing any one of those names clears all of them. Text
    ''' typed into one dialog remains readable under every name until the next write.
    ''' </summary>
    Public 작업암호 As String = ""
    Public MapSelectedName As String = ""
    Public DbUserId As String = ""
    Public TransactionNumber As String = ""
    Public CashReceiptNumber As String = ""
    Public StoreNo As String = ""
    Public SERVER_IP As String = ""
    Public DbUser As String = ""
    Public strCallSangHo As String = ""
    Public gb_user As String = ""
    Public gs_user As String = ""
    Public ShopName As String = ""
    Public WER120_SEL_MODE As String = ""
    Public strServerID_PW As String = ""
    Public sDB As String = ""
    Public CmnSQL As String = ""
    Public LoginGrade As String = ""
    Public DbDataSource As String = ""
    Public PX회사_BL_고유번호 As String = ""
    Public G_OFFICECODE As String = ""
    Public G_OFFICEKIND As String = ""
    Public G_USERMAINBUSYCODE As String = ""
    Public g_str_sales_code As String = ""
    Public g_str_sales_Input_info As String = ""
    Public g_str_sales_code_name_info As String = ""
    Public 분할선택 As String = ""
    Public DriverPhone As String = ""
    Public gn_선택매장코드 As String = ""
    Public strSQL_Log As String = ""
    Public g_선택된주소 As String = ""
    Public UserGroupCode As String = ""
    Public AmountSetting3 As Integer = 0
    Public gsSQL As String = ""
    Public ShareCode As String = ""
    Public sqlconnect_address As String = ""
    Public CompanyId As String = ""
    Public DriverDispatchMode As String = ""
    Public ConnectionInfo As String = ""
    Public SiteLabel As String = ""
    Public txt_배달_가능지역 As String = ""
    Public UserRole As String = ""
    Public 사장님전화번호_GPS As String = ""
    Public DealerId As String = ""
    Public FilterCondition As String = ""
    Public DealerCode As String = ""
    Public RegionVirtualEntryString As String = ""
    Public str센터코드 As String = ""
    Public ServerIP As String = ""
    Public NewBillingText As String = ""
    ''' <summary>
    ''' gr_gijunshi is the storage behind the 원래시간Min property further down. Minutes written there
    ''' land here without any range check.
    ''' </summary>
    Public gr_gijunshi As Integer = 0
    Public LocationText1 As String = ""
    Public LocationText2 As String = ""
    Public ExtraText2 As String = ""
    Public ExtraText1 As String = ""
    Public 작업메뉴 As String = ""
    Public pub_db서버DB As String = ""
    Public ProgressText As String = ""
    Public c카드주소검색_전체주소 As String = ""
    ''' <summary>
    ''' 대리점명 is the storage behind the RenameDealerName property further down. The rename dialog's
    ''' input and this field are one value.
    ''' </summary>
    Public 대리점명 As String = ""
    Public Selectgus As String = ""
    Public g_str_business_name As String = ""
    Public DB_IP As String = ""
    Public S_DB오픈서버비번 As String = ""
    Public S_DB오픈서버USER As String = ""
    Public SelectedAgencyCode As String = ""
    Public StoreValue15 As String = ""
    Public StoreValue6 As String = ""
    Public StoreValue3 As String = ""
    Public StoreValue4 As String = ""
    Public StoreInfo As String = ""
    Public BranchBalance As Integer = 0
    Public global_conIP2 As String = ""
    Public 대리점관리자 As String = ""
    Public 현재대리점선택버턴값 As Integer = 0
    Public 선택동이름 As String = ""
    Public P_기본설정_진행아이콘 As String = ""
    Public P_기본설정_대기아이콘 As String = ""
    Public ConnectionPort As Integer = 0
    Public 거리요금 As Integer = 0
    Public 단위거리 As Integer = 0
    Public CallerIdEnabled As Integer = 0
    Public SoundOption As Integer = 0
    Public ShareDeliveryArea As Integer = 0
    Public BankName As String = ""
    Public SubSiteNumber As String = ""
    Public sXmlIs As String = ""
    Public ChangeFlag As Integer = 0
    Public PointNumber As Integer = 0
    Public ExtraDelayLevel As Integer = 0
    Public str_sellected_dong As String = ""
    Public str_store_id As String = ""
    Public str_bunmu_list As String = ""
    Public _____선택되어지는_구글맵_정보 As String = ""
    Public 최종실행문 As String = ""
    Public AgencySelected As Integer = 0
    Public 대리점공지전달번호 As Integer = 0
    Public 대리점사업자구분 As String = ""
    Public 대리점직영여부 As String = ""
    Public sqlDatasource As String = ""
    Public ConStr_mssql_ID As String = ""
    Public ConStr_mssql_password As String = ""
    Public My_Store_Code As String = ""
    Public My_UnityID As String = ""
    Public i_UtypeType구분_20200504 As Integer = 0
    Public IsLoggedIn As Integer = 0
    Public 메뉴클릭수 As Integer = 0
    Public 사용자코드 As String = ""
    Public 선불콜운영방식 As Integer = 0
    Public 선불콜차감금액 As Integer = 0
    Public 선불콜종료콜수 As Integer = 0
    Public LastSql As String = ""
    Public DisplayLimit As Integer = 0
    Public taxSetting As Integer = 0
    Public hoursSetting As String = ""
    Public AffiliateCode As String = ""
    Public SqlStatement As String = ""
    Public BaseFareName As String = ""
    Public CardReceiptAmount As Integer = 0
    Public CustomerId As String = ""
    Public AdditionalCharge As Integer = 0
    Public LocationId As String = ""
    Public SettingName As String = ""
    Public Statistic3 As Integer = 0
    Public Status9Digit As Integer = 0
    Public ExtraConfigValue As String = ""
    Public loadCount As Integer = 0
    Public settingText07 As String = ""
    Public SettingValue11 As Integer = 0
    Public KakaoLinkNo As Integer = 0
    Public KakaoLinkCode As String = ""
    Public UserGrade As String = ""
    Public PUB_new_UserPW As String = ""
    Public status_암호변경 As Integer = 0
    Public saveMode As Integer = 0
    Public InfoTabControl As Integer = 0
    Public DuplicateKey As String = ""
    Public SalesPersonName As String = ""
    Public SalesPersonNumber As String = ""
    Public 주문건외_요금합계 As Integer = 0
    Public 가로 As String = ""
    Public 세로 As String = ""
    Public AF_로그인_Vbit As Integer = 0
    Public DealerName As String = ""
    Public ProgramOption As String = ""
    Public AddressDetail As String = ""
    Public G_지사명 As String = ""
    Public S_원터치콜보내기 As Integer = 0
    Public vk_code_11 As String = ""
    Public gFr_Bupal As String = ""
    Public g_bSetAriaMora As Integer = 0
    Public TradeMode As Integer = 0
    Public ReRegStatus As Integer = 0
    Public ReRegOption1 As Integer = 0
    Public ReRegOption2 As Integer = 0
    Public ShopSetting4 As Integer = 0
    Public g_대리점권한설정_조회센터 As String = ""
    Public g_라이트모드센터코드 As String = ""
    ''' <summary>
    ''' Upper bound 1000 gives 1,001 String entries, indexes 0 through 1000. Each starts as Nothing,
    ''' so index 1001 throws IndexOutOfRangeException and .Trim on an unassigned entry throws
    ''' NullReferenceException.
    ''' </summary>
    Public g_대리점목록코드(1000) As String
    Public 상품판매유무 As Integer = 0
    Public 계좌번호 As String = ""
    Public g_상점용_DB_사용자ID As String = ""
    Public g_상점용_DB_사용자_비밀번호 As String = ""
    Public g_AgencyId As String = ""
    Public BranchType As String = ""
    Public FeeType As Integer = 0
    Public RequestAmount As String = ""
    Public ResidentNumber As String = ""
    Public MemoText As String = ""
    Public CallEntryMode As Integer = 0
    Public 도착지아이디 As Integer = 0
    Public CustomerField01 As String = ""
    Public CustomerField02 As String = ""
    Public CustomerField03 As String = ""
    Public CustomerField04 As String = ""
    Public CustomerField05 As String = ""
    Public CustomerField06 As String = ""
    Public CustomerField07 As String = ""
    Public CustomerField08 As String = ""
    Public CustomerField09 As String = ""
    Public CustomerField10 As String = ""
    Public CustomerField11 As String = ""
    Public CustomerField12 As String = ""
    Public CustomerField13 As String = ""
    Public CustomerField14 As String = ""
    Public CustomerField15 As String = ""
    Public CustomerField16 As String = ""
    Public CustomerField17 As String = ""
    Public CustomerField18 As String = ""
    Public CustomerField19 As String = ""
    Public CustomerField20 As String = ""
    Public CustomerField21 As String = ""
    Public S_위경도_갱신할기사명 As String = ""
    Public HomeAddress As String = ""
    Public 계좌번호_카드용 As String = ""
    Public 계좌주명_카드용 As String = ""
    Public gH_대표지점ID As String = ""
    Public gH_지사구분 As String = ""
    Public gHH_rc_데이타베이스이름 As String = ""
    Public 암호오류횟수 As Integer = 0
    Public SelectedDriverOffice As String = ""
    Public DbConnectionString As String = ""
    Public DbQuery As String = ""
    Public RegionNumber As String = ""
    Public DbCatalog As String = ""
    Public RecordExists As Boolean = False
    Public NameExists As Boolean = False
    Public PerCallAmount As Integer = 0
    Public RequestNumber As String = ""
    Public RequestNumber2 As String = ""
    Public RemoteDbLogin As String = ""
    Public MemberNumber As String = ""
    Public BasePrice As String = ""
    Public ParentOrderNo As Integer = 0
    Public CommissionRate As Integer = 0
    Public DistanceFareSectionSet As Integer = 0
    Public DB_PW As String = ""
    Public DB_ID As String = ""
    Public Q_result As String = ""
    Public OneClickAllowTime As Integer = 0
    Public s_대리점 As String = ""
    Public g_String_Array_index As Integer = 0
    Public SubProgramName As String = ""
    Public SubProgramPath As String = ""
    Public StatusCode As Integer = 0
    Public I_대리점_권한 As Integer = 0
    Public S_기사리스트크기_1 As Integer = 0
    Public S_기사리스트크기_2 As Integer = 0
    Public S_기사리스트크기_3 As Integer = 0
    Public 교육 As Boolean = False
    Public S테스트사업장코드 As String = ""
    Public IsBranchAdmin As Integer = 0
    Public RegionQuery As String = ""
    Public StartCode As Integer = 0
    Public 프로그램_사용자구분 As String = ""
    Public VirtualAccountExchangeEnabled As Boolean = False
    Public VirtualAccountExchangeCode As String = ""
    Public 추가시간 As Integer = 0
    Public 최소거리센터선택값 As Integer = 0
    Public HiveKey As String = ""
    Public ErrorCode As Integer = 0
    Public AddressFound As Boolean = False
    Public RoadAddress As String = ""
    Public JibunAddress As String = ""
    Public gb_Level_Is_Ok As Integer = 0
    Public BlockMasterAdmin As Integer = 0
    Public 기사인증여부 As Integer = 0
    Public MqttBrokerHost As String = ""
    Public ReceiptNumber As String = ""
    Public NewReceiptNumber As String = ""
    Public gCenter_Name As String = ""
    Public IsManager As Boolean = False
    Public UserGroup As String = ""
    Public DbLoginInfo As String = ""
    Public QueryString As String = ""
    Public 우리회사코드 As String = ""
    Public 변경불가 As Boolean = False
    Public CallPermission As Integer = 0
    Public St_Auto_Plus_Minus As Integer = 0
    Public St_Work_User_Id As String = ""
    Public Kil_Monitoring_Reserved_3_MEMO As String = ""
    Public IsAdminMode As Boolean = False
    Public TerminalNo As String = ""
    Public L_Select_staff_arsid As String = ""
    Public KisBusinessNumber As String = ""
    Public CardType As String = ""
    Public TransferOption As Integer = 0
    Public BankCode As String = ""
    Public ReceiptMedia As String = ""
    Public TotalPendingCount As Integer = 0
    Public ServerCatalog As String = ""
    Public ServerMode As String = ""
    Public SelectedDatabaseName As String = ""
    Public IsCallDeductionChanged As Boolean = False
    Public cht_call_over As Boolean = False
    Public cht_call_over_status As Integer = 0
    Public m_User_Authorized As Boolean = False
    Public Call_Spare_Get_Resp_Push As Integer = 0
    Public I_차감방법 As Integer = 0
    Public I_지번검색횟수 As Integer = 0
    Public ExtraFilterCode As String = ""
    Public AmountSetting4 As Integer = 0
    Public QuantitySetting As Integer = 0
    Public SortMode As Integer = 0
    Public gb_15종차이리스트_첫번째_팝업화면_여부 As Boolean = False
    Public g_업체명 As String = ""
    Public LotSearchIndex As Integer = 0
    Public CurrentUserNo As String = ""
    Public FullSql As String = ""
    Public S_업무거래처명 As String = ""
    ''' <summary>
    ''' PolygonModified is the storage behind both g금액설정선택 and chk_report_SelectedItem. A True
    ''' written through either name is returned by the other.
    ''' </summary>
    Public PolygonModified As Boolean = False
    Public BaseAddressList As String = ""
    Public gVal_대리점제어보안패스워드 As String = ""
    Public 사업자번호 As String = ""
    Public is_Check As Boolean = False
    Public g_s_처리기준일자 As String = ""
    Public CurrentCount As Integer = 0
    Public CcValue As Integer = 0
    Public IsInternet As Boolean = False
    Public TapEnabled As Boolean = False
    Public ResolutionMode As Integer = 0
    Public WindowX As Integer = 0
    Public WindowY As Integer = 0
    Public TmpA As Integer = 0
    Public SlipFilterEnabled As Boolean = False
    Public SelectionHighlight As Boolean = False
    Public SelectedCenterCode As String = ""
    Public RefreshPending As Boolean = False
    Public sql_ADO_information As String = ""
    Public g_ManagerPassword As String = ""
    Public ReturnValue As Integer = 0
    Public DeliveryTimeSaved As Boolean = False
    Public SelectedLatitude As String = ""
    Public SelectedLongitude As String = ""
    Public SearchRegion As String = ""
    Public LoginName As String = ""
    Public LoginLevel As Integer = 0
    Public g_old_talmetra As Boolean = False
    Public CompanyTitle As String = ""
    Public D연결메세지 As Boolean = False
    ''' <summary>
    ''' IsConnected is the storage behind the settingsLoaded property further down. settingsLoaded
    ''' reads 1 exactly when this field is True.
    ''' </summary>
    Public IsConnected As Boolean = False
    Public SharedUseFlag As Boolean = False
    Public MainPublicIP As String = ""
    Public FirstLoginValue As String = ""
    Public Text_대리점코드 As String = ""
    Public lbl_업체코드 As String = ""
    Public gbSearchAddress As Boolean = False
    Public AppVersion As String = ""
    Public SettingsRevision As String = ""
    Public IsCenterMode As Boolean = False
    Public RemainingCalls As Integer = 0
    Public PermissionUserId As Integer = 0
    Public 외상값 As Integer = 0
    Public g_c_mgr As String = ""
    Public g_pwd As String = ""
    Public DistributorLevel As Integer = 0
    Public AssociatePassword As Integer = 0
    Public DirectYn As String = ""
    Public CardApprovalResult As Integer = 0
    Public CardInstallment As String = ""
    ''' <summary>
    ''' CardApprovalNo and KisApprovalNo are Integers, so an approval code given as text loses
    ''' leading zeros. Under default conversion rules, "007" becomes 7, and text longer than
    ''' Integer's range overflows.
    ''' </summary>
    Public CardApprovalNo As Integer = 0
    Public KisApprovalNo As Integer = 0
    Public 주문위치변경_WEBCALL_발송하기 As Boolean = False
    Public 주문위치변경_전화번호알려주거나_취소문자대신발송 As String = ""
    Public 주문위치변경_할증속도금액 As String = ""
    Public 주문위치변경_기사님GPS번호 As Integer = 0
    Public 주문위치변경_기사님GPS바로발송 As String = ""
    Public Form50_JuSo_Old As String = ""
    Public Form50_JuSo_Re As String = ""
    Public Form50_JuSo_ViewChoice As String = ""
    Public Form50_JuSo_Re1 As String = ""
    Public Form50_JuSo_Default As String = ""
    Public 사장님전화번호_기본 As String = ""
    Public 이전_상세주소 As String = ""
    Public 이전_목적지좌표 As String = ""
    Public Place_Event As Integer = 0
    Public AttachedPlaceName As String = ""
    Public 화면_배달요금_추가요금합산_표시_색 As Integer = 0
    Public 화면_배정대기_코드전환_색 As Integer = 0
    Public SelectedCodes As String = ""
    Public 지정선택코드 As Integer = 0
    Public RecordWay As String = ""
    Public GroupByClause As String = ""
    Public G_매장코드 As String = ""
    Public BillingText As String = ""
    Public iRider_대상_기사_출금계좌_배달대행시용장사금지 As Integer = 0
    ''' <summary>
    ''' check_JACHA is the storage behind the 변경된도착시간확인 property further down. Both names return the
    ''' same Boolean.
    ''' </summary>
    Public check_JACHA As Boolean = False
    Public OrderSubNumber As String = ""
    Public LocationChanged As Boolean = False
    Public OriginalLocation2 As String = ""
    Public OriginalLocation1 As String = ""
    Public SlipText1 As String = ""
    Public SlipText2 As String = ""
    Public SlipNumber1 As Integer = 0
    Public SlipNumber2 As Integer = 0
    Public UseAltName As Integer = 0
    Public AltName As String = ""
    Public DefaultName As String = ""
    Public ExtraNote1 As String = ""
    Public ExtraNote2 As String = ""
    Public g_pass As Integer = 0
    Public ActionCodeChanged As Boolean = False
    Public IsAreaLoaded As Boolean = False
    Public pub_db서버접속아이디 As String = ""
    Public pub_db서버접속비밀 As String = ""
    Public ForcedDispatchEnabled As Boolean = False
    Public c_ReturnUrl As String = ""
    Public c_ExtraParameter As String = ""
    Public SelectedOwnerBranch As String = ""
    Public SelectedRegisterBranch As String = ""
    Public g콜센타통화중 As Integer = 0
    Public LoginEmployeeId As Integer = 0
    Public DefaultDongCode As String = ""
    Public DefaultAddress As String = ""
    Public 상점_초기대기변수 As String = ""
    Public selKM As Integer = 0
    Public 대리점_패널티_미입력_콜입력금액 As Integer = 0
    Public 대리점_패널티_미입력_콜완료금액 As Integer = 0
    Public 대리점_패널티_미입력_콜입력금액_일마감 As Integer = 0
    Public 대리점_패널티_콜입력시_이동비 As Integer = 0
    Public 대리점_패널티_콜입력시_특별지정금액 As Integer = 0
    Public 대리점_패널티_콜입력시_특별지정금액_일마감 As Integer = 0
    Public gs검색좌표위도 As String = ""
    Public gs검색좌표경도 As String = ""
    Public gs검색좌표주소Ret As String = ""
    Public strSearchAddress As String = ""
    Public StateNumber As String = ""
    Public CatId As String = ""
    Public CatTid As String = ""
    Public ReleaseYearMonth As String = ""
    Public Chuls As String = ""
    Public 상점코드 As String = ""
    Public gm_UserName As String = ""
    Public m_상점코드 As Integer = 0
    Public FreightChangeField As String = ""
    Public FreeFreightChangeField As String = ""
    Public SmsTypeField As String = ""
    Public global_conPort2 As String = ""
    Public 주소클릭값 As String = ""
    Public 주소엑스값 As String = ""
    Public G_맵확대지도값 As Integer = 0
    Public e_highly_potential_color_20160627 As String = ""
    Public na_highly_potential_color_20160627 As String = ""
    Public MyDongNumb As String = ""
    Public InstanceName As String = ""
    Public 결제금액 As Integer = 0
    Public PendingCommand As String = ""
    Public WatchCount As Integer = 0
    Public AssignableCount As Integer = 0
    Public DealerPenaltyAmount As Integer = 0
    Public SharedCallPenaltyAmount As Integer = 0
    Public SelectedDealerPenaltyAmount As Integer = 0
    Public SelectedDealerSharedCallPenalty As Integer = 0
    Public SelectedDealerWaitingCallBonus As Integer = 0
    Public 기본요금 As Integer = 0
    Public B_할증식건인원별여부 As Boolean = False
    Public 대리점_처리_보낼금액 As String = ""
    Public 상점선택된_목록번호 As Integer = 0
    Public ManagerPhone As String = ""
    Public TerminalViewMode As Integer = 0
    Public PolygonXmlStoreTemp As String = ""
    Public PolygonXmlUse As Boolean = False
    Public SharedIdBlocked As Boolean = False
    Public SuccessSearchIss As Boolean = False
    Public s마지막클릭아이콘이름 As String = ""
    Public 환경설정값_통화종료글자표시 As Boolean = False
    Public 환경설정값_DM_RT As Integer = 0
    Public gi다중선택 As Integer = 0
    Public OriginalCustomerId As String = ""
    Public ItemChanged As Boolean = False
    Public gr_bool_OnMsg_메세지전송중 As Boolean = False
    Public AgencyRefreshCurCash As Integer = 0
    Public ShopOption As Integer = 0
    Public ShopGrade As Integer = 0
    Public ShopBalance As Integer = 0
    Public Longitude As String = ""
    Public Latitude As String = ""
    Public IsOffline As Boolean = False
    Public DongListLoaded As Boolean = False
    Public DongNames As String = ""
    Public gc_str_LastName As String = ""
    Public GB_Company_List_Read As Boolean = False
    Public GV_Company_Item_Change As Boolean = False
    Public str_default_address_center As String = ""
    Public Zoom_value_Dae As String = ""
    Public _____선택되어지는_구글맵_상점명 As String = ""
    Public 확인_상점위치_신규입력_GPS좌표_변경 As Boolean = False
    Public DistributorName As String = ""
    Public OfficeName As String = ""
    Public MasterIdx As Long = 0
    Public DistributorSelected As Integer = 0
    Public CreditLimit As Integer = 0
    Public MonthlyTarget As Integer = 0
    Public ExemptFlag As Integer = 0
    Public SaveFlag As Integer = 0
    Public CompanyNo As String = ""
    Public 대리점개별_표시_지연갯수 As Integer = 0
    Public 강제배차설정확인 As Boolean = False
    Public sqlSystem_CD As String = ""
    Public UseCallBalance As Boolean = False
    Public My_Login_ID As String = ""
    Public My_Login_Name As String = ""
    Public bDispatchTypeForced As Boolean = False
    Public G_변환중_fullAddr As String = ""
    Public G_검색중 As Boolean = False
    Public G_검색결과_지도저장행_idx2 As Integer = 0
    Public s_사용자level_관리미사용 As String = ""
    Public i_거리제한건수제한 As Integer = 0
    Public i_추가지출건수표시여부_20220209 As Integer = 0
    Public distanceLimitCount As Integer = 0
    Public PartnerFilterEnabled As Boolean = False
    Public PartnerPrefix As String = ""
    Public companyPermission As Integer = 0
    Public dispatchProcType As Integer = 0
    Public oneClickMaxMinutes As Integer = 0
    Public selectedFirmName As String = ""
    Public g_기사콜관리모드 As Integer = 0
    Public 기사_원클릭가배정허용시간 As Integer = 0
    Public Flag_제대로부른것 As Boolean = False
    Public 사용자명 As String = ""
    Public 전표리셋대기 As Boolean = False
    Public DataField2 As String = ""
    Public DataField4 As String = ""
    Public DataField6 As String = ""
    Public DataField7 As String = ""
    Public DataField8 As String = ""
    Public DataField9 As String = ""
    Public DataField10 As String = ""
    Public DataField11 As String = ""
    Public RotationChanged As Boolean = False
    Public LoginSessionId As Integer = 0
    Public hoursSetting2 As String = ""
    Public rateSetting As Integer = 0
    Public WithdrawAmount As Long = 0
    Public HasStarSurcharge As Boolean = False
    Public StoreUserId As String = ""
    Public 소식없음_전달체크 As Integer = 0
    Public g_TotalText As String = ""
    Public g_FooterText As String = ""
    Public ExtraPayEnabled As Integer = 0
    Public ExtraPayLimit As Integer = 0
    Public trans_추가배정금액 As String = ""
    Public IsBusy As Boolean = False
    Public SelectedKey As String = ""
    Public FailCount As Integer = 0
    Public LastRecordId As Long = 0
    Public De92NyCcOin As Integer = 0
    Public sYO2N8rdISX As Boolean = False
    Public eZ22NsFhiSN As String = ""
    Public agU23hZ6gAW As Integer = 0
    Public Kai238HpAaq As Boolean = False
    Public PID2Np9ZDOQ As Boolean = False
    Public t9R2WPESqhy As String = ""
    Public UFp2WoF6HTu As Boolean = False
    Public GroupNumber As Integer = 0
    Public PasswordMatchFlag As Boolean = False
    Public UsesOwnAccount As Boolean = False
    Public Statistic1 As Integer = 0
    Public Statistic2 As Integer = 0
    Public DeviceNumber As String = ""
    Public UserSuffix As String = ""
    Public LtkType As Integer = 0
    Public NoDataFlag As Integer = 0
    Public LtkKey As String = ""
    Public CurrBatch As Integer = 0
    Public CurrBatchBar As Integer = 0
    Public MIVPause As Boolean = False
    Public MixPause As Boolean = False
    Public ColdPack As Boolean = False
    Public ReceiveMedicine As Boolean = False
    Public AdminValue As Integer = 0
    Public AdminPic As String = ""
    Public extSettingsAdminRanks As Integer = 0
    Public extSettingsDefaultIcon As String = ""
    Public extProtectQuestion As String = ""
    Public extProtectAnswer As String = ""
    Public extProtectEmail As String = ""
    Public extProtectHour As Integer = 0
    Public extProtectMin As Integer = 0
    Public extProtectSec As Integer = 0
    Public ServiceUnitId As Integer = 0
    Public DocumentCategoryId As Integer = 0
    Public ResetCounter3 As Integer = 0
    Public CfT2 As Integer = 0
    Public LocalEvent As Integer = 0
    Public LookupStatus As String = ""
    Public ReleaseEvent As Integer = 0
    Public InputType As Integer = 0
    Public ConferenceEnd As String = ""
    Public IsWeekly As Boolean = False
    Public Stk232Qty As Integer = 0
    Public Stk231Qty As Integer = 0
    Public RecordCategory As String = ""
    Public UserMode As String = ""
    Public loadStep As Integer = 0
    Public loadMessage As String = ""
    Public settingNumber03 As Integer = 0
    Public settingFlag01 As Boolean = False
    Public settingFlag02 As Boolean = False
    Public settingFlag04 As Boolean = False
    Public FailRangeStart As Integer = 0
    Public AlertRecordId As String = ""
    Public FailRangeEnd As Integer = 0
    Public StationName As String = ""
    Public NoticeRecordId As Integer = 0
    Public m_isDebug As Boolean = False
    Public OldCONFR_FRID As Long = 0
    Public GmsgCount As String = ""
    Public SettingCode As String = ""
    Public SettingText As String = ""
    Public SettingDescription As String = ""
    Public SettingId As Integer = 0
    Public SettingValue1 As Integer = 0
    Public SettingValue2 As Integer = 0
    Public SettingValue3 As Integer = 0
    Public SettingValue4 As Integer = 0
    Public SettingValue5 As Integer = 0
    Public SettingValue6 As Integer = 0
    Public SettingValue8 As Integer = 0
    Public SettingValue9 As Integer = 0
    Public SettingValue10 As Integer = 0
    Public LookupCount As Integer = 0
    Public OptionFlag As Integer = 0
    Public PasswordInputMode As Integer = 0
    Public PasswordInputType As Integer = 0
    Public AdminPassword As String = ""
    Public SelectedRegionCode As String = ""
    Public SidList As String = ""
    Public DeliveryBlockFlag As String = ""
    Public BranchNo As Integer = 0
    Public FeeMode As Integer = 0
    Public PUB_pw As String = ""
    Public PUB_작업프로그램 As String = ""
    Public 상정번호지도표시 As String = ""
    Public 거리요금설정구역내부직영 As Integer = 0
    Public 추가요금설정문자 As String = ""
    Public 현재거리표시 As String = ""
    Public m_SelectItem_RowID As Long = 0
    Public e_DB_SuchakName As String = ""
    Public SelectedName As String = ""
    Public SelectedDetail As String = ""
    Public SelectedId As Long = 0
    Public LastBusinessNumber As String = ""
    Public f_지도에서챙겨온것 As Boolean = False
    Public S_택배기사여부 As Integer = 0
    Public 영업시간체크중지 As Boolean = False
    Public RemainingCallCount As Integer = 0
    Public AutoSendPending As Boolean = False
    Public G_로그인_센터ID As String = ""
    Public G_로그인_지역코드 As String = ""
    Public AF_로그인_아이디 As String = ""
    Public V_메뉴_로그인_사용자 As Integer = 0
    Public InitialDealerCode As String = ""
    Public UCarSqlName As String = ""
    Public IsStoreLocked As Boolean = False
    Public LockedStoreName As String = ""
    Public g_DaeriUid As String = ""
    Public g_b이전검색 As Boolean = False
    Public g_b운행실적가져오기 As Boolean = False
    Public StoreDirectEntryEnabled As Boolean = False
    Public SearchDistance As String = ""
    Public DistanceFeeSectionMode As Integer = 0
    Public DongListLoading As Boolean = False
    Public SelectedRowAmount As Long = 0
    Public G_사원번호 As Integer = 0
    Public G_총판코드 As String = ""
    Public G_총판명 As String = ""
    Public 본사서비스ID As String = ""
    Public 지사서비스ID As String = ""
    Public userCallIndex As Long = 0
    Public vk_code_10 As String = ""
    Public vk_code_20 As String = ""
    Public g_DirCode As String = ""
    Public IsModified As Boolean = False
    Public ServiceTitle As String = ""
    Public CardLinkOption As Integer = 0
    Public DeliveryCardFeeText As String = ""
    Public PreviousMemo As String = ""
    Public BusinessMode As String = ""
    Public CurrentGroupUid As String = ""
    Public SlipCount As Integer = 0
    Public DriverAssignmentChanged As Boolean = False
    Public GroupCallTimerEnabled As Boolean = False
    Public IsAgencyMode As Boolean = False
    Public IsBranchMode As Boolean = False
    Public BranchQueryType As Integer = 0
    Public PopupTitle As String = ""
    Public OneTouchCallState As Integer = 0
    Public CurrentScreenName As String = ""
    Public ShowFirstInputScreen As Boolean = False
    Public OfficeMode As Integer = 0
    Public ReRegOption3 As Integer = 0
    Public ShopSetting1 As Integer = 0
    Public ShopSetting2 As Integer = 0
    Public ShopSetting3 As Integer = 0
    Public ShopSetting4Saved As Integer = 0
    Public gb_라이트모드 As Boolean = False
    Public g_TK장비센터리스트 As String = ""
    Public g_b장비지연시간조회 As Boolean = False
    Public B_상점접수내역보기폼_열림 As Boolean = False
    Public B_자료읽기중지 As Boolean = False
    Public 계좌사용가능 As Boolean = False
    Public SelectedSpecs As String = ""
    Public FilterByBranchType As Boolean = False
    Public dispatchRejectState As Integer = 0
    Public distanceLimit As Integer = 0
    Public articleFilterIndex As Integer = 0
    Public nightMode As Integer = 0
    Public weekendMode As Integer = 0
    Public startDay As Integer = 0
    Public endDay As Integer = 0
    Public overtime As Integer = 0
    Public nightShift As Integer = 0
    Public WorkMode As Integer = 0
    Public AgentCode As String = ""
    Public RequestAmountText As String = ""
    Public CalculationMode As Integer = 0
    Public 목적지금액_선불 As Integer = 0
    Public 할증 As Integer = 0
    Public 목적지상점_아이디 As Integer = 0
    Public DestinationShortCode As String = ""
    Public DistanceFareBase As Integer = 0
    Public 카드합_OCR_계산액 As Long = 0
    Public VersionDate As String = ""
    Public slipMismatch As Boolean = False
    Public slipEditing As Boolean = False
    Public rentalInfo As String = ""
    Public autoRefundMode As Integer = 0
    Public DefaultCenterLat As String = ""
    Public DefaultCenterLng As String = ""
    Public ClientCode As String = ""
    Public BaseAddress As String = ""
    Public giS101 As Integer = 0
    Public giS102 As Integer = 0
    Public giS103 As Integer = 0
    Public m장비설치지사_사업자주소_V As String = ""
    Public the_branch_number As String = ""
    Public the_branch_phone_number As String = ""
    Public gH_카드접수_화면구분 As Integer = 0
    Public 계좌은행_카드용 As String = ""
    Public gH_대표자주민번호_카드용 As String = ""
    Public gH_장비수취인_이름_V As String = ""
    Public gH_이메일_카드용 As String = ""
    Public gH_접수구분 As Integer = 0
    Public gHH_rc_포트본번호 As Integer = 0
    Public gI_비고추가7 As String = ""
    Public B_심부름_직접검색_명칭검색 As Boolean = False
    Public DefaultProvince As String = ""
    Public DefaultDistrict As String = ""
    Public LocationSelectCancelled As Boolean = False
    Public SelectedDriverKey As String = ""
    Public BatchAssignResult As Integer = 0
    Public MapSelectionLevel As String = ""
    Public LocationText As String = ""
    Public PaymentMode As Integer = 0
    Public PerCallNote As String = ""
    Public DriverPage As String = ""
    Public DriverMobile As String = ""
    Public EmergencyMobile As String = ""
    Public CheckInMode As Integer = 0
    Public ContactText As String = ""
    Public DriverNumber As String = ""
    Public TerminalId As String = ""
    Public Amount As String = ""
    Public PaymentType As Integer = 0
    Public NextStep As Integer = 0
    Public 배달의민족_데이타 As Integer = 0
    Public OrderText As String = ""
    Public RiderCode As String = ""
    Public RiderName As String = ""
    Public 권한_운영자여부 As Boolean = False
    Public StoreMode As Integer = 0
    Public StoreServerName As String = ""
    Public TaxDefault As Integer = 0
    Public SupplierFixed As Boolean = False
    Public SupplierName As String = ""
    Public SangHo_uidNum As String = ""
    Public DamDamJa_uidNum As String = ""
    Public 거리요금제_지역_배달가능구 As String = ""
    Public PreviousOrderNumber As Long = 0
    Public AgencyOpenState As Integer = 0
    Public PointCheckEnabled As Boolean = False
    Public DistanceFareSectionText As String = ""
    Public CardRequestMode As Integer = 0
    Public SelectedEditMode As Integer = 0
    Public 요금 As String = ""
    Public 일반_대리점인경우_지정동요금사용0or1 As Integer = 0
    Public Int요금제_거리계산 As Integer = 0
    Public nMapCode As Integer = 0
    Public 어싸인마커위치찍기_무료 As Integer = 0
    Public int지명찾기사용Dgv동선택nomal0or1gou1sel0 As Integer = 0
    Public Str_일반사용자_배달가능여부 As Integer = 0
    Public Str_지역_출발지 As String = ""
    Public bln프로그램_시작 As Boolean = False
    Public OrderCheckMode As Integer = 0
    Public I_입금액 As Integer = 0
    Public L_입금금액 As Integer = 0
    Public I_사용자Level As Integer = 0
    Public B_신규전표 As Boolean = False
    Public b_전표번호별_생성 As Boolean = False
    Public b_확대화면사용 As Boolean = False
    Public IsSuperAdmin As Integer = 0
    Public LastDiscount As String = ""
    Public LastTax As String = ""
    Public LastHours As String = ""
    Public LastRate As String = ""
    Public LastTechnicianIndex As Integer = 0
    Public LastCount As String = ""
    Public LastExtraValue1 As String = ""
    Public LastExtraValue2 As String = ""
    Public 사용자_키값 As Long = 0
    Public VirtualAccountContractType As Integer = 0
    Public VirtualAccountTargetNumber As String = ""
    Public AccountUid As String = ""
    Public FAgency As String = ""
    Public KeySTS As Boolean = False
    Public 시군구찾기모드 As Integer = 0
    Public 시도찾기모드 As Integer = 0
    Public 해당도로찾기 As Boolean = False
    Public 접속방법 As String = ""
    Public UserSeq As String = ""
    Public MerchantCode As String = ""
    Public ConnectionSuffix As String = ""
    Public TerminalKey As String = ""
    Public BranchNumber As Long = 0
    Public RegisteredBusinessNo As String = ""
    Public 가격설정시작전금액 As String = ""
    Public AppliedRadius As Integer = 0
    Public HeadOfficeId As String = ""
    Public nDisplay As Integer = 0
    Public gl_사용자명 As String = ""
    Public AppPath As String = ""
    Public 본사아이디 As String = ""
    Public ProgramMode As Integer = 0
    Public RenameDealerCode As String = ""
    Public HostNumber As String = ""
    Public BranchOfficeName As String = ""
    Public StatusFlag As Integer = 0
    Public DestinationSearchActive As Boolean = False
    Public DirectRegistration As Boolean = False
    Public AddressSearchMethod As String = ""
    Public VisitCount As Long = 0
    Public sLoadedDistanceItemPay As String = ""
    Public isAdditional As Boolean = False
    Public fLoadedAdditional As String = ""
    Public 멀티점포 As Boolean = False
    Public 본점번호 As String = ""
    Public gstr_현재서버명 As String = ""
    Public gTable_KEY As String = ""
    Public o8v2gIYlV2D As Boolean = False
    Public o0H2g5Ous1g As String = ""
    Public CurrentTask As String = ""
    Public DeliveryAreaNames As String = ""
    Public DbServerAddress As String = ""
    Public DbNetworkLibrary As String = ""
    Public 관리자정보 As String = ""
    Public G_ARP_SERVER As Boolean = False
    Public PermissionConfirmed As Integer = 0
    Public SelectedMenu As String = ""
    Public SettlementLoaded As Boolean = False
    Public RegionMode As Integer = 0
    Public PrintOption As Integer = 0
    Public ExportOption As Integer = 0
    Public ShowAllOption As Integer = 0
    Public AutoRefreshOption As Integer = 0
    Public ActiveOption As Integer = 0
    Public ExtraOption As Integer = 0
    Public DEF_String_유알엘주소 As String = ""
    Public FavoriteSortType As Integer = 0
    Public IsDetailOnlySelect As Boolean = False
    Public DistanceFareCode As Integer = 0
    Public FareAddValue As String = ""
    Public FareCalcMode As Integer = 0
    Public St_Work_User_Name As String = ""
    Public Kil_Monitoring_Kil_DRundriver_yn As Integer = 0
    Public d_Kil_Monitoring_Reserved_2_TIME As String = ""
    Public IsAdmin As Boolean = False
    Public IsOperator As Boolean = False
    Public up_x As Boolean = False
    Public up_code As String = ""
    Public loginCode As String = ""
    Public 상세보기연동 As Boolean = False
    Public g_Group_Sales_sw As Integer = 0
    Public g_sales_Sw_GPRS As Integer = 0
    Public g_sales_Sw_SIM As Integer = 0
    Public g_str_Sales_Group_concat2 As String = ""
    Public G_멀티 As Boolean = False
    Public G_AgentCodes As String = ""
    Public chgST As String = ""
    Public ResultMessageCode As String = ""
    Public ServerUser As String = ""
    Public DriverPhoneCount As Integer = 0
    Public RefreshRequested As Boolean = False
    Public CallDelaySetting As Integer = 0
    Public gn_전체지연_설정 As Integer = 0
    Public IsPartialSlipPending As Boolean = False
    Public UseCallDeduction As Boolean = False
    Public sound_off As Integer = 0
    Public sound_base_url As String = ""
    Public tray_popup_off As Integer = 0
    Public cht_push_change_tray_goup_cou_id As String = ""
    Public mine_dongbu As Boolean = False
    Public mouse_dp_dong As String = ""
    Public gblnUseSiGun As Boolean = False
    Public gstrSiGun As String = ""
    Public gstrDefaultSwitchValue As String = ""
    Public gstrDefaultSwitchInfo As String = ""
    Public I_app_구분 As Integer = 0
    Public g_선결제_저장금액 As Integer = 0
    Public b_확인안한구역있음 As Boolean = False
    Public I_지역선택상태 As Integer = 0
    Public I_선결제금액 As Integer = 0
    Public s_선택지역명 As String = ""
    Public I_상점콜요금 As String = ""
    Public I_거리요금구간설정 As Integer = 0
    Public UseExtraFilter As Boolean = False
    Public CompanyNumber As String = ""
    Public g_limit대리점 As Boolean = False
    Public DestinationInputMode As Integer = 0
    Public DeliveryAreaCount As Integer = 0
    Public DeliveryAreaEnabled As Boolean = False
    Public DeliveryAreaList As String = ""
    Public CardPaymentState As Integer = 0
    Public FeePlanType As Integer = 0
    Public DistanceFeeMode As Integer = 0
    Public ExtraChargeList As String = ""
    Public DeliveryAreas As String = ""
    Public AlertSoundEnabled As Integer = 0
    Public SoundBaseUrl As String = ""
    Public CodeExists As Boolean = False
    Public S_로그인_거리구간요금_설정 As String = ""
    Public l_로그인_담당지사기사_아이디 As Integer = 0
    Public I_로그인_현재콜비용처리방법 As Integer = 0
    Public L_로그인_약정기준금액 As Integer = 0
    Public FareInputMode As Integer = 0
    ''' <summary>
    ''' SelectedZoneNo is a Long and the storage behind g금액설정구역. A zone number set through that
    ''' property is read here unchanged.
    ''' </summary>
    Public SelectedZoneNo As Long = 0
    Public AreaMode As Integer = 0
    Public DeliveryAreaText As String = ""
    Public ApplySurcharge As Boolean = False
    Public gUnload_기사_가상계좌할당하기2021 As Boolean = False
    Public gVal_대리점제어운영자패스워드 As String = ""
    Public gVal_대리점제어관리자패스워드 As String = ""
    Public StateValue As String = ""
    Public MemoValue As String = ""
    Public gv_bUseCommission As Boolean = False
    Public gv_sBranchCode As String = ""
    Public 관리자여부 As Boolean = False
    Public CurrentModule As String = ""
    Public gb공통관리자변경정보 As Boolean = False
    Public StoreAddress As String = ""
    Public StoreAddressDetail As String = ""
    Public LoginUser As String = ""
    Public CurrentUserValue As String = ""
    Public AdminFlag As Integer = 0
    Public wd관리자여부 As Boolean = False
    Public Status1 As Integer = 0
    Public Status2 As Integer = 0
    Public NextCount As Integer = 0
    Public PtIndexText As String = ""
    Public PrId As String = ""
    Public ParentPrId As String = ""
    Public VersionNumber As Integer = 0
    Public PrintSetting As String = ""
    Public PrintFormat As String = ""
    Public RegKey As Integer = 0
    Public Nip As Integer = 0
    Public TPrid As String = ""
    Public OriginalVirtualPrid As Integer = 0
    Public OriginalUserIndex As Integer = 0
    Public PtId As Integer = 0
    Public RIdx As String = ""
    Public RegKeyF As Integer = 0
    Public BufGspsu As Integer = 0
    Public JoinDate As String = ""
    Public ServiceTelDate As String = ""
    Public PrIdUrl As String = ""
    Public NurPercent As String = ""
    Public Wgb As Integer = 0
    Public Bgb As Integer = 0
    Public WindowZ As Integer = 0
    Public MaxWidth As Integer = 0
    Public MaxHeight As Integer = 0
    Public PcCount As Integer = 0
    Public UseK As Integer = 0
    Public ParentCount As Integer = 0
    Public SpName As String = ""
    Public PgdCount As Integer = 0
    Public OptionValue As Integer = 0
    Public CompanyAddress As String = ""
    ''' <summary>
    ''' P_UrlTxt backs the NoticeText property, and U_Msg on the next line backs NoticeUrl. Each
    ''' property simply forwards to its own field.
    ''' </summary>
    Public P_UrlTxt As String = ""
    Public U_Msg As String = ""
    Public SettlementBaseAmount As String = ""
    Public RegularAmount As String = ""
    Public OtherAmount As String = ""
    Public OrderSettlementTotal As String = ""
    Public SettlementFreeIndex As Integer = 0
    Public DeductionAmount As String = ""
    Public SettlementTotal As String = ""
    Public SettlementExtra As String = ""
    Public OperatorId As String = ""
    Public MessageSent As Boolean = False
    Public MessageCount As Integer = 0
    Public sqlconnect_id As String = ""
    Public sqlconnect_pass As String = ""
    Public 일시_예약기능사용 As Integer = 0
    Public g_bEngineering As Boolean = False
    Public g_StorePassword As String = ""
    Public g_DealerPassword As String = ""
    Public g_StoreCode As String = ""
    Public TargetId As String = ""
    Public TargetName As String = ""
    Public StoreKindCode As String = ""
    Public 좌표_출동지_x As String = ""
    Public 좌표_출동지_y As String = ""
    Public g_내륙 As String = ""
    Public g_소속사 As Integer = 0
    Public g_전표번호 As Integer = 0
    Public LastErrorMessage As String = ""
    Public EditPermissionLevel As Integer = 0
    Public StatsCumulativePostpaid As Integer = 0
    Public StatsSharedCard As Integer = 0
    Public StatsVan As Integer = 0
    Public StatsAgency As Integer = 0
    Public StatsHometax As Integer = 0
    Public StatsConsignment As Integer = 0
    Public DefaultStoreCode As String = ""
    Public DefaultStoreName As String = ""
    Public SelectedCellText As String = ""
    Public SelectedDistanceText As String = ""
    Public AccountType As String = ""
    Public MapProviderMode As String = ""
    Public MapAreaPoints As String = ""
    Public BrokerTopicId As String = ""
    Public g_module As Integer = 0
    Public CurrentYear As Integer = 0
    Public D연결접속코드 As String = ""
    Public EnteredId As String = ""
    Public LicenseMismatch As Boolean = False
    ''' <summary>
    ''' 접수번호 starts as "" and is what the read-only LoginPassword property returns. Before the login
    ''' form assigns it, that property yields "".
    ''' </summary>
    Public 접수번호 As String = ""
    Public 대리점코드_stander As String = ""
    Public g_tempuser As String = ""
    Public DefaultSiteCode As String = ""
    Public IsActivated As Boolean = False
    Public SuspendFlag As Integer = 0
    Public DefaultLoginValue As String = ""
    Public 환경설정_대리점공유 As Integer = 0
    Public 환경설정_대리점DB As String = ""
    Public txt_주문결제위치_동 As String = ""
    Public txt_주문결제위치_전체주소 As String = ""
    Public gs위도Ret As String = ""
    Public gs경도Ret As String = ""
    Public gs주소참조 As String = ""
    Public MemberId As String = ""
    Public DealerFilter As String = ""
    Public OptionsHidden As Boolean = False
    Public IsClosing As Boolean = False
    Public MessageSending As Boolean = False
    Public StoreCount As Integer = 0
    Public PermissionLevel As Integer = 0
    Public PermissionEnabled As Integer = 0
    Public CurrentSerialNumber As Integer = 0
    Public CommonBusinessSelection As String = ""
    Public gstrCD As String = ""
    Public CardMerchantId As String = ""
    Public CardCustomerNo As Long = 0
    ''' <summary>
    ''' CardStoreName backs c_RecordName. CardOwnerName backs both c_AccountNumber and PhoneNumber2,
    ''' and CardPhone backs both c_CardNumber and PhoneNumber1. The CardNumber field further down is
    ''' not reached through any of those properties.
    ''' </summary>
    Public CardStoreName As String = ""
    Public CardOwnerName As String = ""
    Public CardPhone As String = ""
    Public CardProductName As String = ""
    Public CardNumber As String = ""
    Public CardExpiry As String = ""
    Public CardPaymentMethod As Integer = 0
    Public 대리점에서_주문_위치_변경해야_하나요 As Boolean = False
    Public 주문위치변경_상점코드 As Long = 0
    Public 주문위치변경_SMS_발송하기 As Boolean = False
    Public 주문위치변경_할증추가금액 As String = ""
    Public 주문위치변경_지역 As String = ""
    Public FIO_JuSO_BunHO2 As Integer = 0
    Public 기사님GPS_대기 As Integer = 0
    Public 이전_검색주소 As String = ""
    Public 선택_상점코드_정수 As Integer = 0
    Public 현재_사장님전화번호 As String = ""
    Public 지도선택_상태 As Integer = 0
    Public 대리점조회프로그램종류 As String = ""
    Public GetStringAfter As String = ""
    Public GetStartStringForReading As String = ""
    Public 기사님_메세지창_콜번호 As Long = 0
    Public frm_대리점_전화번호_확인_실행중 As String = ""
    Public frm_대리점_주소_확인_실행중 As String = ""
    Public BranchOfficeId As String = ""
    Public UseMyAddress As Boolean = False
    Public IsKeywordSelected As Boolean = False
    Public IsDongSettingLoading As Boolean = False
    Public PickupInfo As String = ""
    Public IsDirectSearch As Boolean = False
    Public ScreenScale As Integer = 0
    Public IsAdministrator As Boolean = False
    Public ManagerName As String = ""
    Public DistanceFareRangeSetting As String = ""
    Public DealerRegistrationNumber As Integer = 0
    Public MapSearchRequested As Boolean = False
    Public FareDisplayMode As Integer = 0
    Public IsTimeCheckPaused As Boolean = False
    Public ResultCount As Integer = 0
    Public flag_총판상점리스트_기사_리로드 As Integer = 0
    Public SelectedColumns As String = ""
    Public SendTab As String = ""
    Public AccountInfo As String = ""
    Public LastRecordNo As String = ""
    Public AgentTableUid As String = ""
    Public G_MDI_자투입_Lock As Boolean = False
    Public G_DB서버_시간차이 As Integer = 0
    Public G_LAUNCH_Enable As Boolean = False
    Public TitlePrefix As String = ""
    Public GroupStatus As String = ""
    Public gs_MainOrderNo As String = ""
    Public gs_MainOrderIndex As String = ""
    Public OrderIndex As String = ""
    Public RecordField1 As String = ""
    Public RecordField2 As String = ""
    Public RecordFieldNumber As Integer = 0
    Public EditMode As Boolean = False
    Public SlipNumber3 As Integer = 0
    Public SlipLongValue As Long = 0
    Public SlipText3 As String = ""
    Public SlipText4 As String = ""
    Public SlipText5 As String = ""
    Public PaymentNote As String = ""
    Public SuppressWarning As Integer = 0
    Public PrefixText As String = ""
    Public ShowPrefix As Boolean = False
    Public MessageMode As Integer = 0
    Public IP_MONTH As String = ""
    Public IP_MONTH_AUTO As Long = 0
    Public IP_MONTH_BASE As Integer = 0
    Public g_supperok As Boolean = False
    Public LineSelection As Integer = 0
    Public IsBranchFixed As Boolean = False
    Public FixedBranchName As String = ""
    Public UseSimpleView As Boolean = False
    Public AreaShortNames As String = ""
    Public 회원id As String = ""
    Public c_Ret_Found As Boolean = False
    Public c_Ret_ZipNo As String = ""
    Public c_Ret_Address As String = ""
    Public c_Paid_Month As String = ""
    Public c_Scheduled_Date As String = ""
    Public 사용가능_계좌번호기본_체크값_카운팅 As Integer = 0
    Public c_RegistrationNumber As String = ""
    Public c_ReceiptMode As Integer = 0
    Public c_BusinessNo As String = ""
    Public 공통_idx카드접수번호 As Long = 0
    Public SelectedRowText1 As String = ""
    Public SelectedRowText2 As String = ""
    Public SelectedRowText3 As String = ""
    Public SelectedMemo As String = ""
    Public SubsidyDialogConfirmed As Boolean = False
    Public IsCenterManager As Boolean = False
    Public AutoSaveSetting As Integer = 0
    Public g상점명 As String = ""
    Public g소속업체명 As String = ""
    Public 보안SystemUse As Boolean = False
    Public ChooseSaleKhg As String = ""
    Public DB_Pass As String = ""
    Public payManWon As String = ""
    Public isOverWr As Boolean = False
    Public addManWon2 As String = ""
    Public maxDist As Integer = 0
    Public addKMSet As Integer = 0
    Public addManWon As Integer = 0
    Public 대리점_패널티_미입력_콜완료금액_일마감 As String = ""
    Public 대리점_패널티_콜입력시_시간에따른금액증가율 As Integer = 0
    Public gs기본위도 As String = ""
    Public gs기본경도 As String = ""
    Public g중심종도 As String = ""
    Public g중심경도 As String = ""
    Public StateText1 As String = ""
    Public StateText2 As String = ""
    Public StateText3 As String = ""
    Public StateText4 As String = ""
    Public ShowCustomerName As Boolean = False
    Public CallerNumber As String = ""
    Public StoreMemo As String = ""
    Public n3Key As String = ""
    Public g_선택한_기사번호 As Integer = 0
    Public HeadOfficeCode As String = ""
    Public LoginDistributorName As String = ""
    Public b출금후잔액있을때만배정가능 As Boolean = False
    Public 할증요율모드 As Integer = 0
    Public 대리점최소잔액 As Long = 0
    Public BaejungType As Integer = 0
    Public selectedRowIndex As Integer = 0
    Public selectedDriverName As String = ""
    Public selectedAgentCode As String = ""
    Public 상점권한 As Boolean = False
    Public gb_지점_보임 As Boolean = False
    Public m_지점코드 As String = ""
    Public FreightUnchanged As String = ""
    Public FreightTypeField As String = ""
    Public FreightField As String = ""
    Public FreeFreightApplied As String = ""
    Public FreeFreightItemField As String = ""
    Public FreeFreightField As String = ""
    Public BatchSerialNo As String = ""
    Public AreaCode As String = ""
    Public global_DBPort As Integer = 0
    Public _lstr예약구분 As Integer = 0
    Public is_특수전좌_SMS As Boolean = False
    Public G_회사선택값 As Boolean = False
    Public 화면표시이름1 As String = ""
    Public 화면표시2 As String = ""
    Public 입력주소값 As String = ""
    Public 선택아파트명칭 As String = ""
    Public G_대리점_지번타운_번지_타입 As Boolean = False
    ''' <summary>
    ''' 선택된위도 is declared Integer, so a fractional coordinate loses its decimals. Under Option
    ''' Strict Off, 12.5 becomes 12 and 13.5 becomes 14, because VB rounds half to even. The other
    ''' coordinate fields are String and keep the digits.
    ''' </summary>
    Public 선택된위도 As Integer = 0
    Public PB_실행옵션_대리점CODE1 As Boolean = False
    Public PB_대리점콜리스트_아이콘 As Boolean = False
    Public P_설정_마커 As String = ""
    Public P_설정_서브마커 As String = ""
    Public P_관제그룹코드 As String = ""
    Public P_관제그룹명 As String = ""
    Public P_관제콜선택_콜정보 As String = ""
    Public G_공지전달표시 As Boolean = False
    Public G_NoteNumber As String = ""
    Public G_부가통신_거래처번호 As String = ""
    Public G_환산수량 As Long = 0
    Public G_기사명 As String = ""
    Public G_매출처 As String = ""
    Public G_출고지 As String = ""
    Public G_손실구분 As String = ""
    Public G_시작_날짜 As String = ""
    Public g_Login_ID As String = ""
    Public WaitingCallBonusAmount As String = ""
    Public SelectedDealerIndex As Integer = 0
    Public 단위거리금액 As Integer = 0
    Public 총거리구간금액 As Integer = 0
    Public 기타금액 As Long = 0
    Public g_콜수신_처리_금지_시행여부 As Integer = 0
    Public PhoneLookupCount As Integer = 0
    Public RegionNameList As String = ""
    Public AdminDongConversion As Integer = 0
    Public MapZoomLevel As Long = 0
    Public PolygonXmlPosting As Integer = 0
    Public PolygonLeft As String = ""
    Public PolygonTop As String = ""
    Public PolygonRight As String = ""
    Public BrandName As String = ""
    Public InstallLocation As String = ""
    Public OrderTalkEnabled As String = ""
    Public tag_number As String = ""
    Public SQLAaccount As String = ""
    Public SQLApass As String = ""
    Public 위치 As String = ""
    Public DriverIdExists As Boolean = False
    Public kDaumSearchValChoice As Integer = 0
    Public sCenterLat As String = ""
    Public sCenterLng As String = ""
    Public sZoom As String = ""
    Public iDefaultZoomLevel As Integer = 0
    Public gblnChange As Boolean = False
    Public 전표읽기모드 As Integer = 0
    Public 대리점일때_공지수 As Integer = 0
    Public 지사코드 As String = ""
    Public B_화면암호_설정체크 As Boolean = False
    Public L_로그인_개인_코드 As Long = 0
    Public 환경설정값_추가화면크기적용 As String = ""
    Public 환경설정값_보고전송방향 As Integer = 0
    Public 환경설정값_날씨별물량표시 As Integer = 0
    Public 환경설정값_복합주문표시종류20240813 As Integer = 0
    Public 환경설정값_고객전화번호_치환 As String = ""
    Public 환경설정값_콜수신동작차수 As Integer = 0
    Public 환경설정값_접수전거리거부 As Integer = 0
    Public 환경설정값_취소문자설정 As Integer = 0
    Public 환경설정값_매출문자설정 As Integer = 0
    Public 업무구분대화상자 As Integer = 0
    Public 전회택시주소 As String = ""
    Public 전회택시화물관련구분 As String = ""
    Public 전회택시전화번호 As String = ""
    Public 전표전체읽기취소신호 As Boolean = False
    Public g회사번호 As String = ""
    Public gs지점암호 As String = ""
    Public gs관리자암호 As String = ""
    Public MemoCheck As Boolean = False
    Public ItemCode As String = ""
    Public ItemQuantity As String = ""
    Public ItemAmount As String = ""
    Public ItemDiscount As String = ""
    Public ItemTotal As String = ""
    Public ItemExtra As String = ""
    Public SerialNumber As String = ""
    Public IsEntryMode As Boolean = False
    Public IsSubAgency As Boolean = False
    Public ParentAgencyId As String = ""
    Public AgencyNumber As String = ""
    Public ShopState As Integer = 0
    Public ShopSubState As Integer = 0
    Public ShopFlag As Integer = 0
    Public ShopMessage As String = ""
    Public DeliveryRadius As Integer = 0
    Public ShopAddress As String = ""
    Public ShopCodeText As Integer = 0
    Public M_dbl_Seleted_Company_Mem_No As String = ""
    Public gb_LastActivation As Boolean = False
    Public gb_IsManager As Boolean = False
    Public Center_Lat As String = ""
    Public Center_Lng As String = ""
    Public selectedCarNumber As String = ""
    Public dispatcherCode As String = ""
    Public G_거래처번호 As String = ""
    Public G_로봇번호 As String = ""
    Public NotifyFlag As Integer = 0
    Public ActiveFlag As Integer = 0
    Public UserPermissionEnabled As Integer = 0
    Public CommonAdminPassword As String = ""
    Public 강제배차설정여부 As Boolean = False
    Public bb_search_arrange As Boolean = False
    Public S_search_arrange As String = ""
    Public g_폼활성홧된번호 As String = ""
    Public sqlPassword As String = ""
    Public BalanceCheckMode As Integer = 0
    Public gBool_전체권한 As Boolean = False
    Public CenterName As String = ""
    Public IsAccountRegistered As Boolean = False
    Public AccountName As String = ""
    Public ConnectionCount As Integer = 0
    Public 관제묶음콜_화면에보여진_조회중 As Boolean = False
    Public 지도중심_X As String = ""
    Public 지도중심_Y As String = ""
    Public U_Sangho_GW As String = ""
    Public shipDateText As String = ""
    Public reservedQuantity As Integer = 0
    Public extraText3 As String = ""
    Public My_StoreCode_Login_List As String = ""
    Public SitePrefix As String = ""
    Public SI_start_일자 As String = ""
    Public g_is_emp_대리점 As Boolean = False
    Public g_emp_dae As String = ""
    Public G_Check_Internet_MAP_temp As Integer = 0
    Public G_변환중_lng As String = ""
    Public G_변환중_lat As String = ""
    Public G_변환중_zoomLevel As String = ""
    Public MapInt As Integer = 0
    Public y_관리자사용 As Boolean = False
    Public i_기사대기상태 As Integer = 0
    Public i_기사현금콜_배제_20201108 As Integer = 0
    Public i_장거리건수제한설정사용 As Integer = 0
    Public g_운임정산_사용 As Boolean = False
    Public i_광고사용_0_사용_1_사용불가 As Integer = 0
    Public i_총판_0_통계_콜사용차단 As Integer = 0
    Public i_콜화면제한거리 As Integer = 0
    Public endDaySetting As Integer = 0
    Public overtimeSetting As Integer = 0
    Public nightShiftSetting As Integer = 0
    Public rankSetting As Integer = 0
    Public articleFilterSetting As Integer = 0
    Public nightModeSetting As Integer = 0
    Public weekendModeSetting As Integer = 0
    Public branchSetting As Integer = 0
    Public dispatchRejectSetting As Integer = 0
    Public s_지역조회쿼리 As String = ""
    Public ChannelNo As String = ""
    Public adminGrade As Integer = 0
    Public dealCashLocked As Boolean = False
    Public isReceivingNow As Boolean = False
    Public mobileCopyMode As Integer = 0
    Public CurrentUserCode As String = ""
    Public IsShuttingDown As Boolean = False
    Public 기본운영회사코드 As String = ""
    Public 그룹전표표시 As Boolean = False
    Public 전표묶음콜문서 As Boolean = False
    Public 리스트값확인여부 As Boolean = False
    Public DestinationEntryMode As Integer = 0
    Public WaypointFee As Long = 0
    Public DistanceFareCustomerNo As Integer = 0
    Public DistanceFareDongSelectable As Boolean = False
    Public SubProcessName As String = ""
    Public SubProcessPath As String = ""
    Public IsReady As Boolean = False
    Public PcCode As String = ""
    Public slipCategory As String = ""
    ''' <summary>
    ''' basicFare here and BaseFare earlier are distinct Long fields, since their names differ in
    ''' letters and not only in case. Setting one does not change the other.
    ''' </summary>
    Public basicFare As Long = 0
    Public billedTotal As String = ""
    Public slipTotal As String = ""
    Public totalAmount As String = ""
    Public dispatchDateValue As Integer = 0
    Public StatusMessage As String = ""
    Public AltMode As Boolean = False
    Public LcdEnabled As Boolean = False
    Public CounterEnabled As Boolean = False
    Public IsInternetMode As Boolean = False
    Public ReservationRequested As Boolean = False
    Public 관리자로그인 As Boolean = False
    Public AddressSearchText As String = ""
    Public UseJibunSearch As Boolean = False
    Public StoreIndex As Long = 0
    Public ScreenDpi As Integer = 0
    Public IsHeaderVisible As Boolean = False
    Public ContractFilePath As String = ""
    Public ContractFileName As String = ""
    Public IsHeadOfficeUser As Integer = 0
    Public IsBranchUser As Integer = 0
    Public IsDealerUser As Integer = 0
    Public LoginFlag As Integer = 0
    Public LoginOption As Integer = 0
    Public SessionValue1 As String = ""
    Public SessionValue2 As String = ""
    Public AgencyFeeEnabled As Boolean = False
    Public DistanceRangeValid As Boolean = False
    Public DepositCheckMode As Integer = 0
    Public BlockOnShortBalance As Boolean = False
    Public CashCheckMode As Integer = 0
    Public CardReceiptType As Integer = 0
    Public UsageBalance As Integer = 0
    Public IsStoreUser As Boolean = False
    Public 퀵전화번호_2024 As String = ""
    Public 기사명으로검색 As Boolean = False
    Public 잔여콜조회중 As Boolean = False
    Public g_business_namex As String = ""
    Public g_CURRENT_OFFICEy As String = ""
    Public g_DealerOption As Integer = 0
    Public g_SIBS_DBGD As String = ""
    Public ChargeType As Integer = 0
    Public ShopArea As String = ""
    Public ShopPhone As String = ""
    Public 추가기사테이블태그_mri As Boolean = False
    Public 추가기사테이블태그_fsh As Boolean = False
    Public trans_대리점인덱스명 As String = ""
    Public trans_추가배정금 As Long = 0
    Public 추가기사찾은행 As Integer = 0
    Public 추가최대행수 As Integer = 0
    Public FilterText As String = ""
    Public SenderName As String = ""
    Public ReceiverName As String = ""
    Public CmdTicker As Integer = 0
    Public TotalCount As Integer = 0
    Public DoneCount As Integer = 0
    Public SkipCount As Integer = 0
    Public StatusText As String = ""
    Public SettingValue As String = ""
    Public ShiftCount As Integer = 0
    Public OwnerName As String = ""
    Public RateText As String = ""
    Public CodeText As String = ""
    Public LimitLevel As Integer = 0
    Public swp2Ng4XDBG As Boolean = False
    Public QZJ23f3vkOe As String = ""
    Public Fnm2yRp16YG As String = ""
    Public pf0236S5yGm As String = ""
    Public aSm230ij6XT As Integer = 0
    Public cyi23A4BPvx As Integer = 0
    Public SWo2N76G8y0 As Integer = 0
    Public dmR23qNZpqX As String = ""
    Public aVU23KNFYAU As Integer = 0
    Public xsY2NU9GOT7 As Integer = 0
    Public MbO2hcT7b8j As Integer = 0
    Public KLf2hOBVviI As Integer = 0
    Public mQ22WITLVBO As Integer = 0
    Public XJC2LksvoAn As Integer = 0
    Public ag92gZVFbvg As String = ""
    Public rIX2WCYPYHV As Integer = 0
    Public f5Q2WM0AclL As String = ""
    Public uUc2LvpcAZL As String = ""
    Public MPt2LXwTnI7 As String = ""
    Public NZe2LHs0xZ9 As String = ""
    Public Q4o2L6KadOj As Integer = 0
    Public iTl2yY1J6Z0 As Integer = 0
    Public k702NFZhCc5 As Integer = 0
    Public ywc2yGRFxte As String = ""
    Public urY2ytCMewG As String = ""
    Public uMe2yLfgGPm As Integer = 0
    Public Rxr2gM4EYDN As String = ""
    Public rwk2gsJ1wBD As Integer = 0
    Public qU22goH7BCR As Integer = 0
    Public oEj2giU5CDY As Integer = 0
    Public WcC2gBwnBuI As Integer = 0
    Public Tu62gaZQ9kA As String = ""
    Public n0J2gnMqtKm As Integer = 0
    Public CtC2g0V87jV As Integer = 0
    Public BdY28YrhuAe As Integer = 0
    Public ngW2g6yxT9M As Integer = 0
    Public vvU2gkXq7DC As String = ""
    Public oqS2gfAylho As Integer = 0
    Public pg22geVqmKL As Integer = 0
    Public aAY2grc9oZQ As Integer = 0
    Public CN42gSrCXoD As Integer = 0
    Public GrR2dwIIljV As String = ""
    Public wh62dDySW0b As Integer = 0
    Public zFo2dlHltnN As Integer = 0
    Public l8V2dtyhkau As Integer = 0
    Public q8U2dU5RJrE As Integer = 0
    Public oV22diIQlMN As Integer = 0
    Public ILG2hpuDnWE As Integer = 0
    Public s5g2hW9TCSi As Integer = 0
    Public vgy2h3xE2G1 As String = ""
    Public aIu2hQ7LX1N As Integer = 0
    Public x0A28wtJrjb As Integer = 0
    Public jaf28lVkLon As Integer = 0
    Public aE028GN7GrR As Integer = 0
    Public qef289V7DEW As Integer = 0
    Public alY28EfBB86 As Integer = 0
    Public Fqr28d8yRfu As Integer = 0
    Public I9f28hKJIdD As Integer = 0
    Public Gis288FyWcj As Integer = 0
    Public Qtp2g1cJ2Mo As Integer = 0
    Public YMR286Td6nP As Integer = 0
    Public m8228bAO09e As Integer = 0
    Public w8928P1ybax As Integer = 0
    Public oSj285UcE0k As Integer = 0
    Public fBT28IZg6De As Integer = 0
    Public q5O28CkPdPU As Integer = 0
    Public au02szCqNuk As Integer = 0
    Public Eib2qm8rmU9 As Integer = 0
    Public MUH2qpIEig3 As Integer = 0
    Public MNN2q4BO61E As Integer = 0
    Public pry2s4f9OoR As Integer = 0
    Public Xic2spbGLBH As Integer = 0
    Public oJV28M08Cmm As Integer = 0
    Public aL028UeZdTR As Integer = 0
    Public o4628iwTiKr As Integer = 0
    Public QLV28Hu22Dx As Integer = 0
    Public sLY28OKH8Ew As Integer = 0
    Public JEe2hLpV41C As Integer = 0
    Public AOW2smDSadY As Integer = 0
    Public SCg2sDka7sX As Integer = 0
    Public r5Y2s2LPvFi As Integer = 0
    Public Eqi2hUjMw4u As Integer = 0
    Public w9c2LjrqEq6 As Integer = 0
    Public eZS2gwYyEVA As String = ""
    Public NfZ2sWQCRXr As Boolean = False
    Public Txf2s3sJmgB As String = ""
    Public SecondaryLevel As Integer = 0
    Public TertiaryLevel As Integer = 0
    Public ErrorCount As Integer = 0
    Public ErrorSetting As String = ""
    Public Statistic4 As Integer = 0
    Public StatisticText1 As String = ""
    Public Statistic5 As Integer = 0
    Public Statistic6 As Integer = 0
    Public StatisticText2 As String = ""
    Public RecordKey As String = ""
    Public DisplayText As String = ""
    Public ExtraInfo As String = ""
    Public Description As String = ""
    Public UpdateTime As Integer = 0
    Public SingleLotID As String = ""
    Public SingleProductID As String = ""
    Public ProgramID As String = ""
    Public FChargeGap As Integer = 0
    Public CurrProgressBar As Integer = 0
    Public MedTime As String = ""
    Public ChargeTime As Integer = 0
    Public DrugCount As Integer = 0
    Public Cover As Integer = 0
    Public ProductKind As Integer = 0
    Public AlertMessage As String = ""
    Public RecipeDate As String = ""
    Public MedicAuthCode As String = ""
    Public MedicPatientHistory As String = ""
    Public P_ori_sign As String = ""
    Public MedicOrderBegin As Integer = 0
    Public CurrentMessageId As Long = 0
    Public StartDate As Integer = 0
    Public EndDate As Integer = 0
    Public PeriodRecordId As Integer = 0
    Public SettingsStatus As Integer = 0
    Public SettingsMessage As String = ""
    Public Position As String = ""
    Public SubWorkUnit As String = ""
    Public FileUrl As String = ""
    Public DocumentId As Integer = 0
    Public WeighFlag As Boolean = False
    Public WorkUnitId As String = ""
    Public DocumentRecordId As Integer = 0
    Public SourceId As String = ""
    Public AreaId As String = ""
    Public StaffIDNo As Long = 0
    Public StockIDNo As String = ""
    Public ResetCounter1 As Integer = 0
    Public ResetCounter2 As Integer = 0
    Public ResetCounter4 As Integer = 0
    Public StartTime As String = ""
    Public AutoExtendDuration As String = ""
    Public FromAppFlag As Integer = 0
    Public ConferenceDescription As String = ""
    Public ConferenceEnabled As String = ""
    Public EventFrom As Integer = 0
    Public EventBusinessUnit As Integer = 0
    Public EventOwner As String = ""
    Public ConferenceRoom As Integer = 0
    Public CfT2Unit As Integer = 0
    Public EmailWeek As Integer = 0
    Public TimeZone As String = ""
    Public TempServerId As String = ""
    Public TempMeetingId As String = ""
    Public ConfirmBooking As Integer = 0
    Public HeaderDisplay As Integer = 0
    Public AlertTimeout As Integer = 0
    Public RoomUpdateTimeout As Integer = 0
    Public CsvTimeout As Integer = 0
    Public EmailSetting As Integer = 0
    Public UnlockExternal As Integer = 0
    Public ShowInviteLink As Integer = 0
    Public NotifySchedule As Integer = 0
    Public EventColor As String = ""
    Public ConfigValue2 As Integer = 0
    Public ConfigValue3 As Integer = 0
    Public ConfigValue4 As Integer = 0
    Public ConfigValue5 As Integer = 0
    Public ConfigValue6 As Integer = 0
    Public ConfigValue7 As Integer = 0
    Public ConfigValue8 As Integer = 0
    Public ConfigValue9 As Integer = 0
    Public ConfigValue10 As Integer = 0
    Public ConfigValue11 As Integer = 0
    Public ConfigValue12 As Integer = 0
    Public ConfigValue13 As Integer = 0
    Public ConfigValue14 As Integer = 0
    Public ConfigValue15 As Integer = 0
    Public PortStyleValue As Integer = 0
    Public ItemCommentValue As Integer = 0
    Public ModelCode As String = ""
    Public WxTillQty As Integer = 0
    Public Asc51Qty As Integer = 0
    Public Qty4460053 As Integer = 0
    Public Qty4470055 As Integer = 0
    Public Qty4470059 As Integer = 0
    Public Qty4470084 As Integer = 0
    Public Qty4470087 As Integer = 0
    Public Qty4470085 As Integer = 0
    Public Qty4470090 As Integer = 0
    Public Qty4480028 As Integer = 0
    Public RecordNumber As Long = 0
    Public RecordDescription As String = ""
    Public FilterByCategory As Boolean = False
    Public loadState As Integer = 0
    Public settingText01 As String = ""
    Public settingText02 As String = ""
    Public settingText03 As String = ""
    Public settingLong01 As Long = 0
    Public settingNumber01 As Integer = 0
    Public settingNumber02 As Integer = 0
    Public settingText04 As String = ""
    Public settingLong02 As Long = 0
    Public settingNumber04 As Integer = 0
    Public settingNumber05 As Integer = 0
    Public settingNumber06 As Integer = 0
    Public settingNumber07 As Integer = 0
    Public settingNumber08 As Integer = 0
    Public settingText05 As String = ""
    Public settingNumber09 As Integer = 0
    Public settingText06 As String = ""
    Public settingText08 As String = ""
    Public settingText09 As String = ""
    Public settingText10 As String = ""
    Public settingNumber10 As Integer = 0
    Public settingNumber11 As Integer = 0
    Public settingNumber12 As Integer = 0
    Public settingText11 As String = ""
    Public settingText12 As String = ""
    Public settingNumber13 As Integer = 0
    Public settingText13 As String = ""
    Public settingNumber14 As Integer = 0
    Public settingNumber15 As Integer = 0
    Public settingNumber16 As Integer = 0
    Public settingNumber17 As Integer = 0
    Public settingText14 As String = ""
    Public settingNumber18 As Integer = 0
    Public settingNumber19 As Integer = 0
    Public settingNumber20 As Integer = 0
    Public settingNumber21 As Integer = 0
    Public settingText15 As String = ""
    Public settingNumber22 As Integer = 0
    Public settingNumber23 As Integer = 0
    Public settingNumber24 As Integer = 0
    Public settingNumber25 As Integer = 0
    Public settingText16 As String = ""
    Public settingNumber26 As Integer = 0
    Public settingNumber27 As Integer = 0
    Public settingNumber28 As Integer = 0
    Public settingNumber29 As Integer = 0
    Public settingNumber30 As Integer = 0
    Public settingNumber31 As Integer = 0
    Public settingNumber32 As Integer = 0
    Public settingText17 As String = ""
    Public settingNumber33 As Integer = 0
    Public settingNumber34 As Integer = 0
    Public settingNumber35 As Integer = 0
    Public settingNumber36 As Integer = 0
    Public settingNumber37 As Integer = 0
    Public settingNumber38 As Integer = 0
    Public settingNumber39 As Integer = 0
    Public settingLong03 As Long = 0
    Public settingNumber40 As Integer = 0
    Public settingNumber41 As Integer = 0
    Public settingNumber42 As Integer = 0
    Public settingNumber43 As Integer = 0
    Public settingNumber44 As Integer = 0
    Public settingNumber45 As Integer = 0
    Public settingNumber46 As Integer = 0
    Public settingNumber47 As Integer = 0
    Public settingNumber48 As Integer = 0
    Public settingNumber49 As Integer = 0
    Public settingNumber50 As Integer = 0
    Public settingNumber51 As Integer = 0
    Public settingNumber52 As Integer = 0
    Public settingNumber53 As Integer = 0
    Public settingNumber54 As Integer = 0
    Public settingNumber55 As Integer = 0
    Public settingNumber56 As Integer = 0
    Public settingNumber57 As Integer = 0
    Public settingNumber58 As Integer = 0
    Public settingNumber59 As Integer = 0
    Public settingNumber60 As Integer = 0
    Public settingNumber61 As Integer = 0
    Public settingNumber62 As Integer = 0
    Public settingNumber63 As Integer = 0
    Public currentIndex As Integer = 0
    Public currentText As String = ""
    Public StationMode As Integer = 0
    Public SettingValue7 As Integer = 0
    Public UsageField1 As String = ""
    Public UsageField2 As String = ""
    Public UsageField3 As String = ""
    Public UsageField4 As String = ""
    Public UsageField5 As String = ""
    Public UsageField6 As String = ""
    Public UsageField7 As String = ""
    Public UsageField8 As String = ""
    Public UsageField9 As String = ""
    Public UsageField10 As String = ""
    Public g_i지점ID As Integer = 0
    Public bql As String = ""
    Public gVs200TypeChk As Integer = 0
    Public g_선택된갯수 As Integer = 0
    Public g_대표노드신규전송 As Integer = 0
    Public gb_대표기사 As Integer = 0
    Public gb_대표노드 As Boolean = False
    Public g_대표노드암호 As String = ""
    Public g_대리점노드암호 As String = ""
    Public g_차단암호 As String = ""
    Public g_대표코드 As String = ""
    Public g_자동작동신규 As Integer = 0
    Public g서버포트번호 As Integer = 0
    Public g_추가조건사용 As Boolean = False
    Public g_추가조건 As String = ""
    Public gstrUsing_Centers_GisaBoard As String = ""
    Public gCoopMode As Boolean = False
    Public gintAuthorizationCode As Long = 0
    Public g_기사목록순번설정 As Integer = 0
    Public g_기사배달시간변경됨 As Boolean = False
    Public g_상점충전사용 As Integer = 0
    Public g_로그인암호저장사용여부 As Integer = 0
    Public g_DB_포트번호 As Integer = 0
    Public g_DB_IP주소 As String = ""
    Public g_DB_PWD As String = ""
    Public g_DB_SCHEME As String = ""
    Public g_DB_CurrentDataBase As String = ""
    Public gF_대리점위치지정 As Boolean = False
    Public 진행상황 As String = ""
    Public g_int As Integer = 0
    Public g_SUBUSE As Boolean = False
    Public g_ID_SIL_AUTH As Boolean = False
    Public G_b본사여부 As Boolean = False
    Public G_i업무수준 As Integer = 0
    Public G_이용약관_선택항목 As Integer = 0
    Public gc_str_Msg_Manager_Cd As String = ""
    ''' <summary>
    ''' Names that frm_금액입력하기 writes and its callers (the order screens) read for the amount it
    ''' takes and whether it was cancelled; and names that frm_카드접수_KCP_CALL25 and
    ''' frm_카드접수_KS_NET_CALL25 read for the store's address, phone and mobile phone that store
    ''' management sets before opening them: one value each.
    ''' </summary>
    Public Property InputAmount As Long
        Get
            ' InputAmount has no storage of its own. It reads and writes EnteredAmount directly,
            ' so it and I_CP_콜수제한 return the same number at all times.
            Return EnteredAmount
        End Get
        Set(ByVal value As Long)
            EnteredAmount = value
        End Set
    End Property
    ''' <summary>
    ''' I_CP_콜수제한 shares EnteredAmount with InputAmount, so a call-count limit and an entered amount
    ''' overwrite each other. For example, after InputAmount = 5000 and then I_CP_콜수제한 = 30,
    ''' InputAmount reads 30.
    ''' </summary>
    Public Property I_CP_콜수제한 As Long
        Get
            Return EnteredAmount
        End Get
        Set(ByVal value As Long)
            EnteredAmount = value
        End Set
    End Property
    ''' <summary>
    ''' b_CP_콜제한유무 is AmountInputCancelled under another name. Setting it also sets the cancel flag
    ''' that the amount dialog's callers read.
    ''' </summary>
    Public Property b_CP_콜제한유무 As Boolean
        Get
            Return AmountInputCancelled
        End Get
        Set(ByVal value As Boolean)
            AmountInputCancelled = value
        End Set
    End Property
    Public Property c_RecordName As String
        Get
            ' c_RecordName forwards to CardStoreName with no conversion, so a Nothing stored
            ' through it stays Nothing.
            Return CardStoreName
        End Get
        Set(ByVal value As String)
            CardStoreName = value
        End Set
    End Property
    Public Property c_CardNumber As String
        Get
            ' c_CardNumber reads and writes CardPhone, not the CardNumber field. PhoneNumber1 uses
            ' the same field, so after c_CardNumber = "X", PhoneNumber1 returns "X".
            Return CardPhone
        End Get
        Set(ByVal value As String)
            CardPhone = value
        End Set
    End Property
    Public Property c_AccountNumber As String
        Get
            ' c_AccountNumber stores in CardOwnerName, the same field as PhoneNumber2. The
            ' AccountNumber and 계좌번호 fields are left untouched by it.
            Return CardOwnerName
        End Get
        Set(ByVal value As String)
            CardOwnerName = value
        End Set
    End Property
    Public Property PhoneNumber1 As String
        Get
            ' PhoneNumber1 and c_CardNumber are two names for CardPhone. Writing either one
            ' replaces the text the other returns.
            Return CardPhone
        End Get
        Set(ByVal value As String)
            CardPhone = value
        End Set
    End Property
    Public Property PhoneNumber2 As String
        Get
            ' PhoneNumber2 and c_AccountNumber are two names for CardOwnerName, so a value given
            ' to one is the value of both.
            Return CardOwnerName
        End Get
        Set(ByVal value As String)
            CardOwnerName = value
        End Set
    End Property
    ''' <summary>
    ''' Names that frm_도착시간변경 and Frm_구역요금_변경 read and write for the values their callers pass
    ''' under other names: one value each.
    ''' </summary>
    Public Property 원래시간Min As Integer
        Get
            ' 원래시간Min stores minutes in the Integer gr_gijunshi with no check, so a negative or
            ' very large minute count passes through unchanged.
            Return gr_gijunshi
        End Get
        Set(ByVal value As Integer)
            gr_gijunshi = value
        End Set
    End Property
    Public Property 조절시간Min As Integer
        Get
            ' 조절시간Min forwards to gr_OKNo. A caller writing the adjusted minutes and the dialog
            ' reading them share this one Integer.
            Return gr_OKNo
        End Get
        Set(ByVal value As Integer)
            gr_OKNo = value
        End Set
    End Property
    Public Property 도착예정시간 As Date
        Get
            ' 도착예정시간 is typed Date over the DateTime field gr_BaseTime. These are one type, so no
            ' conversion happens, and an unset value reads back as Date.MinValue.
            Return gr_BaseTime
        End Get
        Set(ByVal value As Date)
            gr_BaseTime = value
        End Set
    End Property
    Public Property 변경된도착시간확인 As Boolean
        Get
            ' 변경된도착시간확인 forwards to check_JACHA. A True left from an earlier arrival-time change
            ' stays until cleared.
            Return check_JACHA
        End Get
        Set(ByVal value As Boolean)
            check_JACHA = value
        End Set
    End Property
    Public Property g금액설정구역 As Long
        Get
            ' g금액설정구역 forwards to SelectedZoneNo. The Long zone number is stored and returned as
            ' is.
            Return SelectedZoneNo
        End Get
        Set(ByVal value As Long)
            SelectedZoneNo = value
        End Set
    End Property
    Public Property g금액설정금액 As Long
        Get
            ' g금액설정금액 and m_SelectItem_Column share SelectedFare. After g금액설정금액 = 3500,
            ' m_SelectItem_Column reads 3500, and after m_SelectItem_Column = 2, the fare reads 2.
            Return SelectedFare
        End Get
        Set(ByVal value As Long)
            SelectedFare = value
        End Set
    End Property
    Public Property g금액설정선택 As Boolean
        Get
            ' g금액설정선택 and chk_report_SelectedItem share PolygonModified, so setting either flag
            ' sets both.
            Return PolygonModified
        End Get
        Set(ByVal value As Boolean)
            PolygonModified = value
        End Set
    End Property
    Public Property m_SelectItem_Column As Long
        Get
            Return SelectedFare
        End Get
        Set(ByVal value As Long)
            SelectedFare = value
        End Set
    End Property
    Public Property chk_report_SelectedItem As Boolean
        Get
            Return PolygonModified
        End Get
        Set(ByVal value As Boolean)
            PolygonModified = value
        End Set
    End Property
    ''' <summary>
    ''' The rename dialogs (frm_기사_이름_변경, frm_대리점_이름_변경) and the login's settings read hand their
    ''' results to the callers, and the dealer rename dialog gets the dealer's name, under these
    ''' names: one value each.
    ''' </summary>
    Public Property G_기사_변경여부 As Boolean
        Get
            ' G_기사_변경여부 forwards to is_return_Master, the same field as 변경버튼클릭여부 further down.
            Return is_return_Master
        End Get
        Set(ByVal value As Boolean)
            is_return_Master = value
        End Set
    End Property
    Public Property G_기사_변경옵션 As Integer
        Get
            ' G_기사_변경옵션 forwards to is_return_Mode, shared with 기사_변경_반영사항.
            Return is_return_Mode
        End Get
        Set(ByVal value As Integer)
            is_return_Mode = value
        End Set
    End Property
    Public Property G_프로그램_찾아올_기사_이름 As String
        Get
            ' G_프로그램_찾아올_기사_이름 forwards to strWork_Name, shared with 선택된_기사_번호.
            Return strWork_Name
        End Get
        Set(ByVal value As String)
            strWork_Name = value
        End Set
    End Property
    Public Property RenameConfirmed As Boolean
        Get
            ' RenameConfirmed forwards to NameChanged, so the caller's check reads exactly what
            ' the rename dialog wrote.
            Return NameChanged
        End Get
        Set(ByVal value As Boolean)
            NameChanged = value
        End Set
    End Property
    Public Property RenameDealerName As String
        Get
            ' RenameDealerName returns 대리점명 live, so a rename written through it is what 대리점명
            ' holds afterwards.
            Return 대리점명
        End Get
        Set(ByVal value As String)
            대리점명 = value
        End Set
    End Property
    Public Property ApprovalState As Integer
        Get
            ' ApprovalState forwards to DealerState with no mapping of values.
            Return DealerState
        End Get
        Set(ByVal value As Integer)
            DealerState = value
        End Set
    End Property
    Public Property settingsLoaded As Integer
        Get
            ' settingsLoaded returns 1 when IsConnected is True and 0 otherwise. This differs from
            ' a plain CInt(True), which gives -1, so a test settingsLoaded = 1 works as expected.
            Return If(IsConnected, 1, 0)
        End Get
        Set(ByVal value As Integer)
            ' Any non-zero value counts as True. Writing 5 or -3 makes IsConnected True, and
            ' settingsLoaded then reads back 1, not the value written. Writing 0 makes it False.
            IsConnected = (value <> 0)
        End Set
    End Property
    ''' <summary>
    ''' The notice-link window (FRM_0_Url공지전달) reads the link and title that the main screen hands it.
    ''' </summary>
    Public Property NoticeUrl As String
        Get
            ' NoticeUrl forwards to U_Msg. Whatever the main screen leaves there is what the
            ' notice-link window reads when it opens.
            Return U_Msg
        End Get
        Set(ByVal value As String)
            U_Msg = value
        End Set
    End Property
    Public Property NoticeText As String
        Get
            ' NoticeText forwards to P_UrlTxt, paired with NoticeUrl but stored separately.
            Return P_UrlTxt
        End Get
        Set(ByVal value As String)
            P_UrlTxt = value
        End Set
    End Property
    ''' <summary>
    ''' Every screen that asks for a password clears one of these names, shows frm_사용자암호입력 and compares
    ''' the name with the stored password: the dialog hands the typed text on as 작업암호, one value under all names.
    ''' </summary>
    Public Property EnteredPassword As String
        Get
            ' All fourteen password-input names return this one field. So 암호값 = "" also makes
            ' gb_PW and InputPassword read "", and text typed under one name is seen under all of
            ' them.
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    ''' <summary>
    ''' g_gVkeyCode, like each of the password-input names that follow, holds no separate value.
    ''' Every getter returns 작업암호 and every setter replaces it.
    ''' </summary>
    Public Property g_gVkeyCode As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property gl_flag_str As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property m_화면암호 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property gVal_입력패스워드 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property 사용자암호 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property s_암호로사용되는_동이름 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property 암호값 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property gs입력암호 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property PasswordInput As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property 암호 As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property gb_PW As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property G_sSecurityPassword As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    Public Property InputPassword As String
        Get
            Return 작업암호
        End Get
        Set(ByVal value As String)
            작업암호 = value
        End Set
    End Property
    ''' <summary>
    ''' The store-name change dialog (frm_상호변경) and the driver-name dialog (frm_기사_이름_변경) hand their
    ''' results to the callers under these names: one value each.
    ''' </summary>
    Public Property ChangeConfirmed As Boolean
        Get
            ' ChangeConfirmed forwards to 사용자_변경여부. A True from one change dialog stays until the
            ' caller resets it.
            Return 사용자_변경여부
        End Get
        Set(ByVal value As Boolean)
            사용자_변경여부 = value
        End Set
    End Property
    Public Property ChangeMode As Integer
        Get
            ' ChangeMode forwards to the Integer 결과메세지 with no mapping, so the dialog's result
            ' code reaches the caller as is.
            Return 결과메세지
        End Get
        Set(ByVal value As Integer)
            결과메세지 = value
        End Set
    End Property
    Public Property NameBeforeChange As String
        Get
            ' NameBeforeChange forwards to 업체명, so the name the store-name dialog starts from is
            ' whatever that field holds when the dialog opens.
            Return 업체명
        End Get
        Set(ByVal value As String)
            업체명 = value
        End Set
    End Property
    Public Property 변경버튼클릭여부 As Boolean
        Get
            ' 변경버튼클릭여부 shares is_return_Master with G_기사_변경여부, so either dialog's result
            ' overwrites the other's.
            Return is_return_Master
        End Get
        Set(ByVal value As Boolean)
            is_return_Master = value
        End Set
    End Property
    Public Property 기사_변경_반영사항 As Integer
        Get
            ' 기사_변경_반영사항 shares is_return_Mode with G_기사_변경옵션.
            Return is_return_Mode
        End Get
        Set(ByVal value As Integer)
            is_return_Mode = value
        End Set
    End Property
    Public Property 선택된_기사_번호 As String
        Get
            ' 선택된_기사_번호 shares strWork_Name with G_프로그램_찾아올_기사_이름. A driver number and a driver
            ' name written through these two names replace each other.
            Return strWork_Name
        End Get
        Set(ByVal value As String)
            strWork_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Globals that RecordLoader's state and export routines and the screens importing AppGlobals use
    ''' unqualified.
    ''' </summary>
    Public UserField2 As String = ""
    Public UserField3 As String = ""
    Public UserField4 As String = ""
    Public UserField5 As String = ""
    Public UserField6 As String = ""
    Public UserField7 As String = ""
    Public UserField8 As String = ""
    Public UserField9 As String = ""
    Public UserField10 As String = ""
    Public UserField11 As String = ""
    Public UserField12 As String = ""
    Public UserField13 As String = ""
    Public UserField14 As String = ""
    Public UserField15 As String = ""
    ''' <summary>
    ''' HiddenCode has no initializer and starts as Nothing, while the strings around it start as
    ''' "". HiddenCode.Length throws until the field is assigned.
    ''' </summary>
    Public HiddenCode As String
    Public StateCounter1 As Integer = 0
    Public StateCounter2 As Integer = 0
    Public StateCounter3 As Integer = 0
    Public StateCounter4 As Integer = 0
    Public StateLevel As Integer = 0
    Public CompanyKey As String = ""
    Public CompanyName As String = ""
    Public CompanyTaxCode As String = ""
    ''' <summary>
    ''' CompanyPhone is a Long, so digits given as text lose leading zeros. CLng("0123") gives 123,
    ''' and converting back gives "123". Text with separators such as dashes throws
    ''' InvalidCastException.
    ''' </summary>
    Public CompanyPhone As Long = 0
    Public StateCode As Integer = 0
    Public StateText As String = ""
    ''' <summary>
    ''' StateValueText is declared Integer and holds a number. Assigning text to it converts under
    ''' Option Strict Off, so "7" gives 7 and "" throws InvalidCastException.
    ''' </summary>
    Public StateValueText As Integer = 0
    Public IsStateMatch As Boolean = False
    Public StateLongValue As Long = 0
    Public SelectedCount As Integer = 0
    Public g_s지사명 As String = ""
    Public 로그인사용여부 As Integer = 0
    Public 대리점_사용여부 As Integer = 0
    Public 서비스사용여부 As Integer = 0
    Public 통계사용여부 As Integer = 0
    Public 관리자사용여부 As Integer = 0
    Public 정보사용자PASS As String = ""
    Public 정보사용자명 As String = ""
    Public 상세하부권한사용 As Integer = 0
    Public 보험권한사용 As Integer = 0
    Public 기장착권한사용 As Integer = 0
    Public s_인증증명서draw업로드_s_20210117 As String = ""
    Public s_총판전화번호 As String = ""
    Public s_대리점전화번호 As String = ""
    Public S_A지사명 As String = ""
    Public s_좌표정보 As String = ""
    Public i_포천사용자통합_20210901 As Integer = 0
    Public str_첫화면_액세스전화번호 As String = ""
    Public s_총판명 As String = ""
    Public g_지사소속대리점명 As String = ""
    Public g_지사_대리점명 As String = ""
    Public g_UID As String = ""
    Public g_조병인사업자번호 As String = ""
    Public g_member_id As String = ""
    Public 입공유출공유지정 As Integer = 0
    ''' <summary>
    ''' Globals that the main screen, the driver screen and the dialogs importing AppGlobals read
    ''' unqualified and that no file sets: each starts empty (or False, 0) and keeps the value a
    ''' screen gives it.
    ''' </summary>
    Public 기사대기추가_화면활성화 As Boolean = False
    Public 주간Call_화면활성화 As Boolean = False
    Public 기사대기추가_거리콜_화면활성화 As Boolean = False
    Public m_공유_VIEW As Boolean = False
    Public m_공유_위치보기 As Boolean = False
    Public m_기사읽기Skipp As Boolean = False
    ''' <summary>
    ''' The value starts with a backslash. With AppPath "" as at start, AppPath &amp; this gives a
    ''' path from the root of the current drive. With AppPath ending in "\", concatenation doubles
    ''' the separator. Path.Combine(AppPath, this) returns just this value, because a leading "\"
    ''' makes it rooted.
    ''' </summary>
    Public DBN_콜직원_컬럼설정 As String = "\콜직원_컬럼설정.clm"
    Public ST_가상서버_마스터 As String = ""
    Public ST_환경설정내용 As String = ""
    Public ST_디비명 As String = ""
    Public ST_기사_자동배차_즉시배정_시간1 As String = ""
    Public 기사_자동배차_즉시배정_거리값 As String = ""
    Public c_Mqtt_SubTopic_기사005 As String = ""
    ''' <summary>
    ''' The trailing underscore keeps Now_ distinct from VB's built-in Now. Unqualified Now still
    ''' reads the system clock, while Now_ is plain text starting as "".
    ''' </summary>
    Public Now_ As String = ""
    Public CS_법인코드 As String = ""
    ''' <summary>
    ''' The driver screen compares the typed password with these only under Case 0 of a Select on a
    ''' value it fixes at 1, so no entry is ever checked against them; their values are unknown.
    ''' </summary>
    Public CS_부서_본사최고관리자 As String = ""
    Public CS_부서_현장최고관리자암호 As String = ""
    Public CS_부서_본사관리자1818암호 As String = ""
    ''' <summary>
    ''' The slip screen names in its message the value it compares the slip's field with: the
    ''' logged-in agency, DatabaseName.
    ''' </summary>
    Public ReadOnly Property c_동중심이름 As String
        Get
            ' c_동중심이름 has no setter, so assigning to it does not compile. To change what it
            ' returns, set DatabaseName.
            Return DatabaseName
        End Get
    End Property
    ''' <summary>
    ''' The group charge asks again for the password of the login: the login form keeps the password
    ''' it accepted (never empty) as 접수번호.
    ''' </summary>
    Public ReadOnly Property LoginPassword As String
        Get
            ' LoginPassword is read-only. It returns 접수번호 live, so any later write to 접수번호 changes
            ' what it reports.
            Return 접수번호
        End Get
    End Property
    ''' <summary>
    ''' Other names under which the screens wait for the broker and publish to it.
    ''' </summary>
    Public Function mq1_connection() As Boolean
        ' mq1_connection asks MqttService.IsConnected() on every call and caches nothing. Two
        ' calls a moment apart can return different results if the connection changes in between.
        Return Mqtt.Bridge.MqttService.IsConnected()
    End Function
    Public Function Is_Connection_Available() As Boolean
        ' Is_Connection_Available and f_b지사마지막공지확인 below make the same call as mq1_connection, so
        ' all three report the same connection state.
        Return Mqtt.Bridge.MqttService.IsConnected()
    End Function
    Public Function f_b지사마지막공지확인() As Boolean
        Return Mqtt.Bridge.MqttService.IsConnected()
    End Function
    Public Sub f_publish(ByVal topic As String, ByVal message As String)
        ' f_publish passes topic and message to MqttService.Publish unchanged. It does no
        ' connection check of its own, so any such check is up to the caller or the service.
        Mqtt.Bridge.MqttService.Publish(topic, message)
    End Sub
    Public Sub Publish_MqttAgentNew(ByVal topic As String, ByVal message As String)
        ' Publish_MqttAgentNew is identical to f_publish, giving the screens a second name for the
        ' same publish call.
        Mqtt.Bridge.MqttService.Publish(topic, message)
    End Sub
    ''' <summary>
    ''' Called after a failed update. Every DBClass call opens and closes its own connection, so no
    ''' connection is left open to close.
    ''' </summary>
    Public Sub db_close()
    End Sub
End Module
End Namespace

Namespace ZENNENO
''' <summary>
''' Globals that parts of the main screen read unqualified without importing AppGlobals: the SQL
''' prefix its preload queries start with, the topic prefix and status of the driver check, and the
''' texts of its refusal messages.
''' </summary>
Module MainScreenGlobals
    ''' <summary>
    ''' The Imports ZENNENO at the top makes these members usable unqualified in the AppGlobals code
    ''' as well. If code imports both namespaces and a member here shares a name with one in
    ''' GlobalState, a bare reference becomes ambiguous and needs the module name.
    ''' </summary>
    Public gd1 As String = ""
    Public FC_말머리 As String = ""
    Public FC_점검중 As String = ""
    ''' <summary>
    ''' This text and the title on the next line are set by their initializers on first access to
    ''' this module. They are public fields, so any screen can replace them, and later refusal
    ''' messages then show the replacement.
    ''' </summary>
    Public 변수_권한없슴메세지_대리점 As String = "해당 화면을 열 수 있는 권한이 없습니다"
    Public 변수_권한없슴타이틀_대리점 As String = "로그인 계정 권한 체크"
    ''' <summary>
    ''' This field starts as "", unlike the two fixed texts above it. A message built from it before
    ''' any screen assigns it shows nothing.
    ''' </summary>
    Public 변수_입력내용에러_대리점 As String = ""
End Module
End Namespace
