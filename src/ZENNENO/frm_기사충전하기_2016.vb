' Holds the designer half of a Windows Forms form: the constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form. The Friend WithEvents fields expose each control so that Handles clauses elsewhere in the
' partial class can bind to its events. The private fields set up state for other code in the
' class: DataTable and SqlDataAdapter pairs, integer arrays, constants and flags.
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it has
    ''' created and laid out the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on an explicit Dispose (disposing True), and only
            ' if the container was ever created; finalizer calls skip them.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still releases its window handle even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new instance to one of these fields moves its Handles-bound
    ''' event handlers to that instance.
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

    ''' <summary>
    ''' Each DataTable field is paired with a SqlDataAdapter field, and all of them are Nothing
    ''' until assigned.
    ''' </summary>
    Dim _rosterTable As Data.DataTable
    Dim _rosterAdapter As SqlClient.SqlDataAdapter
    Dim _chargeTable As Data.DataTable
    Dim _chargeAdapter As SqlClient.SqlDataAdapter
    Dim _historyTable As Data.DataTable
    Dim _historyAdapter As SqlClient.SqlDataAdapter
    Dim _advanceTable2 As Data.DataTable
    Dim _advanceAdapter2 As SqlClient.SqlDataAdapter
    Dim _advanceDataTable As Data.DataTable
    Dim _advanceAdapter As SqlClient.SqlDataAdapter
    Dim _advanceBalanceTable As Data.DataTable
    Dim _advanceBalanceAdapter As SqlClient.SqlDataAdapter
    Dim _advanceFinalTable As Data.DataTable
    Dim _advanceFinalAdapter As SqlClient.SqlDataAdapter

    Const giCol기사명 As Integer = 8
    ''' <summary>
    ''' ChargeKindCodeNine and ChargeKindLimit are separate constants that happen to share a value,
    ''' so changing one leaves the other as it is.
    ''' </summary>
    Const ChargeKindCodeNine As Integer = 9

    ''' <summary>
    ''' VB bounds are inclusive, so (0 To 9) holds 10 elements and (0 To 10) holds 11, all starting
    ''' at 0.
    ''' </summary>
    Dim _dailyAmounts(0 To 9) As Integer
    Dim _monthlyAmounts(0 To 10) As Integer

    ''' <summary>
    ''' No initializer, so both stay Nothing until code assigns them.
    ''' </summary>
    Dim _currentAgencyCode As String
    Dim _currentAgencyName As String

    Dim _balance As Long

    Dim _isLoading As Boolean = False
    ''' <summary>
    ''' These start as empty strings rather than Nothing, so the first comparison against them needs
    ''' no Nothing check.
    ''' </summary>
    Dim _lastSearchText As String = ""
    Dim _lastFilterText As String = ""

    Const ChargeKindLimit As Integer = 9
    ''' <summary>
    ''' (0 To 12) gives 13 slots, indexed 0 through 12.
    ''' </summary>
    Dim _columnWidths(0 To 12) As Integer

End Class
End Namespace
