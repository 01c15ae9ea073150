Imports System.Security
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Math
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Web

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This list is Shared, so one list serves every open instance of this form. A WeakReference
    ''' does not keep its form from being garbage-collected, so an entry can point at a form that no
    ''' longer exists; check IsAlive or Target before use.
    ''' </summary>
    Private Shared _formInstances As List(Of WeakReference)

    Friend WithEvents dbg_대기콜설정 As System.Windows.Forms.DataGridView
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents btn_기사검색_전체 As System.Windows.Forms.Button
    Friend WithEvents dbg기사명 As System.Windows.Forms.DataGridView
    Friend WithEvents txt_배정기사_검색 As TextBoxHint
    Friend WithEvents dbg_기사읽기_원본 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread and never overlap. A slow handler therefore
    ''' freezes the screen and delays the next tick.
    ''' </summary>
    Friend WithEvents timer기사접속여부 As System.Windows.Forms.Timer
    Friend WithEvents Btn_기사배정호출 As System.Windows.Forms.Button
    Friend WithEvents P_선택창 As System.Windows.Forms.Panel
    Friend WithEvents CHK_상점_표시 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_휴식 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_대기 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_진행 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_접속 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_목적지_표시 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_상점검색 As TextBoxHint

    Friend WithEvents btn_목적지검색 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점검색 As System.Windows.Forms.Button
    Friend WithEvents txt_목적지검색 As TextBoxHint
    Friend WithEvents P센터관리 As System.Windows.Forms.Panel
    Friend WithEvents cmb대리점선택 As System.Windows.Forms.ComboBox
    Friend WithEvents dbg_관제콜설정_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so controls must not be touched there.
    ''' RunWorkerCompleted and ProgressChanged are raised back on the UI thread when the worker is
    ''' started from it.
    ''' </summary>
    Friend WithEvents bgw_전표읽기 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' Calling RunWorkerAsync while IsBusy is True throws InvalidOperationException, so anything
    ''' that restarts this worker must check IsBusy first.
    ''' </summary>
    Friend WithEvents BGw_기사읽기 As System.ComponentModel.BackgroundWorker
    Friend WithEvents tim_기사읽기 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    ''' <summary>
    ''' The control's Document is Nothing until a page has loaded, so script calls into the map must
    ''' wait for DocumentCompleted.
    ''' </summary>
    Friend WithEvents wwwMap_대리점위치 As System.Windows.Forms.WebBrowser
    Friend WithEvents DBG_기사접수현황 As System.Windows.Forms.DataGridView
    Friend WithEvents tim_전표읽기 As System.Windows.Forms.Timer
    Friend WithEvents CHK_전체 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents num_종료분 As NumberInputControl.NumberInput
    Friend WithEvents num_시작분 As NumberInputControl.NumberInput

    Friend WithEvents P_접수시간표시 As System.Windows.Forms.Panel
    Friend WithEvents CHK_접수콜_전체표시 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Btn_시간확인 As System.Windows.Forms.Button

    Friend WithEvents Btn_옵션 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LAB_휴식 As System.Windows.Forms.Label
    Friend WithEvents LAB_대기 As System.Windows.Forms.Label
    Friend WithEvents LAB_진행 As System.Windows.Forms.Label
    Friend WithEvents LAB_접수 As System.Windows.Forms.Label
    Friend WithEvents LAB_전체 As System.Windows.Forms.Label
    Friend WithEvents P_옵션설정 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CHK_신규콜_상점표시여부 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_신규콜_목적지표시여부 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CHK_접수콜전체표시_시간관계없음 As System.Windows.Forms.CheckBox
    Friend WithEvents p_접수콜_접수시간설정 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents NUM_접수콜_표시종료분 As NumberInputControl.NumberInput
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents NUM_접수콜_표시시작분 As NumberInputControl.NumberInput
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CHK_접수콜_기사반경설정 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_기사선택시_상점목적지선표시 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NUM_상점반경기사표시거리 As NumberInputControl.NumberInput
    Friend WithEvents p_목적지반경_기사보기 As System.Windows.Forms.Panel
    Friend WithEvents chk_접수콜기사배달반경목적지보이기 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NUM_기사배달방향목적지거리 As NumberInputControl.NumberInput
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents p_상점반경_기사보기 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_설정저장 As System.Windows.Forms.Button
    Friend WithEvents Btn_닫기 As System.Windows.Forms.Button
    Friend WithEvents CHK_공유설정시_대리점번호표시 As System.Windows.Forms.CheckBox
    Friend WithEvents CMB_지도확대사이즈 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Btn_관제지도중심지정 As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents NUM_상점반경표시설정1 As NumberInputControl.NumberInput
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CHK_상점반경기사표시 As System.Windows.Forms.CheckBox
    Friend WithEvents tim_전표읽기15초 As System.Windows.Forms.Timer
    Friend WithEvents timer_기사위치보기5초 As System.Windows.Forms.Timer
    Friend WithEvents tim_상점위치보기5초 As System.Windows.Forms.Timer
    Friend WithEvents P_대기메세지 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents P_접수상태_P As MovablePanel
    Friend WithEvents P_지도보기_P As MovablePanel
    Friend WithEvents p_강제배차_P As MovablePanel
    Friend WithEvents p_강제배차 As System.Windows.Forms.Panel
    Friend WithEvents P_접수상태 As System.Windows.Forms.Panel
    Friend WithEvents Btn_전표전체선 As System.Windows.Forms.Button
    Friend WithEvents P_지도보기 As System.Windows.Forms.Panel
    Friend WithEvents btn_배정호출하기_닫기 As System.Windows.Forms.Button
    Friend WithEvents Btn_호출하기 As System.Windows.Forms.Button
    Friend WithEvents Btn_좌로 As System.Windows.Forms.Button
    Friend WithEvents Btn_아래로 As System.Windows.Forms.Button
    Friend WithEvents Btn_우로 As System.Windows.Forms.Button
    Friend WithEvents Btn_위로 As System.Windows.Forms.Button
    Friend WithEvents Btn_배정호출 As System.Windows.Forms.Button
    Friend WithEvents 내용변경 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents S_기사배정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_카드현금 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_카드선결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_현금카드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_현금선결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_선결현금 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S_선결카드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 할증지원 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dbg강제배차기사상태 As System.Windows.Forms.DataGridView
    Friend WithEvents P_기사잡은콜보기_P As MovablePanel
    Friend WithEvents P_기사잡은콜보기 As System.Windows.Forms.Panel
    Friend WithEvents Btn_화면닫 As System.Windows.Forms.Button
    Friend WithEvents M_취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_배정취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_카드현금 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_카드선결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_현금카드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_현금선결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_선결현금 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_선결카드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_요금추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_대리점추가지원금 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기사옵션 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents M_픽업취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_목적지변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 요금추가변경 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A checkbox cell's new value is committed only when the cell leaves edit mode. Reading it
    ''' right after a click can return the old state unless the edit is committed first, for example
    ''' with CommitEdit.
    ''' </summary>
    Friend WithEvents N_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents N경과시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N결과 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N발생일시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N콜업체명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N목적지 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N배달거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_지원금누적금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N결제방식 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N접수대리점 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N소속대리점 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N배정담당 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N경과분 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N배정일시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N완료일시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N메모 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N처리결과메모 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N전표번호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N수수료 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N목적지위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N목적지경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N상점위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N상점경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N콜묶음Groupid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N콜묶음할인금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N현재상태 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N최종변경시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N대리점코드 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N대리점지역 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N완료담당 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N지사명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N선불수수료 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N담당전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N완료CHK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N최종내용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N확인요청 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N결제금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N결제확인 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N결제결과 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N전표상점지연시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N전표종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N선불여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N선불콜차감 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N비회원여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N신규시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N픽업일시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N접수그룹 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N배정그룹 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N남은시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N선택동 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_묶음대기콜 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_센터보기 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_목적지추가내용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_카드결제요청금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 목적지변경 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This checkbox column follows the same rule: a click is not in the cell value until the edit
    ''' is committed.
    ''' </summary>
    Friend WithEvents 선택 As DataGridViewCheckBoxColumn
    Friend WithEvents 기사 As DataGridViewTextBoxColumn
    Friend WithEvents 진행 As DataGridViewTextBoxColumn
    Friend WithEvents 픽업 As DataGridViewTextBoxColumn
    Friend WithEvents 완료 As DataGridViewTextBoxColumn
    Friend WithEvents 상태 As DataGridViewTextBoxColumn
    Friend WithEvents 전화 As DataGridViewTextBoxColumn
    Friend WithEvents 기사표시순서 As DataGridViewTextBoxColumn
    Friend WithEvents 기사REC As DataGridViewTextBoxColumn
    Friend WithEvents 기사소속대리점 As DataGridViewTextBoxColumn
    Friend WithEvents 기사성명표시여부 As DataGridViewTextBoxColumn
    Friend WithEvents 기사위도 As DataGridViewTextBoxColumn
    Friend WithEvents 기사경도 As DataGridViewTextBoxColumn
    Friend WithEvents 최종접속일시 As DataGridViewTextBoxColumn
    Friend WithEvents 상점거리안 As DataGridViewTextBoxColumn
    Friend WithEvents 접속여부 As DataGridViewTextBoxColumn
    Friend WithEvents CHK_상점_기사_선표시안함여부 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_대리점별아이콘등 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점_설정읽어오기_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents M_메세지보내기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents P_메세지전송 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn전송하기_취소 As System.Windows.Forms.Button
    Friend WithEvents rtx공지전송 As System.Windows.Forms.RichTextBox
    Friend WithEvents LAB_전송처 As System.Windows.Forms.Label
    Friend WithEvents btn전송하기_기사상점 As System.Windows.Forms.Button
    Friend WithEvents S_메시지전송 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHK_기사선택시_목적지주소표시 As System.Windows.Forms.CheckBox

    '보안경고 끄기 
    <DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True)> _
    <PreserveSig()> _
    <SuppressUnmanagedCodeSecurity()> _
    <SecurityCritical()> _
    Public Shared Function CoInternetSetFeatureEnabled(ByVal featureEntry As Integer, ByVal dwFlags As Integer,
                                              ByVal fEnable As Boolean) As Integer

    End Function

    ''' <summary>
    ''' Each flag is a distinct power of two, so flags combine with Or and are tested with And
    ''' without overlapping. For example, 1 Or 4 Or 32 = 37, and 37 And 4 = 4 shows that the 4 flag
    ''' is set.
    ''' </summary>
    Private Const _flagValue1 As Integer = 1
    Private Const _flagValue2 As Integer = 2
    Private Const _flagValue4 As Integer = 4
    Private Const _flagValue8 As Integer = 8
    Private Const _flagValue16 As Integer = 16
    Private Const _flagValue32 As Integer = 32
    Private Const _flagValue64 As Integer = 64
    ''' <summary>
    ''' 128 is 2^7, the next single bit after 64, so it overlaps none of the values above.
    ''' </summary>

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. They are visible in every partial file
    ''' of this class but not outside it.
    ''' </summary>
    Dim _isUpdating As Boolean
    Const _defaultRadiusMeters As Integer = 34
    ''' <summary>
    ''' A DataTable supports concurrent reads only. A table that is filled on a worker thread and
    ''' read on the UI thread must not be written from both at once.
    ''' </summary>

    Dim _callerAddressText As String
    Dim _isRefreshPending As Boolean
    Private Const _maxCallCount As Int32 = 9
    Const _stateNone = 0
    Const _statusCode2 = 2
    Const _statusCode3 = 3
    Const _statusCode4 = 4
    ''' <summary>
    ''' The status codes are compared as strings. "B" is a prefix of "BL", so a StartsWith or
    ''' Left(…, 1) test for the waiting code also matches the blocked code. Only an exact comparison
    ''' separates them.
    ''' </summary>
    Const _restStatusCode = "R"
    Const _waitingStatusCode = "B"
    Const _inProgressStatusCode = "G"
    Const _receiptStatusCode = "Y"
    Const _allStatusCode = "W"
    Const _blockedStatusCode = "BL"
    Dim _previousSearchText As String
    ''' <summary>
    ''' VB names ignore case but not underscores, so this field and _autoAssignEnabled are two
    ''' separate values. Setting one leaves the other unchanged.
    ''' </summary>
    Dim _isAutoAssignRunning As Boolean

    ''' <summary>
    ''' This differs from the constant _maxCallCount (9) only by the underscore. This field can be
    ''' reassigned at run time; the constant cannot.
    ''' </summary>
    Dim _groupLimit As Integer
    Dim _showDriverNames As Boolean
    Dim _mapScript As String
    Dim _dataAdapter4 As System.Data.SqlClient.SqlDataAdapter
    Dim _receiptAdapter As System.Data.SqlClient.SqlDataAdapter
    Dim _receiptTable As DataTable

    Dim _resultTable As System.Data.DataTable
    Dim _dataAdapter As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' This is kept apart from _agencyTable only by the leading underscore. Adding or dropping the
    ''' underscore on either name would collide with the other, because VB ignores case.
    ''' </summary>
    ''' <summary>
    ''' This is also a different field from _agencyAdapter, told apart by the underscore alone.
    ''' </summary>
    Dim _selectedCallCount As Int32
    ''' <summary>
    ''' Array fields start as Nothing. Reading Length or indexing fails with NullReferenceException
    ''' until the array is created or ReDim'd.
    ''' </summary>
    ''' <summary>
    ''' Like CheckedCallIds and the two arrays below, this is Nothing until assigned.
    ''' </summary>

    Dim _slipText As String
    Dim _dispatchText As String

    ''' <summary>
    ''' Long and Int64 are the same type, so this compares directly with the Int64 tick fields.
    ''' </summary>


End Class
End Namespace
