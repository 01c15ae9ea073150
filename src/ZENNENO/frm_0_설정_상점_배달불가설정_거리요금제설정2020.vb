' Declares a Windows Forms window built from tabs, data grids, three WebBrowser panes, text boxes
' and buttons, along with the private state it carries between events: DataTable and
' SqlDataAdapter pairs, search and filter strings, row indexes, dirty and ready flags, and a set
' of power-of-two constants. Every control is a Friend WithEvents field, so methods of the class
' can attach to its events with Handles clauses. A shared P/Invoke into urlmon.dll exposes
' CoInternetSetFeatureEnabled, which switches Internet feature controls that govern hosted
' WebBrowser controls. Construction runs InitializeComponent, and Dispose releases the components
' container before the base form.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.DateTime
Imports System.Runtime.InteropServices
Imports System.Security

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    'Windows 폼 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from the whole assembly, and WithEvents lets any method
    ''' declare a Handles clause on it; reassigning one of these fields moves those handlers to the
    ''' new object.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_대리점_배달불가동_설정하기 As System.Windows.Forms.Button
    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents tab요금제구분 As System.Windows.Forms.TabControl
    Friend WithEvents 지도영역설정 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents btn지도설정저장1 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정시작1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DBG지도연동지역표시3 As System.Windows.Forms.DataGridView
    Friend WithEvents btn지도설정삭제3 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정저장3 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정시작3 As System.Windows.Forms.Button
    Friend WithEvents wwwmap3 As System.Windows.Forms.WebBrowser
    Friend WithEvents wwwmap2 As System.Windows.Forms.WebBrowser
    Friend WithEvents P_예외지역_설정_map2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This column set mirrors the one suffixed 1 below (지역, 금액, UID, 표시순서); set 1 also adds a 설정
    ''' check box, 구역명, a 종류 combo box and an XML column.
    ''' </summary>
    Friend WithEvents gps_지역2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_금액2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_UID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_표시순서2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P_예외지역_설정_map2_배경 As System.Windows.Forms.Panel
    Friend WithEvents DBG_배달가능_동할증내용 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents txt_대리점_동검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DBG연동지역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달가능동_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체선택 As System.Windows.Forms.Button
    Friend WithEvents DBG지도연동지역표시1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The check-box column stores Boolean cell values, so code reading it must handle the
    ''' unchecked or Nothing value of a new row.
    ''' </summary>
    Friend WithEvents GPS_설정 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GPS_지역1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_구역명1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_종류1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents GPS_금액1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_UID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_표시순서1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도연동1_XML As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점개별설정 As System.Windows.Forms.TabPage
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점_동명 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달불가_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_대리점_동명_BK As System.Windows.Forms.DataGridView
    Friend WithEvents D_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents D_동명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D_REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_개별설정 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점위치 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점그룹 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 전체선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dbg_상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_상점_전체보기 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_대리점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt_상점_동검색 As System.Windows.Forms.TextBox
    Friend WithEvents btn_상점검색_전체 As System.Windows.Forms.Button
    Friend WithEvents btn_그룹검색_전체 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_상점선택 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점_상점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달불가_상점_전체_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_상점그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DBG_상점배달가능여부 As System.Windows.Forms.DataGridView
    Friend WithEvents S_설정_대리점_상점여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_동명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DBG_상점배달가능여부_BK As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_배달불가_상점원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_선택상점_배달불가설정 As System.Windows.Forms.Button
    Friend WithEvents btn_상점_동선택 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents P_배달불가동_설정 As System.Windows.Forms.Panel
    Friend WithEvents btn_상저개별설정닫기 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점_배달동 As System.Windows.Forms.DataGridView
    Friend WithEvents LAB_배달불가지역 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Each DataTable here is paired with a SqlDataAdapter of the same stem, so fills and updates
    ''' for one table should go through its own adapter to keep the commands and schema in step.
    ''' </summary>
    Private _dtDongs As System.Data.DataTable
    Private _adapterDongs As SqlDataAdapter
    Private _dtDongSource As System.Data.DataTable
    Private _adapterDongSource As SqlDataAdapter
    Private _dtStoreSource As System.Data.DataTable
    Private _adapterStoreSource As SqlDataAdapter
    ''' <summary>
    ''' _lastPushTime and _groupFilter have no initializer and start as Nothing, unlike the string
    ''' fields further down that start empty, so comparisons with "" behave differently for them.
    ''' </summary>
    Private _lastPushTime As String
    Private _groupFilter As String
    Private _isLoaded As Boolean
    ''' <summary>
    ''' Starts at 0 because a Long field without an initializer gets the type default.
    ''' </summary>
    Private _lastUpdateTicks As Long
    Private _dealerSearchText2 As String = ""
    Private _addressInput As String = ""
    Private _dongSearchText As String = ""
    Private _areaFilterText As String = ""
    ''' <summary>
    ''' _selectedRowIndex starts at the first grid row (0), while _lastRowIndex starts at -1, below
    ''' any valid DataGridView row index, so the first real row always differs from it.
    ''' </summary>
    Private _selectedRowIndex As Integer = 0
    Private _lastRowIndex As Integer = -1
    Private _isDirty As Boolean = False
    ''' <summary>
    ''' Equals Flag1 Or Flag4 Or Flag16 (1 + 4 + 16 = 21); each FlagN value below is a distinct
    ''' power of two, so they can be combined with Or and tested with And without overlapping bits.
    ''' </summary>
    Private Const FlagDefaultMask As Integer = 21
    Private Const Flag1 As Integer = 1
    Private Const Flag2 As Integer = 2
    Private Const Flag4 As Integer = 4
    Private Const Flag8 As Integer = 8
    Private Const Flag16 As Integer = 16
    Private Const Flag32 As Integer = 32
    Private Const Flag64 As Integer = 64
    Private Const Flag128 As Integer = 128
    ''' <summary>
    ''' The pending strings start empty rather than Nothing, so Len or = "" checks on them are valid
    ''' before anything has been assigned.
    ''' </summary>
    Private _pendingDongCode As String = ""
    Private _pendingStoreCode As String = ""
    Private _pendingGroupCode As String = ""
    Private _pendingAreaXml As String = ""
    Private _pendingSaveXml As String = ""

    ''' <summary>
    ''' The ready and loaded flags both start False and must be set by the class itself; nothing in
    ''' the declarations sets them.
    ''' </summary>
    Private _isMapReady As Boolean = False
    Private _documentLoaded As Boolean = False
    ''' <summary>
    ''' Declared without WithEvents, so a Handles clause cannot target it and any event wiring for
    ''' this browser needs AddHandler.
    ''' </summary>
    Private _browser As System.Windows.Forms.WebBrowser
    Private _allDongChecked As Boolean = False
    Private _allSearchResultChecked As Boolean = False
    Private _allRegionChecked As Boolean = False
    Private _dealerFilter As String = ""
    Private _storeFilter As String = ""
    Private _dealerSearchText As String = ""
    ''' <summary>
    ''' Holds the second DataTable/SqlDataAdapter pair for the GPS zone grid, matched by
    ''' _isGpsChanged and _gpsDisplayFilter.
    ''' </summary>
    Private _dtGpsZones As System.Data.DataTable
    Private _adapterGpsZones As SqlDataAdapter
    Private _isGpsChanged As Boolean = False
    Private _gpsDisplayFilter As String = ""
    Private _dtSurcharge As System.Data.DataTable
    Private _adapterSurcharge As SqlDataAdapter
    ''' <summary>
    ''' Unlike the other tables, _dealerStoreTable has no adapter of the same stem;
    ''' _adapterSurchargeSource is the adapter declared beside it.
    ''' </summary>
    Private _dealerStoreTable As System.Data.DataTable
    Private _adapterSurchargeSource As SqlDataAdapter
    Private _isSurchargeDirty As Boolean = False

    ''' <summary>
    ''' ExactSpelling makes the runtime bind to this exact export name without trying A or W
    ''' suffixes, and SuppressUnmanagedCodeSecurity skips the code-access stack walk on each call.
    ''' fEnable is marshalled as a four-byte Win32 BOOL and the Integer result carries the HRESULT;
    ''' featureEntry selects the feature and dwFlags selects the scope it applies to.
    ''' </summary>
    <DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True)> _
    <SuppressUnmanagedCodeSecurity()> _
    <SecurityCritical()> _
    Public Shared Function CoInternetSetFeatureEnabled(ByVal featureEntry As Integer, ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Construction only calls InitializeComponent, so every state field keeps its declared
    ''' initializer or type default until later code changes it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form release its handle and controls even if disposing the
        ' components container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), not from
            ' finalization, and only if it was ever assigned.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Must run last and exactly once per call so the Form base class can complete its own
            ' cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
