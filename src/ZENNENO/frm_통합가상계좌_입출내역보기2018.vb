' Declares the designer side of a Windows Forms window: its disposal logic, the control fields
' laid out by the designer, and the private working state kept beside them. The controls include
' tab pages, grids, masked date boxes, combo boxes, text boxes, check boxes and a Timer, all held
' WithEvents so Handles clauses can bind to them. Next to them sit DataTable and SqlDataAdapter
' fields, Integer arrays for sorting, column order and widths, and string fields that hold filter
' text and earlier selections. All of these fields are Nothing, zero or their initializer value
' until the constructor runs InitializeComponent, so nothing should touch a control before New
' returns.
Imports System.Data.SqlClient
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the container throws, so
        ' the base form's handle and resources are still released.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched,
            ' so only the base call runs then. The Nothing check covers a form whose container was
            ' never created.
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
    ''' Control fields are declared WithEvents. Assigning a new instance to one moves every handler
    ''' bound through a Handles clause from the old control to the new one. Each field is Nothing
    ''' until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents msk검색_시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Lab_부터 As System.Windows.Forms.Label
    Friend WithEvents msk검색_종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents P_제목 As System.Windows.Forms.Panel
    Friend WithEvents TAB_대리점_상점_기사 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_상점 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_검색하기 As System.Windows.Forms.Button
    Friend WithEvents Tab_기사 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_가상계좌_기사잔액 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_기사명 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_가상계좌_기사입출내역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_가상계좌_상점잔액 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_가상계좌_상점입출내역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_상점내역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents tab_일자별 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_가상계좌_일별통계내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_충전내역보기 As System.Windows.Forms.Button
    Friend WithEvents CMB충전내역년월 As System.Windows.Forms.ComboBox
    Friend WithEvents PIC_충전내역_엑셀 As System.Windows.Forms.PictureBox
    Friend WithEvents dbg_일자상세내역내역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_가상계좌_대리점원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Tab_상세내역보기 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_입출내역_상세 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_입출내역_분류 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_입출내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점잔액 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점출금 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lab_대리점입금 As System.Windows.Forms.Label
    Friend WithEvents tab_입출상세내역보기 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_가상계좌대리점입출상세내역 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Grid column fields are WithEvents as well, so code can refer to a column through its field
    ''' instead of an index or a name string.
    ''' </summary>
    Friend WithEvents 충전_기간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 통합가상계좌_상점입금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 통합가상계좌_기사입금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 통합가상계좌_출금내역 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 통합가상계좌_수수료 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 통합가상계좌_입금합계 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Lab_상점출금합계 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점입금합계 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_기사출금합계 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lab_기사입금합계 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Tab_내역보기 As System.Windows.Forms.TabControl
    Friend WithEvents 상세내역 As System.Windows.Forms.TabPage
    Friend WithEvents 합계내역 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_일별내역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_일별자료보기 As System.Windows.Forms.DataGridView
    Friend WithEvents Tab_항목보기 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn_항목전체 As System.Windows.Forms.Button
    Friend WithEvents DBG_항목선택하기 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_선택확인 As System.Windows.Forms.Button
    Friend WithEvents DBG_입출내역_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 입출내역_입출내역 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 입출내역_입출 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 입출내역_합계 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 입출내역_상점금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 입출내역_기사금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DBG_입출내역_상세_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents 선택설정 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DBG_대리점선택 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_기사선택 As System.Windows.Forms.DataGridView
    Friend WithEvents 기사_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 기사_기사명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DBG_상점선택 As System.Windows.Forms.DataGridView
    Friend WithEvents 상점_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 상점_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 대리점_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 대리점_대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_기사전체 As System.Windows.Forms.Button
    Friend WithEvents btn_상세내역_검색설정 As System.Windows.Forms.Button
    Friend WithEvents TXT_단어찾기 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Btn_상점전체 As System.Windows.Forms.Button
    Friend WithEvents btn_대리점전체 As System.Windows.Forms.Button
    Friend WithEvents DBG_임시_대리점 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_임시_기사명 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_임시_상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb_정렬2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_정렬1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_정렬4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmb_정렬3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_통계시작 As System.Windows.Forms.Button
    Friend WithEvents 항목_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 항목_항목 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 항목_입출 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p_상점내역 As System.Windows.Forms.Panel
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Btn_상점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents CHK_상점_입금검색 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_상점_출금검색 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_상점_상점상세검색 As System.Windows.Forms.TextBox
    Friend WithEvents DBG_상점내역 As System.Windows.Forms.DataGridView
    Friend WithEvents P_가상계좌_상점입출내역 As System.Windows.Forms.Panel
    Friend WithEvents P_상점_적요선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_적요선택_확인 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점_적요선택 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CHK_상점_출금상세검색 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_상점_입금상세검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_적요선택 As System.Windows.Forms.Button
    Friend WithEvents DBG_가상계좌_상점입출내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_상점_상점적요검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_상점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Lab_검색문자 As System.Windows.Forms.Label
    Friend WithEvents S_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_출금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S_입금 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly. It raises no Tick until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents DBG_상점_적요선택_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents B_일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_업체명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_출금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_입금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_적요 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_계좌잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_대리점금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_기사금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_입출내역 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Each DataTable in this block is declared beside a SqlDataAdapter, and every one of them
    ''' stays Nothing until it is assigned. Calling Fill or reading Rows before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim _storeMemoTable As DataTable
    Dim _storeMemoAdapter As SqlDataAdapter

    Dim _resultTable As DataTable
    Dim _resultAdapter As SqlDataAdapter

    Dim _detailTable As DataTable
    Dim _detailAdapter2 As SqlDataAdapter

    Dim _driverTransactionTable As DataTable
    Dim _driverTransactionAdapter As SqlDataAdapter

    Dim _agencyTable As DataTable
    Dim _agencyAdapter As SqlDataAdapter

    Dim _agencyDetailTable As DataTable
    Dim _agencyDetailAdapter As SqlDataAdapter

    ''' <summary>
    ''' Const values are substituted at compile time. _maxDisplayCount and _pageRowLimit both equal
    ''' 9, but they are separate constants, so changing one leaves the other as it is.
    ''' </summary>
    Const _maxSelectionCount As Integer = 8
    Const _maxDisplayCount As Integer = 9
    ''' <summary>
    ''' A VB array bound is the upper index, not the length. _sortIndexes(9) holds 10 Integers (0 to
    ''' 9) and _columnOrder(10) holds 11, all starting at 0. The bound is a literal, so raising
    ''' _maxDisplayCount does not grow _sortIndexes.
    ''' </summary>
    Dim _sortIndexes(9) As Integer
    Dim _columnOrder(10) As Integer

    ''' <summary>
    ''' These two strings have no initializer and start as Nothing, unlike the string fields further
    ''' down, which start as "". In VB, s = "" is True for both, but s.Length throws on Nothing.
    ''' </summary>
    Dim _currentSearchText As String
    Dim _currentAgencyFilter As String
    Const _pageRowLimit As Integer = 9

    ''' <summary>
    ''' _columnWidths(12) holds 13 Integers, indexes 0 through 12, all zero until set.
    ''' </summary>
    Dim _columnWidths(12) As Integer

    ''' <summary>
    ''' Table and adapter suffixes do not line up: _dailyTable2 sits beside _dailyAdapter,
    ''' _dailyTable beside _dailyAdapter2, and _memoTable beside _dataAdapter2. Check their usages,
    ''' not their names, before renaming or pairing them.
    ''' </summary>
    Dim _dailyTable2 As DataTable
    Dim _dailyAdapter As SqlDataAdapter

    Dim _dailyStatisticsTable As DataTable
    Dim _dailyStatisticsAdapter As SqlDataAdapter

    Dim _chargeTable As DataTable
    Dim _chargeAdapter As SqlDataAdapter

    Dim _dailyTable As DataTable
    Dim _dailyAdapter2 As SqlDataAdapter

    ''' <summary>
    ''' DetailTable and _detailTable are different fields. VB ignores case, so only the leading
    ''' underscore keeps these two names apart, and the same is true of DetailAdapter and
    ''' _detailAdapter2.
    ''' </summary>
    Dim DetailTable As DataTable
    Dim DetailAdapter As SqlDataAdapter

    Dim _driverListTable As DataTable
    Dim _driverListAdapter As SqlDataAdapter

    Dim _dataTable As DataTable
    Dim _dataAdapter As SqlDataAdapter

    Dim ClassTable As DataTable
    Dim ClassAdapter As SqlDataAdapter

    Dim _memoTable As DataTable
    Dim _dataAdapter2 As SqlDataAdapter

    Dim ItemSummaryTable As DataTable
    Dim ItemSummaryAdapter As SqlDataAdapter

    ''' <summary>
    ''' AccountFilter starts as an empty string rather than Nothing, so it can be appended to or
    ''' measured before any filter is chosen.
    ''' </summary>
    Dim AccountFilter As String = ""

    Dim _itemSelectTable As DataTable
    Dim _itemSelectAdapter As SqlDataAdapter

    ''' <summary>
    ''' The Selected and Previous strings start empty, so string members such as Length can be
    ''' called on them before the first selection. Comparing a Selected value with its Previous
    ''' partner is only meaningful after both have been assigned at least once.
    ''' </summary>
    Dim SelectedItemNames As String = ""
    Dim PreviousItemNames As String = ""
    Dim SelectedItemCodes As String = ""
    Dim PreviousItemCodes As String = ""
    Dim _agencyFilter As String = ""
    Dim _filterDriverName As String = ""
    Dim _driverFilter As String = ""
    Dim _filterEndDate As String = ""
    Dim _previousAgencyFilter As String = ""
    Dim _previousStoreFilter As String = ""
    Dim _previousDriverFilter As String = ""
    Dim _lastQuery As String = ""
    Dim ExtraFilter As String = ""
    Dim _exportFileName As String = ""


    ''' <summary>
    ''' TotalCount starts at 0, so any sum or display made before data loads shows zero rather than
    ''' failing.
    ''' </summary>
    Dim TotalCount As Integer = 0

    ''' <summary>
    ''' _rowCounts(5) and _columnVisibility(5) each hold six elements, 0 to 5. The Integer array
    ''' starts at all 0 and the Boolean array at all False.
    ''' </summary>
    Dim _rowCounts(5) As Integer
    Dim _columnVisibility(5) As Boolean

    ''' <summary>
    ''' DepositType, _balanceDateFilter, StatusFilter and the two search filters below start as "".
    ''' Code that joins them into other text gets nothing extra until they are set.
    ''' </summary>
    Dim DepositType As String = ""
    Dim _balanceDateFilter As String = ""

    Dim StatusFilter As String = ""
    Dim _driverSearchFilter As String = ""
    Dim _agencySearchFilter As String = ""
    ''' <summary>
    ''' _isProcessing and _isLoaded start False. Field initializers run before the constructor body,
    ''' so both are already False while InitializeComponent executes, and any event it raises sees
    ''' the form as not yet loaded.
    ''' </summary>
    Dim _isProcessing As Boolean = False
    Dim _activeTabName As String = ""
    Dim _isLoaded As Boolean = False

    ''' <summary>
    ''' New runs InitializeComponent, which creates and lays out the WithEvents control fields. The
    ''' field initializers above have already run by then, so the flags and empty strings are in
    ''' place before the first control event can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
