' Holds the state of a Windows Forms window: its designer-declared controls,
' DataTable/SqlDataAdapter pairs, bit-flag constants and private working fields that the form's
' handlers share. The constructor builds the controls through InitializeComponent and then calls
' WireViewHandlers. Dispose releases the component container before handing off to the base form.
' All fields are instance members, so every handler on one form instance reads and writes the same
' values. Several grids, three WebBrowser controls and two timers are declared here.
Imports System.Windows.Forms.Control
Imports System.Xml.Serialization
Imports System.Web
Imports System.Data.SqlClient
Imports System.Activator

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Friend WithEvents dbg상점명 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Each WithEvents field hooks any Handles-clause handlers when the field is assigned.
    ''' Assigning a different control to the field later moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents num기본거리1 As NumberInputControl.NumberInput
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents num기본요금1 As NumberInputControl.NumberInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents num초과거리 As NumberInputControl.NumberInput
    Friend WithEvents num초과요금 As NumberInputControl.NumberInput
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn설정취소 As System.Windows.Forms.Button
    Friend WithEvents btn설정하기 As System.Windows.Forms.Button
    Friend WithEvents dbgtmp As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn배달가능동Q As System.Windows.Forms.Button
    Friend WithEvents cm요금제설정 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택동삭제하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 선택동배달지역추가하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents tab요금제구분 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lab추가할증 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lab초과요금 As System.Windows.Forms.Label
    Friend WithEvents lab초과거리 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lab기본요금 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lab기본거리 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dbg구간별거리요금설정 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg배달가능동 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These text-box columns belong to the grids above them. A cell's value comes back as Object
    ''' and must be converted before any arithmetic.
    ''' </summary>
    Friend WithEvents 시작거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 최대거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The WebBrowser controls are declared WithEvents, so document and navigation events reach
    ''' Handles-clause handlers only after InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn지도설정삭제1 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정저장1 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정시작1 As System.Windows.Forms.Button
    Friend WithEvents DBG지도연동지역표시1 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG연동지역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DBG지도연동지역표시3 As System.Windows.Forms.DataGridView
    Friend WithEvents btn지도설정삭제3 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정저장3 As System.Windows.Forms.Button
    Friend WithEvents btn지도설정시작3 As System.Windows.Forms.Button
    Friend WithEvents wwwmap3 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch these
    ''' controls without Invoke.
    ''' </summary>
    Friend WithEvents tim상점선택 As System.Windows.Forms.Timer
    Friend WithEvents DB갯수 As System.Windows.Forms.Label
    Friend WithEvents 선택행번호 As System.Windows.Forms.Label
    Friend WithEvents wwwmap2 As System.Windows.Forms.WebBrowser
    Friend WithEvents P_예외지역_설정_map2 As System.Windows.Forms.Panel
    Friend WithEvents gps_지역2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_금액2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_UID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_표시순서2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cntx_구역요금수정하기 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn전체복사_2 As System.Windows.Forms.Button
    Friend WithEvents btn구역복사_구역만복사 As System.Windows.Forms.Button
    Friend WithEvents P_복사종류별_내용 As System.Windows.Forms.Panel
    Friend WithEvents lab_복사종류별_설명2 As System.Windows.Forms.Label
    Friend WithEvents lab_복사종류별_설명1 As System.Windows.Forms.Label
    Friend WithEvents lab_복사종류별_설명0 As System.Windows.Forms.Label
    Friend WithEvents lab_복사종류별_설명3 As System.Windows.Forms.Label
    Friend WithEvents P_예외지역_설정_map2_배경 As System.Windows.Forms.Panel
    Friend WithEvents p_거리요금설정_금액_거리_배경 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents p_배달가능동_배경 As System.Windows.Forms.Panel
    Friend WithEvents DBG_배달가능_동할증내용 As System.Windows.Forms.DataGridView
    Friend WithEvents btn구역복사_동만복사 As System.Windows.Forms.Button
    Friend WithEvents P_거리요금_방법선택 As System.Windows.Forms.Panel
    Friend WithEvents RD_거리요금제기본 As System.Windows.Forms.RadioButton
    Friend WithEvents RD_내비요금제 As System.Windows.Forms.RadioButton
    Friend WithEvents GPS_지역1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_구역명1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the neighbouring text-box columns, this is a combo-box column. Its cell value must
    ''' match an item in the column's list, or the grid raises a DataError.
    ''' </summary>
    Friend WithEvents GPS_종류1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents GPS_금액1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_UID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GPS_표시순서1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도연동1_XML As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tim_그리기 As System.Windows.Forms.Timer
    Friend WithEvents Btn_해당동_예외지역설정 As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite the Btn prefix, these two are Labels. They raise Click but cannot take focus, so
    ''' Enter and Space never trigger them the way they would a Button.
    ''' </summary>
    Friend WithEvents Btn_해당동_예외지역설정_2 As System.Windows.Forms.Label
    Friend WithEvents Btn_해당동_예외지역설정_1 As System.Windows.Forms.Label
    Friend WithEvents dbg상점명_ORG As System.Windows.Forms.DataGridView
    Friend WithEvents A_배달가능동 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A_추가할증 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A_지정금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents A_순서 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents 상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점위치 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기본거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기본요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 거리추가 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 초과거리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 초과요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지도경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 주소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 배달가능동 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 거리요금구분 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 구간별요금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 지정금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_구간요금복사 As System.Windows.Forms.Button

    ''' <summary>
    ''' Each DataTable is paired with the SqlDataAdapter declared beside it. Keep a table and its
    ''' adapter together when changing how either is filled or saved.
    ''' </summary>
    Private _storeTable As DataTable
    Private _storeAdapter As SqlDataAdapter
    Private _agencyTable As DataTable
    Private _agencyAdapter As SqlDataAdapter
    Private _areaTable As DataTable
    Private _areaAdapter As SqlDataAdapter
    Private _exceptionTable As DataTable
    Private _exceptionAdapter As SqlDataAdapter
    Private _deliveryTable As DataTable
    Private _deliveryAdapter As SqlDataAdapter
    Private _resultTable As DataTable
    Private _dataAdapter As SqlDataAdapter

    Private Const MapCount As Integer = 4
    ''' <summary>
    ''' The upper bound of 5 gives six elements, indices 0 through 5, all starting at 0.
    ''' </summary>
    Private _distanceBandCounts(5) As Integer
    ''' <summary>
    ''' These two strings have no initializer and start as Nothing. Calling a String method such as
    ''' Length on them before assignment throws a NullReferenceException. The strings below that
    ''' start with "" do not have this problem.
    ''' </summary>
    Private _storeNameKey As String
    Private _lastQuery As String
    ''' <summary>
    ''' The Long type matches DateTime.Ticks, where 10,000,000 ticks make one second. A gap of 5
    ''' seconds is therefore 50,000,000.
    ''' </summary>
    Private _lastSaveTicks As Long
    Private _deliverableDongs As String = ""
    Private _pendingSortKey As String = ""
    Private _currentAreaKey As String = ""
    Private _baseRateGroup As Integer = 0
    ''' <summary>
    ''' The field starts at -1, which is never a valid DataGridView row index. A check against -1
    ''' can therefore tell "no row yet" apart from row 0.
    ''' </summary>
    Private _selectedRowIndex As Integer = -1

