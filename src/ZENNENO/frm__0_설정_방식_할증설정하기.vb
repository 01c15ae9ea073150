' Declares the state of a partial, designer-attributed Windows Forms form: its controls, three
' DataTable and SqlDataAdapter pairs, three parallel string arrays, and scalar counters, flags and
' indexes. The constructor builds the controls through InitializeComponent and then calls
' WireHandlers. Dispose releases the designer's component container before the base form. Most
' controls are declared WithEvents, so other parts of the partial class can handle their events
' with Handles clauses. This part only declares the tables, adapters and arrays; nothing here
' fills or reads them.
Imports System.Data.SqlClient
Imports NUMBERiNPUTcONTROL

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the base form always gets to release its own handles.
        Try
            ' Owned components are disposed only on the explicit Dispose path (disposing True),
            ' not on the finalizer path. The Nothing check covers forms whose designer never
            ' created a container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base call comes last so the container's components are released before the form
            ' itself is torn down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 폼 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in this partial class bind to these controls' events with
    ''' Handles clauses. Reassigning one of these fields moves those bindings to the new instance.
    ''' </summary>
    Friend WithEvents num매일시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chk매일적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num매일종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num매일시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num매일종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' VB name lookup ignores case, so this qualified NumberInputControl prefix and the imported
    ''' NUMBERiNPUTcONTROL namespace are matched the same way.
    ''' </summary>
    Friend WithEvents txt매일적용금액 As NumberInputControl.NumberInput
    Friend WithEvents cmb임시내용 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt임시적용금액 As NumberInputControl.NumberInput
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents chk임시적용 As System.Windows.Forms.CheckBox
    Friend WithEvents btn설정저장 As System.Windows.Forms.Button
    Friend WithEvents btn설정취소 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn지연시간 As System.Windows.Forms.Button
    Friend WithEvents num배달지연 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TabControl and its three TabPage fields are declared together. A page appears on the
    ''' control only if it is added to the TabPages collection, which this part does not do.
    ''' </summary>
    Friend WithEvents tab할인할증 As System.Windows.Forms.TabControl
    Friend WithEvents 할증일괄 As System.Windows.Forms.TabPage
    Friend WithEvents 할증개별 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents num상점시간할증종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num상점시간할증시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num상점시간할증종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num상점시간할증시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk시간할증적용 As System.Windows.Forms.CheckBox
    Friend WithEvents btn상점설정나가기 As System.Windows.Forms.Button
    Friend WithEvents btn상점설정저장하기 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dbg상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents num주말할증금액 As NumberInputControl.NumberInput
    Friend WithEvents num즉시할증금액 As NumberInputControl.NumberInput
    Friend WithEvents num시간할증금액 As NumberInputControl.NumberInput
    Friend WithEvents pan시간할증적용 As System.Windows.Forms.Panel
    Friend WithEvents pan즉시할증적용 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chk즉시할증적용 As System.Windows.Forms.CheckBox
    Friend WithEvents pan주말할증적용 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk주말할증적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LAB_시간할증_적용종류 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LAB_즉시할증_적용종류 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chk시간주말 As System.Windows.Forms.CheckBox
    Friend WithEvents chk즉시주말 As System.Windows.Forms.CheckBox
    Friend WithEvents chk시간즉시 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lab현재설정방식 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn시간저장 As System.Windows.Forms.Button
    Friend WithEvents btn시간변경 As System.Windows.Forms.Button
    Friend WithEvents P즉시할증 As System.Windows.Forms.Panel
    Friend WithEvents P시간할증 As System.Windows.Forms.Panel
    Friend WithEvents DBG상점리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents btn모두선택 As System.Windows.Forms.Button
    Friend WithEvents btn시간할증모두선택 As System.Windows.Forms.Button
    Friend WithEvents dbg상점즉시할증 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' DataGridView columns are declared as fields too, so code can refer to a specific column
    ''' object instead of looking it up by name or index.
    ''' </summary>
    Friend WithEvents 즉시할증선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 즉시할증상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg상점시간할증 As System.Windows.Forms.DataGridView
    Friend WithEvents 시간할증선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 시간할증상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chk_주말할증_적용대리점방식 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_주말할증금액 As NumberInputControl.NumberInput
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents 할증합산 As System.Windows.Forms.TabPage
    Friend WithEvents pan시간할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents btn시간저장__할증방식3 As System.Windows.Forms.Button
    Friend WithEvents btn시간변경_A As System.Windows.Forms.Button
    Friend WithEvents chk시간할증적용_할증방식3 As System.Windows.Forms.CheckBox
    Friend WithEvents num상점시간할증시작시__할증방식3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num상점시간할증시작분__할증방식3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents num상점시간할증종료분__할증방식3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents num상점시간할증종료시__할증방식3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents P_할증금액적용 As System.Windows.Forms.Panel
    Friend WithEvents num시간할증금액__할증방식3 As NumberInputControl.NumberInput
    Friend WithEvents num주말할증금액__할증방식3 As NumberInputControl.NumberInput
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents num즉시할증금액__할증방식3 As NumberInputControl.NumberInput
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents dbg상점명_할증방식3 As System.Windows.Forms.DataGridView
    Friend WithEvents btn상점설정나가기_A As System.Windows.Forms.Button
    Friend WithEvents btn상점설정저장하기_A As System.Windows.Forms.Button
    Friend WithEvents pan즉시할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents chk즉시할증적용_할증방식3 As System.Windows.Forms.CheckBox
    Friend WithEvents pan주말할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents chk주말할증적용_할증방식3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Several DataGridView fields are declared in pairs, each with one name and a second name
    ''' carrying a suffix. This part does not show how the two grids in a pair relate.
    ''' </summary>
    Friend WithEvents DBG_상점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_상점검색 As TextBoxHint
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CMB_시간할증_적용여부 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_할증_즉시적용 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_선택취소 As System.Windows.Forms.Button
    ''' <summary>
    ''' These thirteen text columns are declared as separate fields. Code can therefore reach each
    ''' column directly without depending on its display position.
    ''' </summary>
    Friend WithEvents 그룹 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증적용여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증시작시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증시작분 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증종료시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시간할증종료분 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 즉시할증적용여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 즉시할증금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 주말할증적용여부 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 주말할증금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_그룹선택 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmb_상점_그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents DBG_상점__할증방식3_원본 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Class-level Dim fields are Private in VB. The three table and adapter pairs have no
    ''' initializer, so each field is Nothing until some other method assigns it.
    ''' </summary>
    Dim _storeDataTable As DataTable
    Dim _storeDataAdapter As SqlDataAdapter
    Dim ItemTable As DataTable
    Dim ItemAdapter As SqlDataAdapter
    Dim GroupTable As DataTable
    Dim GroupAdapter As SqlDataAdapter

    ''' <summary>
    ''' Starts as False because it has no initializer.
    ''' </summary>
    Dim _isDataReady As Boolean
    ''' <summary>
    ''' The bound is a Const, so the array declarations below can use it as their size at compile
    ''' time.
    ''' </summary>
    Const MaxItemCount As Integer = 25
    ''' <summary>
    ''' In VB the number in parentheses is the upper bound, not the length. With MaxItemCount = 25,
    ''' each of the three arrays has 26 slots, indexed 0 through 25. Each slot starts as Nothing.
    ''' </summary>
    Dim _itemNames(MaxItemCount) As String
    Dim _newValues(MaxItemCount) As String
    Dim _oldValues(MaxItemCount) As String
    ''' <summary>
    ''' InitializeComponent must run first so that the control fields are populated before anything
    ''' else in construction uses them.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' WireHandlers runs after InitializeComponent. Any handler it attaches therefore goes to
        ' the controls that InitializeComponent has just created.
        WireHandlers()

    End Sub
    ''' <summary>
    ''' A Long with no initializer, so it starts at 0.
    ''' </summary>
    Private _changeNumber As Long
    ''' <summary>
    ''' These strings are given an initial value instead of being left Nothing, so reading them
    ''' before the first assignment does not hit a null reference.
    ''' </summary>
    Private _lastStoreName As String = ""
    Private _currentStoreKey As String = ""
    ''' <summary>
    ''' The three Integer values and the counters below all start at 0 explicitly. Integer limits
    ''' them to the 32-bit signed range.
    ''' </summary>
    Private Surcharge2Value As Integer = 0
    Private Surcharge3Value As Integer = 0
    Private Surcharge1Value As Integer = 0
    Private _selectedStoreCount As Integer = 0
    ''' <summary>
    ''' This field and MethodType below are separate Integer fields that both start at 0. Nothing in
    ''' this part links them or gives either one a meaning.
    ''' </summary>
    Private _activeMethod As Integer = 0
    Private _lastSelectedIndex As Integer = 0
    Private _totalStoreCount As Integer = 0

    ''' <summary>
    ''' The three tick fields are Long, so they can hold values beyond the Integer range. Each
    ''' starts at 0.
    ''' </summary>
    Private _instantSurchargeTicks As Long = 0
    Private _timeSurchargeTicks As Long = 0
    Private _weekendSurchargeTicks As Long = 0

    Private MethodType As Integer = 0

    ''' <summary>
    ''' The four Boolean flags start as False, so the form begins with none of these states set.
    ''' </summary>
    Private HasPendingChanges As Boolean = False
    Private _isUpdating As Boolean = False
    ''' <summary>
    ''' The two flags are independent; setting one does not change the other.
    ''' </summary>
    Private _allRowsCheckedA As Boolean = False
    Private _allRowsCheckedB As Boolean = False

    ''' <summary>
    ''' Initialized the same way as the strings above, so the field is never Nothing before its
    ''' first assignment.
    ''' </summary>
    Private _currentGroupName As String = ""
    ''' <summary>
    ''' Both indexes start at 0. Zero is also a valid first row and column index in a DataGridView,
    ''' so 0 by itself does not mean that nothing is pending.
    ''' </summary>
    Private _pendingRowIndex As Integer = 0
    Private _pendingColumnIndex As Integer = 0
End Class
End Namespace
