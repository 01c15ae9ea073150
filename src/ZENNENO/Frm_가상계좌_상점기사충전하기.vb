' Declares the state of a partial Windows Forms class. It holds the designer-style control fields
' (grids, labels, masked date boxes, a numeric input, a combo box, check boxes, buttons and a
' timer), paired DataTable and SqlDataAdapter fields, counters, and Long amount fields. The
' constructor builds the controls, and Dispose releases the component container before the base
' form. The fields here are only declared and given their starting values.
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor's only step is InitializeComponent. It must come first because every
    ''' WithEvents control field is Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form itself is still released.
        Try
            ' Components are released only on an explicit Dispose (disposing True). _components
            ' can be Nothing when the form has no designer components.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to a field
    ''' moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents P_충전하기_모음 As System.Windows.Forms.Panel
    Friend WithEvents txt입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt금액 As NumberInputControl.NumberInput
    Friend WithEvents btn_상점_기사_충전하기 As System.Windows.Forms.Button
    Friend WithEvents dbg명단 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Label
    Friend WithEvents dbg충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents lab대리점명 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_기사명 As System.Windows.Forms.Label
    Friend WithEvents Lab_선택_상점_기사_현재잔액 As System.Windows.Forms.Label
    Friend WithEvents lab_선택_상점_기사명 As System.Windows.Forms.Label
    Friend WithEvents lab_DB선택_상점_기사명 As System.Windows.Forms.Label
    Friend WithEvents lab_선택상점_기사_잔액 As System.Windows.Forms.Label
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents lab기사_가불_포인트잔액 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CMb_충전종류 As System.Windows.Forms.ComboBox
    Friend WithEvents dbg_상점기사_가불_최종잔액_원본_리스트XX As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_상점_기사_최종잔액_원본_리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_상점_기사명_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents lab_선택상점 As System.Windows.Forms.Label
    Friend WithEvents Btn_명단엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 충전_상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 충전_잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 충전_가불잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점미충전제외잔액 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점미충전잔액 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점현재충전가능잔액 As System.Windows.Forms.Label
    Friend WithEvents lab잔액합계 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CHK_대리점충전상점 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_대리점충전기사 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LAB_대리점포인트유지잔액 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Tim_반초단위 As System.Windows.Forms.Timer
    Friend WithEvents btn_미충전잔액계산 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_검색하기 As System.Windows.Forms.TextBox
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button

    Dim AgentCode As String = ""

    ''' <summary>
    ''' Each DataTable is paired with a SqlDataAdapter. Both stay Nothing until assigned, so using
    ''' them before that raises NullReferenceException.
    ''' </summary>
    Dim _driverDataTable As DataTable
    Dim _driverDataAdapter As SqlClient.SqlDataAdapter

    Dim _dataTable As DataTable
    Dim _dataAdapter2 As SqlClient.SqlDataAdapter

    Dim HistoryTable As DataTable
    Dim HistoryAdapter As SqlClient.SqlDataAdapter

    Dim _balanceDataTable As DataTable
    Dim _balanceDataAdapter As SqlClient.SqlDataAdapter

    Dim _agencyDataTable As DataTable
    Dim _agencyDataAdapter As SqlClient.SqlDataAdapter

    Dim _balanceTable As DataTable
    Dim _dataAdapter As SqlClient.SqlDataAdapter

    Const ShortLength As Integer = 8
    Const LongLength As Integer = 9

    ''' <summary>
    ''' A VB array size is an upper bound, so New Integer(LongLength) gives 10 slots, indices 0 to
    ''' 9.
    ''' </summary>
    Dim _slotCounts As Integer() = New Integer(LongLength) {}
    ''' <summary>
    ''' New Integer(10) gives 11 slots, indices 0 to 10.
    ''' </summary>
    Dim _levelCounts As Integer() = New Integer(10) {}

    Dim _currentDateTime As String
    Dim _sessionToken As String

    ''' <summary>
    ''' As a Long field, it starts at 0.
    ''' </summary>
    Dim _pendingAmount As Long

    ''' <summary>
    ''' MediumLength equals LongLength, both 9.
    ''' </summary>
    Const MediumLength As Integer = 9

    ''' <summary>
    ''' New Integer(12) gives 13 slots, indices 0 to 12, so index 12 is valid.
    ''' </summary>
    Dim _monthSlots As Integer() = New Integer(12) {}

    Dim StatusMessage As String = ""

    ''' <summary>
    ''' These amounts start at 0 and use Long, so they can exceed Integer's 2,147,483,647 limit
    ''' without overflow.
    ''' </summary>
    Dim _totalCharged As Long = 0
    Dim ChargeLimit As Long = 0
    Dim _chargedAmount As Long = 0
    Dim _agencyBalance As Long = 0
    Dim CurrentBalance As Long = 0

    ''' <summary>
    ''' IdleTickCount starts at 0.
    ''' </summary>
    Dim IdleTickCount As Integer = 0

    ''' <summary>
    ''' _draftMemo and _draftAmount start as empty strings rather than Nothing, so string operations
    ''' on them work before they are assigned.
    ''' </summary>
    Dim _draftMemo As String = ""
    Dim _draftAmount As String = ""
End Class
End Namespace
