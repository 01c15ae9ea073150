' Declares the designer half of a Windows Forms window that combines tabbed data grids, buttons,
' text boxes and two WebBrowser map views. It also holds the form-wide state its event handlers
' share. Controls are WithEvents fields, so handlers declared with Handles bind to them once
' InitializeComponent assigns the instances in the constructor. Six DataTable and SqlDataAdapter
' pairs hold the rows behind the grids. String, index and flag fields carry map, zone, coordinate
' and selection state from one handler to the next. A P/Invoke declaration exposes the urlmon
' feature-control switch, and Dispose releases the designer component container.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D


Imports System.String
Imports System.Net 'DNS FileWeb Tcp
Imports System.Threading 'Thread

Imports System.Data.OleDb


Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new instance to a
    ''' field moves those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents tab_배달지역_요금제 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wwwmap3 As System.Windows.Forms.WebBrowser
    Friend WithEvents DBG_주소즐겨찾기_가나다 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg동별요금표 As System.Windows.Forms.DataGridView
    Friend WithEvents btn선택목적지삭제하기 As System.Windows.Forms.Button
    Friend WithEvents btn동별요금표삭제 As System.Windows.Forms.Button
    Friend WithEvents btn목적지추가하기 As System.Windows.Forms.Button
    Friend WithEvents btn동별요금표저장 As System.Windows.Forms.Button
    Friend WithEvents btn구역설정삭제 As System.Windows.Forms.Button
    Friend WithEvents btn_지정요금설정저장 As System.Windows.Forms.Button
    Friend WithEvents btn지정요금설정시작 As System.Windows.Forms.Button
    Friend WithEvents DBG상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents Lab타이틀 As System.Windows.Forms.Label
    Friend WithEvents btn상점배달지역추가 As System.Windows.Forms.Button
    Friend WithEvents dbg_배달지역상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents btn확 As System.Windows.Forms.Button
    Friend WithEvents btn상점지역저장 As System.Windows.Forms.Button
    Friend WithEvents txt상점배달금액 As System.Windows.Forms.TextBox
    Friend WithEvents txt상점배달지역 As System.Windows.Forms.TextBox
    Friend WithEvents btn배달금액일괄변경 As System.Windows.Forms.Button
    Friend WithEvents btn전체상점에추가 As System.Windows.Forms.Button
    Friend WithEvents dbg상점지역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn선택지역추가 As System.Windows.Forms.Button
    Friend WithEvents btn지역추가 As System.Windows.Forms.Button
    Friend WithEvents btn대리점지역삭 As System.Windows.Forms.Button
    Friend WithEvents cmb상점명 As System.Windows.Forms.ComboBox
    Friend WithEvents btn일괄추가 As System.Windows.Forms.Button
    Friend WithEvents btn대리점지역저장 As System.Windows.Forms.Button
    Friend WithEvents txt대리점배달금액 As System.Windows.Forms.TextBox
    Friend WithEvents txt대리점배달지역 As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents btn종료 As System.Windows.Forms.Button
    Friend WithEvents cmb대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn상점선택지역삭제 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch the grids and
    ''' browsers directly without Invoke.
    ''' </summary>
    Friend WithEvents tim상점선택 As System.Windows.Forms.Timer
    Friend WithEvents DBG연동지역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg대리점지역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG지도연동지역표시3 As System.Windows.Forms.DataGridView
    Friend WithEvents dbgtmp As System.Windows.Forms.DataGridView
    Friend WithEvents cm요금제설정 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택동배달지역추가하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P_목적지_지도에서선택 As System.Windows.Forms.Panel
    Friend WithEvents P_지역설정_전체 As System.Windows.Forms.Panel
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents pnl추가하기 As System.Windows.Forms.Panel
    Friend WithEvents lab좌표지정위도 As System.Windows.Forms.Label
    Friend WithEvents btn_목적지_지도에서_추가 As System.Windows.Forms.Button
    Friend WithEvents lab좌표지정경도 As System.Windows.Forms.Label
    Friend WithEvents LAB목적지명 As System.Windows.Forms.Label
    Friend WithEvents txt목적지명 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num해당설정금액 As NumberInputControl.NumberInput
    Friend WithEvents chk지역설정지도 As System.Windows.Forms.CheckBox
    Friend WithEvents chk지역설정 As System.Windows.Forms.CheckBox
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents btn상점설정일괄저장 As System.Windows.Forms.Button
    Friend WithEvents P_wwwmap3판넬 As System.Windows.Forms.Panel
    Friend WithEvents DBG동별요금표_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents 배달가능동 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS2_요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS2_Recno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents p_특허출원판넬 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gps_지역2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_금액2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_UID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_표시순서2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 중점구하기자료 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P_해당구역설정저장중입니다 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cntx_구역요금수정하기 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_주소즐겨찾기 As System.Windows.Forms.Panel
    Friend WithEvents btn목적지복사 As System.Windows.Forms.Button
    Friend WithEvents CMenu_해당동_즐겨찾기추가 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 전구역요금재설정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_ARS지역설정 As Button

    ''' <summary>
    ''' Each DataTable here is paired with a SqlDataAdapter. In ADO.NET, Fill loads the table and
    ''' Update writes its added, changed and deleted rows back through that adapter's commands, so a
    ''' table should be saved through its own adapter.
    ''' </summary>
    Private _dealerRegionTable As System.Data.DataTable
    Private _dealerRegionAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _regionTable As System.Data.DataTable
    Private _regionAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _districtTable As System.Data.DataTable
    Private _addressAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _agencyTable As System.Data.DataTable
    Private _agencyAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _lastSelectedId As Long
    Private Const _maxRetryCount As Integer = 4
    Private _selectedIndex As Integer
    ''' <summary>
    ''' _agencyName, _agencyAddress and _companyCode have no initializer and stay Nothing until
    ''' assigned, unlike most string fields below, which start as empty strings.
    ''' </summary>
    Private _agencyName As String
    Private _agencyAddress As String
    Private _agencyId As Long
    Private _companyCode As String
    Private _pageStartRow As Long = 0
    Private _pageEndRow As Long = 0
    Private _contextRowIndex As Integer = 0
    Private _currentAddressCode As String = ""
    Private _pendingAgencyName As String = ""
    Private _isReadOnly As Boolean = False
    Private _exceptionMapDirty As Boolean = False
    ''' <summary>
    ''' -1 lies outside every valid DataGridView row index, so it is the starting value before any
    ''' row has been recorded; _currentRowIndex2 and _lastRowIndex start the same way.
    ''' </summary>
    Private _currentRowIndex As Integer = -1
    Private _isDirty As Boolean = False
    Private _isUpdating As Boolean = False
    Private _currentRowIndex2 As Integer = -1
    Private _isZoneChanged As Boolean = False
    Private _viewMode As Integer = 0
    Private _fareId As Long = 0
    ''' <summary>
    ''' Starting these strings as "" rather than Nothing lets String members such as Length, Trim or
    ''' Contains be called on them before the first assignment without a NullReferenceException.
    ''' </summary>
    Private _currentZoneText As String = ""
    Private _currentZoneIndex As Integer = 0
    Private _zoneKeyA As String = ""
    Private _zoneKeyB As String = ""
    Private _zoneCode As String = ""
    Private _latitudeText As String = ""
    Private _longitudeText As String = ""
    Private _shopDeliveryTable As System.Data.DataTable
    Private _shopAdapter As System.Data.SqlClient.SqlDataAdapter
    Private _cachedXml As String = ""
    Private _altRegionKey As String = ""
    Private _cachedAgencyName As String = ""
    Private _cachedRate As Long = 0
    Private _areaCode As Integer = 0
    Private _cachedCount As Integer = 0
    Private _cachedZoneId As Long = 0
    Private _cachedPolygonXml As String = ""
    Private _cachedMapHtml As String = ""

    ''' <summary>
    ''' The flag values are distinct powers of two, so they can be combined with Or and tested with
    ''' And. ModeFlagsAll is 21, which is ModeFlagA + ModeFlagC + ModeFlagE (1 + 4 + 16). As a
    ''' result, (21 And ModeFlagB) is 0 and (21 And ModeFlagC) is 4.
    ''' </summary>
    Private Const ModeFlagsAll As Integer = 21
    Private Const ModeFlagA As Integer = 1
    Private Const ModeFlagB As Integer = 2
    Private Const ModeFlagC As Integer = 4
    Private Const ModeFlagD As Integer = 8
    Private Const ModeFlagE As Integer = 16
    Private Const ModeFlagF As Integer = 32
    Private Const ModeFlagG As Integer = 64
    Private Const ModeFlagH As Integer = 128

    Private _pendingZoneXml As String = ""
    Private _pendingMapUrl As String = ""
    Private _pendingHtml As String = ""
    Private _pendingRateText As String = ""
    Private _pendingShopKey As String = ""
    Private _documentLoaded As Boolean = False
    Private _mapBrowser As System.Windows.Forms.WebBrowser
    Private _allRowsChecked As Boolean = False
    Private _zoneRateTable As System.Data.DataTable
    Private _zoneRateAdapter As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Both Boolean fields start as False: _isInitialized through the type default and _initialized
    ''' through its explicit initializer.
    ''' </summary>
    Private _isInitialized As Boolean
    Private _initialized As Boolean = False
    Private _highlightIndex As Integer = 0
    Private _pendingZoomLevel As Integer = 0
    Private _mapZoomLevel As Integer = 0
    Private _coordinateSource As String = ""
    Private _clickedRowIndex As Integer = 0
    Private _lastRowIndex As Integer = -1
    Private _centerX As String = ""
    Private _centerY As String = ""
    Private _lastMapResponse As String = ""
    Private _isMapDirty As Boolean = False

    ''' <summary>
    ''' ExactSpelling makes the runtime bind to this exact export name without trying A or W
    ''' suffixes. The call turns an Internet Explorer feature control on or off according to
    ''' fEnable, with dwFlags choosing the scope, such as the whole process or the current thread.
    ''' It returns an HRESULT, where zero means success. WebBrowser controls host that engine, so
    ''' the setting applies to them. SuppressUnmanagedCodeSecurity skips the per-call stack walk for
    ''' unmanaged code permission.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled", ExactSpelling:=True)> _
    <System.Security.SecurityCritical()> _
    <System.Security.SuppressUnmanagedCodeSecurity()> _
    Public Shared Function CoInternetSetFeatureEnabled( _
                        ByVal featureEntry As Int32, _
                        ByVal dwFlags As Int32, _
                        ByVal fEnable As Boolean) As Int32
    End Function

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the form, because every control
    ''' field above has no initializer and is Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent() 'Visual Studio에 필요합니다.
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base Form disposal runs even if disposing the component
        ' container throws; that base disposal releases the window handle and child controls.
        Try
            ' disposing is False on the finalizer path, where managed objects such as the
            ' container may already be finalized, so only the True path touches them. The IsNot
            ' Nothing check covers a form that never created a container.
            If disposing AndAlso _components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it.
                _components.Dispose()
            End If
        Finally
            ' Runs on both the disposing and finalizer paths so the Form base class always cleans
            ' up its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
