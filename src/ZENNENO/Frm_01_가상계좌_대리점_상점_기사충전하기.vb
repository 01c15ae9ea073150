' A partial Windows Forms class that declares the controls and the private state of a screen for
' charging an amount to an agency, store or driver. The controls include tabs, search boxes,
' grids, balance labels, a timer and Excel send buttons. The fields pair DataTable objects with
' SqlDataAdapter objects and BindingSource objects, and also hold running totals, search texts and
' bucket arrays. The constructor only calls InitializeComponent. Dispose releases the component
' container and then defers to the base form.
Imports System.Data.SqlClient

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields, and assigning a new
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents P_충전하기_모음 As System.Windows.Forms.Panel
    Friend WithEvents txt_입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_충전금액 As NumberInputControl.NumberInput
    Friend WithEvents btn_상점_기사_충전하기 As System.Windows.Forms.Button
    Friend WithEvents dbg_상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lab_선택_상점_기사명 As System.Windows.Forms.Label
    Friend WithEvents lab_대리점_상점_기사명 As System.Windows.Forms.Label
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents Btn_명단엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점미충전제외잔액 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점미충전잔액 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점현재충전가능잔액 As System.Windows.Forms.Label
    Friend WithEvents lab잔액합계 As System.Windows.Forms.Label
    Friend WithEvents LAB_대리점포인트유지잔액 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Tim_반초단위 As System.Windows.Forms.Timer
    Friend WithEvents btn_미충전잔액계산 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_보낼_대리점_검색하기 As System.Windows.Forms.TextBox
    Friend WithEvents btn_보낼_대리점_전체보기 As System.Windows.Forms.Button
    Friend WithEvents TAB_상점대리점선 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_보낼_대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents DBG_기사명 As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_보낼상점전체 As System.Windows.Forms.Button
    Friend WithEvents TXT_보낼_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_보낼기사전체 As System.Windows.Forms.Button
    Friend WithEvents TXT_보낼_기사검색 As System.Windows.Forms.TextBox
    Friend WithEvents DBG_상점_대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_상점_대리점_검색 As System.Windows.Forms.TextBox
    Friend WithEvents btn_상점대리점_전체 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_기사_대리점명 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_기사_대리점_검색 As System.Windows.Forms.TextBox
    Friend WithEvents btn_기사대리점_전체 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents DBG충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lab_전송대리점명 As System.Windows.Forms.Label

    Private _statusText As String = ""
    ''' <summary>
    ''' These tables and adapters have no initializer, so they stay Nothing until some code assigns
    ''' them, and any read before that would fail.
    ''' </summary>
    Private _sendAgencyTable As DataTable
    Private _sendAgencyAdapter As SqlDataAdapter
    Private _sendStoreTable As DataTable
    Private _sendStoreAdapter As SqlDataAdapter
    Private _resultTable As DataTable
    Private _sendDriverAdapter As SqlDataAdapter
    Private _selectedStoreTable As DataTable
    Private _selectedStoreAdapter As SqlDataAdapter
    Private _selectedAgencyTable As DataTable
    Private _selectedAgencyAdapter As SqlDataAdapter
    Private _selectedDriverTable As DataTable
    Private _selectedDriverAdapter As SqlDataAdapter
    ''' <summary>
    ''' Const values are fixed at compile time and cannot change at run time, so this page size and
    ''' name length apply to the whole form.
    ''' </summary>
    Private Const DefaultPageSize As Integer = 8
    Private Const MaxNameLength As Integer = 9
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the length, so _amountBuckets(9) has 10
    ''' elements (indexes 0 to 9), _countBuckets(10) has 11 and _dayBuckets(12) has 13, all starting
    ''' at 0.
    ''' </summary>
    Private _amountBuckets(9) As Integer
    Private _countBuckets(10) As Integer
    ''' <summary>
    ''' Unlike the string fields below, _lastQuery has no initializer and is Nothing until assigned.
    ''' </summary>
    Private _lastQuery As String
    ''' <summary>
    ''' Amount totals use Long, which holds values beyond Integer's upper limit of 2,147,483,647.
    ''' </summary>
    Private _totalAmount As Long
    Private Const GridColumnCount As Integer = 9
    Private _dayBuckets(12) As Integer
    Private _selectedStoreName As String = ""
    ''' <summary>
    ''' The balance fields are explicitly zeroed, so a sum taken before any load reads 0.
    ''' </summary>
    Private _chargedTotal As Long = 0
    Private _balanceLimit As Long = 0
    Private _exclusionTotal As Long = 0
    Private _pointBalance As Long = 0
    Private _refreshCount As Integer = 0
    Private _lastCheckTime As String = ""
    ''' <summary>
    ''' The search, filter and name strings start as empty strings rather than Nothing.
    ''' </summary>
    Private _agencyFilter As String = ""
    Private _distributorName As String = ""
    Private _sendAgencyText As String = ""
    Private _sendStoreText As String = ""
    Private _sendDriverText As String = ""
    Private _periodStart As String = ""
    Private _driverTable As DataTable
    Private _driverAdapter As SqlDataAdapter
    Private _agencyTable As DataTable
    Private _agencyAdapter2 As SqlDataAdapter
    Private _balanceAmount As Long = 0
    Private _chargeHistoryTable As DataTable
    Private _chargeHistoryAdapter As SqlDataAdapter
    Private _distributorCode As String = ""
    Private _chargeMode As String = ""
    Private _selectedCode As String = ""
    Private _savedAccount As String = ""
    Private _driverKey As String = ""
    ''' <summary>
    ''' Each BindingSource is created when the field is initialized, which happens before the
    ''' constructor body calls InitializeComponent. Because every grid source is a separate
    ''' instance, each keeps its own current position and Filter.
    ''' </summary>
    Private _storeBindingSource As BindingSource = New BindingSource
    Private _lastStoreSearch As String = ""
    Private _agencyStoreBindingSource As BindingSource = New BindingSource
    Private _agencyBindingSource As BindingSource = New BindingSource
    Private _sendAgencyBindingSource As BindingSource = New BindingSource
    Private _agencyTable2 As DataTable
    Private _agencyAdapter As SqlDataAdapter
    Private _storeAgencyTable As DataTable
    Private _storeAgencyAdapter As SqlDataAdapter
    Private _driverAgencyTable As DataTable
    Private _driverAgencyAdapter As SqlDataAdapter
    Private _driverAgencyBindings As BindingSource = New BindingSource
    Private _lastDriverSearch As String = ""
    Private _driverBindingSource As BindingSource = New BindingSource
    Private _lastAgencySearch As String = ""
    Private _agencyFilterText As String = ""
    Private _driverFilterText As String = ""
    Private _backupStoreCode As String = ""
    ''' <summary>
    ''' The backup code and amount are held as String, not as a number, so any arithmetic on them
    ''' needs a conversion first.
    ''' </summary>
    Private _backupAmount As String = ""

    ''' <summary>
    ''' Control setup is delegated entirely to InitializeComponent, which runs after the field
    ''' initializers above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. _components is Nothing when no component was registered in
            ' it.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls, so
            ' it has to run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