#Region "지도연결 관련"

    ''' <summary>
    ''' Both flags start False and are not reset here, so any handler that sets them must also clear
    ''' them.
    ''' </summary>
    Private _isDirty As Boolean = False
    Private _isMapReady As Boolean = False

#End Region

#Region "구분 변수명"

    ''' <summary>
    ''' Each value is a distinct power of two, so the flags can be ORed together and tested with And
    ''' without colliding. For example, FlagBasicFee Or FlagExcessDistance gives 1 + 8 = 9, and 9
    ''' And FlagExcessDistance is non-zero while 9 And FlagExcessFee is 0. The largest combination
    ''' of all eight flags is 255.
    ''' </summary>
    Private Const FlagBasicFee As Integer = 1
    Private Const FlagExcessFee As Integer = 2
    Private Const FlagBasicDistance As Integer = 4
    Private Const FlagExcessDistance As Integer = 8
    Private Const FlagSurcharge As Integer = 16
    Private Const FlagFixedAmount As Integer = 32
    Private Const FlagDongArea As Integer = 64
    Private Const FlagMapLink As Integer = 128

#End Region

#Region "맵 관련 추가Url"

    ''' <summary>
    ''' Dim at class level declares a Private instance field, so these behave like the Private
    ''' fields around them.
    ''' </summary>
    Dim _mapExtraUrl As String = ""
    Dim _dongKey As String = ""
    Dim _mapXml As String = ""
    Dim _areaXml As String = ""
    Dim _feeXml As String = ""

