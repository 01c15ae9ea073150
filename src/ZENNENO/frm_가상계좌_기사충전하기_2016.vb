' Holds the designer-side declarations for a Windows form: its grids, labels, text boxes, buttons
' and combo boxes, plus the data and bookkeeping fields the form's logic works with. The control
' fields are declared WithEvents, so handler methods can attach to them through Handles clauses.
' The constructor builds every control through InitializeComponent, and Dispose tears down the
' component container before the base form.
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets the designer-generated InitializeComponent code, and other code in the
    ''' same assembly, assign and reach these controls directly.
    ''' </summary>
    Friend WithEvents p_충전하기_모음 As System.Windows.Forms.Panel
    Friend WithEvents txt입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt금액 As NumberInputControl.NumberInput
    Friend WithEvents btn_기사충전하기 As System.Windows.Forms.Button
    Friend WithEvents lab기사명 As System.Windows.Forms.Label
    Friend WithEvents dbg명단 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dbg충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents lab대리점명 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lab기사_포인트잔액 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lab현재잔액 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lab출금액 As System.Windows.Forms.Label
    Friend WithEvents lab출금 As System.Windows.Forms.Label
    Friend WithEvents lab입금 As System.Windows.Forms.Label
    Friend WithEvents lab입금액 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lab이전잔액금액 As System.Windows.Forms.Label
    Friend WithEvents lab이전일자 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb종류 As System.Windows.Forms.ComboBox
    Friend WithEvents dbg성명 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lab잔액합계 As System.Windows.Forms.Label
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents CMb_충전종류 As System.Windows.Forms.ComboBox
    Friend WithEvents Dbg_가불내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lab기사_가불_포인트잔액 As System.Windows.Forms.Label
    Friend WithEvents dbg_기사_최종잔액_원본_리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_기사_가불_최종잔액_원본_리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents 기사명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 가불잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lab_선택기사명 As System.Windows.Forms.Label

    '-- 데이터 테이블
    Private _rosterTable As DataTable
    ''' <summary>
    ''' Each DataTable in this block is paired with the SqlDataAdapter declared beside it. Nothing
    ''' here creates them, so every one stays Nothing until other code assigns it.
    ''' </summary>
    Private _rosterAdapter As Data.SqlClient.SqlDataAdapter

    Private _chargeHistoryTable As DataTable
    Private _chargeHistoryAdapter As Data.SqlClient.SqlDataAdapter

    Private _advanceTable2 As DataTable
    Private _advanceAdapter2 As Data.SqlClient.SqlDataAdapter

    Private _finalBalanceTable As DataTable
    Private _finalBalanceAdapter As Data.SqlClient.SqlDataAdapter

    Private _advanceFinalBalanceTable As DataTable
    Private _advanceFinalBalanceAdapter As Data.SqlClient.SqlDataAdapter

    Private _advanceTable As DataTable
    Private _advanceAdapter As Data.SqlClient.SqlDataAdapter

    Private _chargeBalanceTable As DataTable
    Private _chargeBalanceAdapter As Data.SqlClient.SqlDataAdapter

    Private Const DefaultTypeIndex = 8
    Private Const DefaultChargeTypeIndex = 9

    ''' <summary>
    ''' VB array bounds are inclusive, so New Integer(9) gives 10 slots indexed 0 to 9, and
    ''' _depositCounts below, with bound 10, gives 11 slots indexed 0 to 10.
    ''' </summary>
    Private _chargeTypeCounts() As Integer = New Integer(DefaultChargeTypeIndex) {}
    Private _depositCounts() As Integer = New Integer(DefaultChargeTypeIndex + 1) {}

    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, so code reading them before assignment
    ''' must allow for Nothing.
    ''' </summary>
    Private _selectedDriverName As String
    Private _selectedAgencyName As String

    Private _driverBalance As Long

    ''' <summary>
    ''' A class-level Dim is Private, the same as the explicit Private fields above.
    ''' </summary>
    Dim _isLoading As Boolean = False

    ''' <summary>
    ''' Unlike the name fields above, these two start as empty strings, so string operations on them
    ''' before assignment do not meet Nothing.
    ''' </summary>
    Dim str_이전_일자 As String = ""
    Dim _searchDate As String = ""

    Private Const MaxRetryCount As Integer = 9

    ''' <summary>
    ''' Bound 12 gives 13 elements, indexed 0 to 12, all starting at zero.
    ''' </summary>
    Private _columnWidths() As Integer = New Integer(12) {}

    ''' <summary>
    ''' InitializeComponent must run first: until it does, every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only if it was ever created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
