Option Explicit On
Option Strict On
Imports System
Imports System.Net.NetworkInformation
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Web
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Namespace ZENNENO
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses bind through these WithEvents fields. Assigning a different control to one
    ''' moves its handlers to that control, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents 동명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 배달대행 As System.Windows.Forms.TabPage
    Friend WithEvents lab상점종류 As System.Windows.Forms.Label
    Friend WithEvents dbg상점 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lab잔액 As System.Windows.Forms.Label
    Friend WithEvents lab상호 As System.Windows.Forms.TextBox
    Friend WithEvents 초성검색 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tab주문내역선택 As System.Windows.Forms.TabControl
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents DBG연동지역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG동별요금표_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents P_대리점_상점호출_20151207 As System.Windows.Forms.Panel
    Friend WithEvents DBG_동선택후_지명 As System.Windows.Forms.DataGridView
    Friend WithEvents dbgTMP As System.Windows.Forms.DataGridView
    Friend WithEvents P_고객관리_신규판넬_0824 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    ''' <summary>
    ''' WebBrowser hosts the ActiveX Internet Explorer engine and must be created and used on an STA
    ''' thread. Feature controls set through CoInternetSetFeatureEnabled apply to it and to the
    ''' other two browsers.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btn다시검색 As System.Windows.Forms.Button
    Friend WithEvents p상세위치_버턴_모음 As System.Windows.Forms.Panel
    Friend WithEvents btn거리설정추가닫기 As System.Windows.Forms.Button
    Friend WithEvents btn_전화고객저장하기 As System.Windows.Forms.Button
    Friend WithEvents btnA_M As System.Windows.Forms.Button
    Friend WithEvents btnA_BK As System.Windows.Forms.Button
    Friend WithEvents btnA_7 As System.Windows.Forms.Button
    Friend WithEvents btnA_8 As System.Windows.Forms.Button
    Friend WithEvents btnA_9 As System.Windows.Forms.Button
    Friend WithEvents btnA_4 As System.Windows.Forms.Button
    Friend WithEvents btnA_5 As System.Windows.Forms.Button
    Friend WithEvents btnA_6 As System.Windows.Forms.Button
    Friend WithEvents btnA_1 As System.Windows.Forms.Button
    Friend WithEvents btnA_2 As System.Windows.Forms.Button
    Friend WithEvents btnA_3 As System.Windows.Forms.Button
    Friend WithEvents btnA_0 As System.Windows.Forms.Button
    Friend WithEvents btnA_COM As System.Windows.Forms.Button
    Friend WithEvents btnA_Dot As System.Windows.Forms.Button
    Friend WithEvents btnA_동 As System.Windows.Forms.Button
    Friend WithEvents btnA_호 As System.Windows.Forms.Button
    Friend WithEvents btnA_층 As System.Windows.Forms.Button
    Friend WithEvents btnA_가 As System.Windows.Forms.Button
    Friend WithEvents btnA_나 As System.Windows.Forms.Button
    Friend WithEvents btnA_다 As System.Windows.Forms.Button
    Friend WithEvents btnA_라 As System.Windows.Forms.Button
    Friend WithEvents btnA_마 As System.Windows.Forms.Button
    Friend WithEvents btnA_바 As System.Windows.Forms.Button
    Friend WithEvents btnA_A As System.Windows.Forms.Button
    Friend WithEvents btnA_B As System.Windows.Forms.Button
    Friend WithEvents btnA_C As System.Windows.Forms.Button
    Friend WithEvents btnA_D As System.Windows.Forms.Button
    Friend WithEvents btnA_E As System.Windows.Forms.Button
    Friend WithEvents btnA_F As System.Windows.Forms.Button
    Friend WithEvents btnA_G As System.Windows.Forms.Button
    Friend WithEvents btnA_단독 As System.Windows.Forms.Button
    Friend WithEvents btnA_주택 As System.Windows.Forms.Button
    Friend WithEvents btnA_앞 As System.Windows.Forms.Button
    Friend WithEvents btnA_왼쪽 As System.Windows.Forms.Button
    Friend WithEvents btnA_가운데 As System.Windows.Forms.Button
    Friend WithEvents btnA_오른쪽 As System.Windows.Forms.Button
    Friend WithEvents btnA_뒤 As System.Windows.Forms.Button
    Friend WithEvents btnA_첫집 As System.Windows.Forms.Button
    Friend WithEvents btnA_끝집 As System.Windows.Forms.Button
    Friend WithEvents btnA_지하 As System.Windows.Forms.Button
    Friend WithEvents btnA_바깥쪽 As System.Windows.Forms.Button
    Friend WithEvents btnA_두번째 As System.Windows.Forms.Button
    Friend WithEvents btnA_공백 As System.Windows.Forms.Button
    Friend WithEvents btnA_원 As System.Windows.Forms.Button
    Friend WithEvents btnA_샵 As System.Windows.Forms.Button
    Friend WithEvents btnA_별표 As System.Windows.Forms.Button
    Friend WithEvents chk_거리요금_쿠폰결제 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_거리요금_선결제 As System.Windows.Forms.CheckBox
    Friend WithEvents btnA_세번째 As System.Windows.Forms.Button
    Friend WithEvents dbg_가나다_주소즐겨찾기_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents P_지연시간_버턴 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These delay buttons exclude each other because they share a parent container, not because of
    ''' declaration order. R지연5, declared further down, joins the group only if it sits in the same
    ''' panel.
    ''' </summary>
    Friend WithEvents R지연즉시 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연10 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연25 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연15 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연30 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연40 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연20 As System.Windows.Forms.RadioButton
    Friend WithEvents R지연50 As System.Windows.Forms.RadioButton
    Friend WithEvents lab접수시간 As System.Windows.Forms.Label
    Friend WithEvents dbg담당기사 As System.Windows.Forms.DataGridView
    Friend WithEvents P고정요금제 As System.Windows.Forms.Panel
    Friend WithEvents P_카테고리 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These category buttons exclude each other only within their shared parent; a button moved to
    ''' another container becomes independent.
    ''' </summary>
    Friend WithEvents rbtn기타 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn은행 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn숙박업소 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn병원 As System.Windows.Forms.RadioButton
    Friend WithEvents www지도검색 As System.Windows.Forms.WebBrowser
    Friend WithEvents rbtn학교 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn관공서 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn아파트 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn전체 As System.Windows.Forms.RadioButton
    Friend WithEvents P_가나다_버턴판넬 As System.Windows.Forms.Panel
    Friend WithEvents btn가 As System.Windows.Forms.Button
    Friend WithEvents btn아 As System.Windows.Forms.Button
    Friend WithEvents btn나 As System.Windows.Forms.Button
    Friend WithEvents btn자 As System.Windows.Forms.Button
    Friend WithEvents btn다 As System.Windows.Forms.Button
    Friend WithEvents btn차 As System.Windows.Forms.Button
    Friend WithEvents btn라 As System.Windows.Forms.Button
    Friend WithEvents btn카 As System.Windows.Forms.Button
    Friend WithEvents btn마 As System.Windows.Forms.Button
    Friend WithEvents btn타 As System.Windows.Forms.Button
    Friend WithEvents btn바 As System.Windows.Forms.Button
    Friend WithEvents btn파 As System.Windows.Forms.Button
    Friend WithEvents btn사 As System.Windows.Forms.Button
    Friend WithEvents btn하 As System.Windows.Forms.Button
    Friend WithEvents btnA As System.Windows.Forms.Button
    Friend WithEvents p_거리요금제_추가입력_전화번호입력창 As System.Windows.Forms.Panel
    Friend WithEvents lab_호출하시면_자동으로저장_text As System.Windows.Forms.Label
    Friend WithEvents txt_거리요금_고객추가_전화번호입력 As InputTel
    Friend WithEvents btn초기화면으로돌아가기2 As System.Windows.Forms.Button
    Friend WithEvents lab도로명보이기 As System.Windows.Forms.Label
    Friend WithEvents lab요금표시 As System.Windows.Forms.Label
    Friend WithEvents lab거리표시 As System.Windows.Forms.Label
    Friend WithEvents txt_거리요금_추가입력 As System.Windows.Forms.TextBox
    Friend WithEvents lab_추가입력_고객번호 As System.Windows.Forms.Label
    Friend WithEvents lab_추가입력A As System.Windows.Forms.Label
    Friend WithEvents P_추가내용입력_고정요금제인경우 As System.Windows.Forms.Panel
    Friend WithEvents CHK_고정요금_쿠폰결제 As System.Windows.Forms.CheckBox
    Friend WithEvents ChK_고정요금_선결제 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_고정요금_추가내용 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn추가내용닫기 As System.Windows.Forms.Button
    Friend WithEvents dbg_가나다_주소즐겨찾기 As System.Windows.Forms.DataGridView
    Friend WithEvents 도착지 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 할증전 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 주소즐겨찾기_위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 주소즐겨찾기_경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tab요금제선택 As System.Windows.Forms.TabControl
    Friend WithEvents Tab지정요금제 As System.Windows.Forms.TabPage
    Friend WithEvents btn_고정요금제_도착지 As System.Windows.Forms.Button
    Friend WithEvents p_초기화면_호출_버턴창 As System.Windows.Forms.Panel
    Friend WithEvents btn_F_특수동_선택버턴 As System.Windows.Forms.Button
    Friend WithEvents btn_통합_거리호출 As System.Windows.Forms.Button
    Friend WithEvents btn_통합_거리카드호출 As System.Windows.Forms.Button
    Friend WithEvents txt_고정요금제_도착지 As System.Windows.Forms.TextBox
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents txt_거리요금_번지_건물명_검색 As TextBoxHint
    Friend WithEvents cmb배달가능지역_지정요금제 As System.Windows.Forms.ComboBox
    Friend WithEvents btn지도검색2 As System.Windows.Forms.Button
    Friend WithEvents lab시간 As System.Windows.Forms.Label
    Friend WithEvents p_동선택후_번지입력_버턴 As System.Windows.Forms.Panel
    Friend WithEvents btn숫자1 As System.Windows.Forms.Button
    Friend WithEvents btn숫자6 As System.Windows.Forms.Button
    Friend WithEvents btn숫자2 As System.Windows.Forms.Button
    Friend WithEvents btn숫자7 As System.Windows.Forms.Button
    Friend WithEvents btn숫자3 As System.Windows.Forms.Button
    Friend WithEvents btn숫자8 As System.Windows.Forms.Button
    Friend WithEvents btn숫자4 As System.Windows.Forms.Button
    Friend WithEvents btn숫자9 As System.Windows.Forms.Button
    Friend WithEvents btn숫자5 As System.Windows.Forms.Button
    Friend WithEvents btn숫자0 As System.Windows.Forms.Button
    Friend WithEvents btn숫자m As System.Windows.Forms.Button
    Friend WithEvents btn_가나다_버턴으로_다시돌아가기 As System.Windows.Forms.Button
    Friend WithEvents btn숫자bk As System.Windows.Forms.Button
    Friend WithEvents btn고객관리신규1 As System.Windows.Forms.Button
    Friend WithEvents btn화면조절 As System.Windows.Forms.Button
    ''' <summary>
    ''' Text includes mask literals and prompts according to TextMaskFormat. Check MaskCompleted
    ''' before parsing a date from it, since a partly filled mask still returns text.
    ''' </summary>
    Friend WithEvents msk자료보기일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dbg아파트검색 As System.Windows.Forms.DataGridView
    Friend WithEvents lab확인여부 As System.Windows.Forms.Label
    Friend WithEvents 지명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 좌표위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 좌표경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기타1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 동선택후_동명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 동선택후_초성검색 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 카테고리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P_거리_요금_쿠폰_선결제 As System.Windows.Forms.Panel
    Friend WithEvents R지연5 As System.Windows.Forms.RadioButton
    Friend WithEvents dbg_동이름비교BF As System.Windows.Forms.DataGridView
    Friend WithEvents BF_동이름 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BF_길이 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DBG_예외지역설정동 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달가능동할증테이블_20220323 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_주소직접검색2019 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_2024_지명찾기 As System.Windows.Forms.DataGridView
    Friend WithEvents P_2024_지명찾기 As System.Windows.Forms.Panel
    Friend WithEvents S_지명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_동명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_전화번호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_지번주소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_도로명주소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_도시명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_시군구 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Const OilButtonIndex As Integer = 21
    ''' <summary>
    ''' FlagValue1 through FlagValue128 are single bits, so any subset combined with Or gives a
    ''' unique value and And tests one bit. For example, FlagValue2 Or FlagValue8 Or FlagValue128 =
    ''' 138, and 138 And FlagValue8 = 8.
    ''' </summary>
    Private Const FlagValue1 As Integer = 1
    Private Const FlagValue2 As Integer = 2
    Private Const FlagValue4 As Integer = 4
    Private Const FlagValue8 As Integer = 8
    Private Const FlagValue16 As Integer = 16
    ''' <summary>
    ''' 32 is the one power of two from 1 to 128 with no FlagValue constant. In a value built from
    ''' those flags, it would read as that missing bit.
    ''' </summary>
    Private Const ExtraButtonIndex As Integer = 32
    Private Const FlagValue64 As Integer = 64
    Private Const FlagValue128 As Integer = 128

    ''' <summary>
    ''' Shared, so all instances of this form read and write the same text. It keeps its value after
    ''' a form closes until something assigns it again.
    ''' </summary>

    ''' <summary>
    ''' String fields start as Nothing. Len and VB string comparison treat Nothing as zero length,
    ''' but instance members such as .Trim or .Length throw NullReferenceException on it.
    ''' </summary>
    Dim Latitude As String
    Private Longitude As String
    Private _distanceText As String
    Private _cardSelectionCancelled As Boolean

    '[거리 셋팅]
    Private _dongDataTable As System.Data.DataTable : Private _dongDataAdapter As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Each DataTable is paired with the SqlDataAdapter that fills it, and Update writes back only
    ''' through that adapter's commands, so keep the pairs together. Fill appends rows on every call
    ''' unless the table has a primary key, so refilling without Clear duplicates rows.
    ''' </summary>
    Private _areaTable As System.Data.DataTable : Private _dataAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _fareTable As System.Data.DataTable : Private _fareAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _surchargeTable As System.Data.DataTable : Private _surchargeAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _favoriteAddressTable As System.Data.DataTable : Private _favoriteAddressAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _placeTable As System.Data.DataTable : Private _placeAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _agentTable As System.Data.DataTable : Private _agentAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _selectedRow As Integer
    Private _selectedColumn As Integer
    ''' <summary>
    ''' Class-level Dim is Private. The array is Nothing until assigned or ReDim'd, so indexing it
    ''' earlier throws NullReferenceException. ReDim without Preserve clears existing elements.
    ''' </summary>
    Dim InitialConsonants() As String
    Dim _koreanGroupLabels() As String
    Private _selectedDong As String
    ''' <summary>
    ''' Fare, point and balance amounts are Long (64-bit), while rates and counts are Integer. Under
    ''' Option Strict, Integer * Long widens to Long without a cast. Storing a Long in an Integer
    ''' needs CInt, which throws OverflowException above 2,147,483,647; for example,
    ''' CInt(3000000000L) fails.
    ''' </summary>
    Private _baseFare As Long : Private _extraFare As Long
    Private _pointBalance As Long : Private _pointDeduction As Long
    '[거리 셋팅]

    Private _customerTable As System.Data.DataTable : Private _customerAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _fareTotal As Long : Private _distanceFare As Long
    Private _startPoint As String : Private _endPoint As String
    Private _pcCount As Long : Private _pcName As String : Private _pcValue1 As Long : Private _pcValue2 As Long 'PCirBF변수
    Private _isLoadingData As Boolean
    Private _storeRowCount As Integer : Private _driverRowCount As Integer : Private _dealerRowCount As Integer
    Private _orderNumber As Long

    Private _searchText As String : Private _receiptNumber As String
    Private ZoneFare As Long : Private _taxAmount As Long
    Private _deliveryAddress As String : Private PreviousDistance As Long
    Private ResultCount As Long : Private _isConfirmed As Boolean : Private _isReadOnly As Boolean
    Private _rowIndex As Integer : Private _columnIndex As Integer : Private _pageNumber As Integer
    Private _pageCount As Integer : Private SearchPageIndex As Integer : Private GridRowCount As Integer
    Private _destinationConfirmed As Boolean
    Private _isMapLoaded As Boolean
    Private _elapsedTicks As Long
    Dim _columnHeaders() As String
    Dim _columnFormats() As String
    Dim _categoryLabels() As String

    Private _currentRecord As AppSession.CommissionState.PayoutRecord
    Private _agentCodeMain As Integer
    Private _agentCodeSub As Integer
    ''' <summary>
    ''' Coordinates are held as text. Converting them with the current culture misreads a value such
    ''' as "12.5" where the decimal separator is a comma, so parse with the invariant culture.
    ''' </summary>
    Private _mapLatitude As String
    Private _mapLongitude As String
    Private _isTaxIncluded As Boolean
    Private _discountRate As Integer
    Dim _menuButtons() As System.Windows.Forms.Button
    Private _storeTable As System.Data.DataTable : Private _storeAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _isPrinting As Boolean
    Private _linkedAreaTable As System.Data.DataTable : Private _linkedAreaAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _dongFareTable As System.Data.DataTable : Private _dongFareAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _orderTable As System.Data.DataTable : Private _orderAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _driverTable As System.Data.DataTable : Private _driverAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _apartmentTable As System.Data.DataTable : Private _apartmentAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _placeNameTable As System.Data.DataTable : Private _placeNameAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _categoryTable As System.Data.DataTable : Private _categoryAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _callTable As System.Data.DataTable : Private _callAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _settingsTable As System.Data.DataTable : Private _settingsAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _tempTable As System.Data.DataTable : Private _tempAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _dongNameTable As System.Data.DataTable : Private _dongNameAdapter As System.Data.SqlClient.SqlDataAdapter 'BF_동이름
    Private ZoneRateCount As Integer
    Private Const ReservedButtonIndex As Integer = 22
    Private _businessStartHour As Integer
    Private _businessStartMinute As Integer
    Private _businessEndHour As Integer
    Private _businessEndMinute As Integer
    Private _businessCloseFlag As Integer
    Private _currentTimeText As String
    Private _currentDate As String
    Private _isDongSelected As Boolean
    Private PreviousIndex As Integer
    Private _previousText As String
    Private CurrentIndex As Integer
    Private _favoriteAddressId As Integer
    Private _cardOptionEnabled As Boolean
    Private IsInitialized As Boolean
    Private SortMode As Integer
    Private _isPanelVisible As Boolean
    Private _callStep As Integer

    ''' <summary>
    ''' Growing this array must use ReDim Preserve to keep the existing counts; plain ReDim resets
    ''' every element to 0.
    ''' </summary>
    Dim _quantityBuffer() As Integer '추가한 대리점 어플 배열갯수 모두여기에
    Dim _priceBuffer() As Integer
    Dim _amountBuffer() As Integer
    Private _isGridReady As Boolean
    Private _isHeaderReady As Boolean
    ''' <summary>
    ''' Two-dimensional. ReDim Preserve can resize only the last dimension; changing the first one
    ''' fails at run time.
    ''' </summary>
    Dim _headerGrid(,) As String
    Private _cardPaymentDone As Boolean

    Private _delayMinutesSaved As Integer : Private IsSearchMode As Boolean
    Private _isClosing As Boolean
    Private _isDeleting As Boolean
    Private _shipmentCount As Integer : Private _acceptedCount As Integer : Private _isRejected As Boolean
    Private _isDirectEntryAllowed As Boolean
    Private _warehouseCode As Integer : Private ScreenMode As Integer : Private _addressMode As Integer : Private _isCardCall As Boolean
    Private IsSearchMatched As Boolean : Private _hasCredit As Boolean : Private _isRegistered As Boolean
    Private _creditLimit As Long : Private _balance As Long
    Private _contactPhone As String : Private _contactEmail As String
    Private IsCancelRequested As Boolean
    Private _deliveryAreaPending As Boolean : Private _isInvoiced As Boolean : Private _isCancelled As Boolean

    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses can't target it; its events can only be
    ''' wired with AddHandler.
    ''' </summary>
    Private _browser As WebBrowser
    Private _isEnabled As Boolean
    Private _priority As Integer : Private _isPosted As Boolean : Private LastAddressText As String : Private _lastAddressDetail As String
    Private _remarks As String : Private _carrier As String : Private _zipCode As String
    Private _cashAmount As Long : Private _grossAmount As Long : Private _creditAmount As Long
    Private _historyTable As System.Data.DataTable : Private _historyAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _lineCount As Integer : Private _isDraft As Boolean : Private _isReserved As Boolean
    Private StoreMode As Integer : Private _exceptionRowCount As Integer
    Private _exceptionListLoaded As Boolean

    Private _exceptionTable As System.Data.DataTable : Private _exceptionAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _isUrgent As Boolean : Private _isGift As Boolean : Private _isExported As Boolean
    Private _exportFormat As Integer

    Private IsMapInitialized As Boolean
    ''' <summary>
    ''' Valid column indexes run 0 through 7, so loops over these columns stop at
    ''' ExceptionAreaColumnCount - 1.
    ''' </summary>
    Const ExceptionAreaColumnCount As Integer = 8 '대리점 어플예외지역 설정 DBG칼럼 수
    Dim _splitQuantities() As Integer '추가한 대리점 어플 배열갯수 모두여기에
    Private _isMailSent As Boolean : Const BaseCode As Integer = 4877
    Private _mailSubject As String : Private _mailBody As String
    Private _isQuoteIssued As Boolean : Private _quoteNumber As Integer : Private _quoteTotal As Long
    Private _additionalInputMode As Integer : Private _isRevised As Boolean : Private _lastSavedTicks As Long
    Private _lastSavedBy As String : Private _hasCustomerSelection As Boolean : Private _approvalNote As String : Private _isFocusSuppressed As Boolean
    Private _isNewCustomer As Boolean : Private IsItemSelected As Boolean : Private _dueTicks As Long
    Private _lastSearchText As String : Private _lastSearchLength As Integer : Private _isEnterPressed As Boolean

    Private _isKeyProcessing As Boolean
    Private _bankAccount As String : Private _searchMode As Integer : Private _agencyCode As String
    Dim _boxCount As Integer : Private _monthCallCount As Integer : Private _todayCallCount As Integer
    Private SelectedOrderNo As Long : Private AvailableAmount As Long : Private DeliveryDelay As Integer : Private DefaultDeliveryTime As Integer
    Private _favoritesLocked As Boolean : Private _favoritesReloadPending As Boolean : Private _labelTicks As Long : Private _callSummary As String

    Private _shipToName As String : Private _shipToAddress As String : Private _selectedFareName As String
    Private _fareMode As Integer : Private _pickCount As Integer : Private _customerCode As String : Private _salesRepName As String
    ''' <summary>
    ''' AreaTable and AreaAdapter are separate from _areaTable and _dataAdapter above. VB
    ''' identifiers ignore case, so a new field that differs from an existing one only in letter
    ''' case is a duplicate declaration.
    ''' </summary>
    Private AreaTable As System.Data.DataTable : Private AreaAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _dongTable As System.Data.DataTable : Private _dongAdapter As System.Data.SqlClient.SqlDataAdapter

    Private RoadAddress As String : Private JibunAddress As String
    ''' <summary>
    ''' Shared, so one reference serves every instance of this form and outlives any single one. It
    ''' keeps the grid it points to reachable after that form is disposed, and most members then
    ''' throw ObjectDisposedException. This is a different field from the instance grid
    ''' dbg_주소직접검색2019. Like any control, it may only be touched from the UI thread.
    ''' </summary>
    Public Shared dbg_주소직접검색2019_2020 As DataGridView
    Private AddressTable As System.Data.DataTable : Private AddressAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _previousStatusText As String : Private LookupDong As String : Private LookupJibunAddress As String : Private LookupLatitude As String
    Private LookupLongitude As String : Private LookupRoadAddress As String : Private TrimmedSearchAddress As String : Private MatchedGu As String
    Private SearchMode As Integer : Private RegionPrefix As String : Private RoadName As String : Private BuildingName As String
    Private BuildingCode As String : Private _driverName As String : Private _vehicleNumber As String : Private _dispatchNote As String

    ''' <summary>
    ''' Sets an Internet Explorer feature control through urlmon. A process-wide setting reaches
    ''' every WebBrowser in the process, including WebBrowser1, www지도검색 and wwwMap. The HRESULT
    ''' comes back as a plain Integer, so a failure shows up as a negative value and never as an
    ''' exception. SuppressUnmanagedCodeSecurity makes the runtime skip its per-call permission
    ''' check on callers.
    ''' </summary>
    <DllImport("urlmon.dll", ExactSpelling:=True)>
    <System.Security.SecurityCritical>
    <System.Security.SuppressUnmanagedCodeSecurity>
    Public Shared Function CoInternetSetFeatureEnabled(ByVal featureEntry As Integer, ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer
    End Function

    ''' <summary>
    ''' lParam is a ByRef Point, so the call passes the address of two 32-bit integers (X, Y), and
    ''' any values the window writes back land in the caller's variable. Only messages that read or
    ''' write a POINT through lParam match this signature. SendMessage waits until the target window
    ''' has processed the message. Reading Control.Handle to get hWnd creates the handle if it
    ''' doesn't exist yet.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage")>
    Private Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal Msg As Integer, ByVal wParam As System.IntPtr, ByRef lParam As System.Drawing.Point) As Integer
    End Function


End Class
End Namespace