#End Region

    Private _isAutoRefresh As Boolean = False
    Private _documentLoaded As Boolean = False
    Private _mapBrowser As System.Windows.Forms.WebBrowser
    Private _lastRefreshTicks As Long = 0L
    Private _lastMapUrl As String = ""
    Private _mapZoomLevel As Integer = 0
    Private _copySourceKey As String = ""
    Private _copyTargetKey As String = ""
    Private _copyLabelText As String = ""
    Private _dongNameFilter As String = ""
    Private _centerLatitude As String = ""
    Private _centerLongitude As String = ""
    Private _hasChanges As Boolean = False
    Private _isExceptionMode As Boolean = False
    Private _exceptionAreaIndex As Integer = 0
    Private _selectedAreaKey As String = ""
    ''' <summary>
    ''' Unlike _selectedRowIndex, these row fields start at 0, which is itself a valid row. They
    ''' cannot signal that no row has been chosen.
    ''' </summary>
    Private _currentRowIndex As Integer = 0
    Private _currentRow As Integer = 0
    Private _editRowIndex As Integer = 0
    Private _pendingPolygonXml As String = ""
    Private _pendingGpsXml As String = ""
    Private _mouseDownRowIndex As Integer = 0
    Private _areaSearchKey As String = ""
    Private _exceptionZoneFlagA As Boolean = False
    Private _exceptionZoneFlagC As Boolean = False
    ''' <summary>
    ''' -1 is outside the valid index range of any tab or list, so it marks "none active" until
    ''' something assigns a real index.
    ''' </summary>
    Private _activeMapIndex As Integer = -1
    Private _isMapEditing As Boolean = False
    Private _activeTabIndex As Integer = -1
    ''' <summary>
    ''' Starts False. A handler that sets it must clear it on every exit path, including exceptions,
    ''' or later checks will see the form as still saving.
    ''' </summary>
    Private _isSaving As Boolean = False
    Private _highlightedRowCount As Integer = 0
    Private _firstSelectedRowIndex As Integer = 0
    Private _drawStep As Integer = 0
    Private _redrawCount As Integer = 0
    Private _lastDongName As String = ""
    Private _lastStoreName As String = ""
    Private _lastAreaName As String = ""

#Region "FormRegion 초기화"
    ''' <summary>
    ''' Declares the URLMon CoInternetSetFeatureEnabled function, which switches Internet Explorer
    ''' feature controls that affect WebBrowser controls in this process. The result is an HRESULT
    ''' returned as Integer, where 0 means success. fEnable is marshalled as a four-byte Win32 BOOL,
    ''' and the feature and flag numbers are passed to the native call unchanged.
    ''' </summary>
    Public Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" ( _
          ByVal featureEntry As Integer, _
          ByVal dwFlags As Integer, _
          ByVal fEnable As Boolean) _
      As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents control field is assigned before
    ''' WireViewHandlers runs. Reversing the two calls would leave that method looking at Nothing
    ''' fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        WireViewHandlers()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if disposing a component throws.
        Try
            ' Managed components are released only when disposing is True. When the call comes
            ' from finalization (False), other managed objects may already be finalized and must
            ' not be touched.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Base disposal releases the window handle and child controls whatever happened to
            ' _components above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
