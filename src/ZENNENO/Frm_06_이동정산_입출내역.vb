' Holds the controls and the per-form working state of a Windows Forms window: search boxes, date
' masks, several DataGridViews, a background worker, a timer and a context menu. Each DataTable
' field is paired with a SqlDataAdapter, so query results can be kept between calls. The
' constructor calls InitializeComponent, and Dispose releases the component container before the
' base form cleans up. Option Strict Off allows late binding and implicit narrowing conversions
' anywhere in this class.
Option Explicit On
Option Strict Off

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_06_이동정산_입출내역
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any Handles clause in the class attach to a control as soon as its
    ''' field is assigned, and lets other code in the same assembly reach it.
    ''' </summary>
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn충전내역보기 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents P_대리점입출내역 As System.Windows.Forms.Panel
    Friend WithEvents DBG_대리점카드충전_BK As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_이동정산_항목별_상세내역 As System.Windows.Forms.DataGridView
    Friend WithEvents txt_대리점_대리점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt_대리점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt_대리점_기사검색 As System.Windows.Forms.TextBox
    Friend WithEvents DBG_대리점검색 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_대리점_적요선택_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Btn_대리점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents txt_대리점_적요검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents P_기타내역 As System.Windows.Forms.Panel
    Friend WithEvents lab이전잔액금액 As System.Windows.Forms.Label
    Friend WithEvents dbg충전상세내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lab이전일자 As System.Windows.Forms.Label
    Friend WithEvents dbg_이동정산내역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Back_GW_DB읽기_대리점 As System.ComponentModel.BackgroundWorker
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents Btn_상세내역엑셀 As System.Windows.Forms.Button
    Friend WithEvents btn_이동정산내역 As System.Windows.Forms.Button
    Friend WithEvents Btn_종료 As System.Windows.Forms.Button
    Friend WithEvents dbg_이동정산내역 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Each grid column is kept as its own field, so code can refer to the column object directly.
    ''' </summary>
    Friend WithEvents 대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기사명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 출금종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 출금방향 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시작일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 종료일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 출금금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 누적금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 설정버전 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P_대리점검색_시간 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LAB_합산내용 As System.Windows.Forms.Label
    Friend WithEvents P_지사관리자_대리점선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents cmb_상점_기본대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents DBG_미차감내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 미수금입금하기 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 해당금액입금하기 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The keyword fields start as empty strings rather than Nothing, so comparing or concatenating
    ''' them works before any search has run.
    ''' </summary>
    Dim _dealerKeyword As String = ""
    Dim _storeKeyword As String = ""

    ''' <summary>
    ''' Each DataTable is declared next to its SqlDataAdapter, and both start as Nothing, so any
    ''' code that reads a table must allow for it not having been filled yet.
    ''' </summary>
    Dim _dealerTable As System.Data.DataTable       '데이터테이블
    Dim _dealerAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    Dim _storeTable As System.Data.DataTable       '데이터테이블
    Dim _storeAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    Dim _driverTable As System.Data.DataTable       '데이터테이블
    Dim _driverAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    Dim _chargeTable As System.Data.DataTable       '데이터테이블
    Dim _chargeAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    ''' <summary>
    ''' Unlike the tables, the BindingSource is created together with the form, so it is never
    ''' Nothing.
    ''' </summary>
    Private _bindingSource As New BindingSource

    ''' <summary>
    ''' The paging and wait counters all start at zero.
    ''' </summary>
    Dim _pageIndex As Integer = 0
    Dim _rowCount As Integer = 0
    Dim _readyWaitCount As Integer = 0

    Dim _resultTable As System.Data.DataTable       '데이터테이블
    Dim _resultAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터

    ''' <summary>
    ''' Like the keyword fields, these strings start empty rather than Nothing, and both flags start
    ''' False.
    ''' </summary>
    Dim _fromDate As String = ""
    Dim _agencyName As String = ""
    Dim _isLoading As Boolean = False
    Dim _memo As String = ""
    Dim _isExporting As Boolean = False
    Dim _lastKeyName As String = ""
    Dim _itemName As String = ""
    Dim _itemCode As String = ""

    Dim _settlementTable As System.Data.DataTable       '데이터테이블
    Dim _settlementAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    Dim _sortColumn As String = ""
    Dim _sortDirection As String = ""

    Dim _detailTable As System.Data.DataTable       '데이터테이블
    Dim _detailAdapter As System.Data.SqlClient.SqlDataAdapter    '어뎁터
    Dim _exportFileName As String = ""
    Dim _exportPath As String = ""
    ''' <summary>
    ''' _selectedAmount is an Integer while _balance is a Long, so an amount above 2,147,483,647
    ''' fits only in _balance; assigning such a value to _selectedAmount would overflow.
    ''' </summary>
    Dim _selectedAmount As Integer = 0
    Dim _balance As Long = 0L

    ''' <summary>
    ''' InitializeComponent runs first, so the control fields are set before any other code in the
    ''' constructor could touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure MyBase.Dispose still runs even if disposing the container throws.
        Try
            ' A False disposing value means the call comes from finalization, so managed
            ' components are left alone; the Nothing check covers a form whose container was never
            ' created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
