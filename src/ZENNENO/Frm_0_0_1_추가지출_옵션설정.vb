' Holds the state of a Windows Forms dialog. It declares the control references, which use
' WithEvents, along with several DataTable and SqlDataAdapter pairs, BindingSource objects and
' many string, integer and flag fields that keep track of the current selection, search and paging
' state. A second group of string fields has names that parallel the first group. The constructor
' builds the controls first and then calls WireHandlers. Dispose releases the component container,
' and the base Form then releases the window and its child controls. This part contains no code
' that reads or writes the data fields, so their meaning depends on the methods that assign them.
Option Explicit On

Imports System.Data.SqlClient

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_0_0_1_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields are declared WithEvents, so Handles clauses can attach to them. If a
    ''' field is assigned a new instance, the handlers come off the old object and go onto the new
    ''' one. The fields stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents Btn_닫기 As System.Windows.Forms.Button
    Friend WithEvents cmb서버선택 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents btn상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents Tab_추가내역설정하기 As System.Windows.Forms.TabControl
    Friend WithEvents TAB_추가내역설정 As System.Windows.Forms.TabPage
    Friend WithEvents TAB_설정내역보기 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 차감내역보기 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TXT_검색기사명 As System.Windows.Forms.TextBox
    Friend WithEvents Msk_검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Msk_검색종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CMB_출금종류검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TXT_검색상점명 As System.Windows.Forms.TextBox
    Friend WithEvents DBG_검색내용보기 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_검색하기 As System.Windows.Forms.Button
    Friend WithEvents btn_설정내용_엑셀출력 As System.Windows.Forms.Button
    Friend WithEvents Btn_종료하 As System.Windows.Forms.Button
    Friend WithEvents btn상점소속지사명1 As System.Windows.Forms.Button
    Friend WithEvents cmb_지사명 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This panel is Public, unlike most controls here, which are Friend. Code outside the assembly
    ''' can reach it through a reference to the form, so renaming or removing it can break callers
    ''' outside this project.
    ''' </summary>
    Public WithEvents P_지사선택_2025 As System.Windows.Forms.Panel
    Public WithEvents P_대리점선택_2025 As System.Windows.Forms.Panel
    Friend WithEvents P_서버선택 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents P_이동정산2025 As System.Windows.Forms.Panel
    Friend WithEvents Btn_설정검색 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_기사 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btn_전체보기_상점기사 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_리스트_기사 As System.Windows.Forms.DataGridView
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_지역지사 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_리스트_지사 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_리스트_대리점 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_검색리스트 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' This field holds a DataGridViewTextBoxColumn, not a control. It points at one column of a
    ''' grid and is not added to a Controls collection directly.
    ''' </summary>
    Friend WithEvents S_검색종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_다시보기_대리점 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lab_추가퍼센트 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_등록삭제_대리점 As System.Windows.Forms.Button
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Btn_입금대상_검색 As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents CMB_A_입금대상 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_A_입금대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_변경저장_대리점 As System.Windows.Forms.Button
    Friend WithEvents Btn_신규등록_대리점 As System.Windows.Forms.Button
    Friend WithEvents P_출금금액설정 As System.Windows.Forms.Panel
    Friend WithEvents LAB_차감내역보기 As System.Windows.Forms.Label
    Friend WithEvents S항목 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field uses the NumberInput type from the NumberInputControl namespace instead of a
    ''' standard TextBox. Its value and events come from that type, not from the Windows Forms text
    ''' controls.
    ''' </summary>
    Friend WithEvents txt_A_S수수료금액 As NumberInputControl.NumberInput
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Btn_A_수동정산 As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents num_A_입금예정액 As NumberInputControl.NumberInput
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents num_A_출금누적차감액 As NumberInputControl.NumberInput
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents num_A_출금최대금액 As NumberInputControl.NumberInput
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_A_출금종류 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_출금대상_검색 As System.Windows.Forms.Button
    Friend WithEvents P_상점_월자동차감 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cmb_A_월자동차감일자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents CMB_A_출금대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_A_출금대상 As System.Windows.Forms.ComboBox
    Friend WithEvents CHK_사용중지_여부 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_A_일수_계산 As System.Windows.Forms.Button
    Friend WithEvents num_A_일수계산 As NumberInputControl.NumberInput
    Friend WithEvents txt_A_출금금액 As NumberInputControl.NumberInput
    Friend WithEvents msk_A_출금_시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk_A_출금_종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_A_출금설명 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents DBG_설정내용보기 As System.Windows.Forms.DataGridView
    Friend WithEvents P_검색 As System.Windows.Forms.Panel
    Friend WithEvents Msk_검색일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_검색하기_상점 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CMB_검색대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CMB_출금종류_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents P_추가퍼센트 As System.Windows.Forms.Panel
    Friend WithEvents DBG_기사To기사 As System.Windows.Forms.DataGridView
    Friend WithEvents LAB_A_입금대상_상점기사 As System.Windows.Forms.Label
    Friend WithEvents LAB_A_출금대상_상점기사 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field uses the TextBoxHint type declared in this same namespace, not a plain TextBox.
    ''' </summary>
    Friend WithEvents txt_검색하기_전체 As ZENNENO.TextBoxHint
    Friend WithEvents txt_A_출금퍼센트 As NumberInputControl.NumberInput
    ''' <summary>
    ''' This panel is also Public, so it is visible outside the assembly, the same as the other
    ''' Public panels above.
    ''' </summary>
    Public WithEvents P_총판선택 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CMB_총판선택 As System.Windows.Forms.ComboBox
    Friend WithEvents DBG_리스트_총판 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' This field has no initializer, so it starts as False when the form is constructed.
    ''' </summary>
    Private _isInitialized As Boolean
    ''' <summary>
    ''' This integer starts at zero, which is the first index, not a "no selection" marker. Compare
    ''' SelectedRowIndex, which starts at -1.
    ''' </summary>
    Private _selectedIndex As Integer = 0
    Private _searchKeyword As String = ""
    Private _searchDriverKeyword As String = ""
    Private EmptyPlaceholder As String = ""
    Private _selectedAgencyName As String = ""
    Private _selectedBranchName As String = ""
    Private _selectedServerName As String = ""
    Private _selectedHeadOfficeName As String = ""
    ''' <summary>
    ''' _rowLimit is a compile-time constant. Every use is fixed at 18 when compiled and cannot be
    ''' changed at run time.
    ''' </summary>
    Private Const _rowLimit As Integer = 18
    Private _isEditing As Boolean = False
    ''' <summary>
    ''' The DataTable and SqlDataAdapter fields in this block have no initializers, so each holds
    ''' Nothing until some method assigns it. Reading a member of one before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private _tableShops As DataTable
    Private _adapterShops As SqlDataAdapter
    Private _tableDrivers As DataTable
    Private _adapterDrivers As SqlDataAdapter
    Private _tableAgencies As DataTable
    Private _adapterAgencies As SqlDataAdapter
    Private _tableBranches As DataTable
    Private _adapterBranches As SqlDataAdapter
    Private _tableRegions As DataTable
    Private _adapterRegions As SqlDataAdapter
    Private _tableSettings As DataTable
    Private _adapterSettings As SqlDataAdapter
    ''' <summary>
    ''' These string fields start as zero-length strings instead of Nothing, so string operations on
    ''' them work before any value is assigned.
    ''' </summary>
    Private _selectedDepositTarget As String = ""
    Private _selectedDepositAgency As String = ""
    Private _selectedWithdrawTarget As String = ""
    Private _selectedWithdrawAgency As String = ""
    Private _selectedCategoryCode As String = ""
    ''' <summary>
    ''' Date is a value type, so this field starts at the default Date value and can never be
    ''' Nothing.
    ''' </summary>
    Private _lastSettleDate As Date
    ''' <summary>
    ''' This field is declared Long with a 0L initializer, so it starts at zero and can hold values
    ''' beyond the Integer range.
    ''' </summary>
    Private _settleKey As Long = 0L
    ''' <summary>
    ''' The string fields from here down, together with the parallel group whose names begin with
    ''' Saved, all start as zero-length strings. Neither group is copied into the other in this part
    ''' of the class.
    ''' </summary>
    Private StagedPrimaryStore As String = ""
    Private StagedPrimaryArticle As String = ""
    Private StagedSecondaryStore As String = ""
    Private StagedSecondaryArticle As String = ""
    Private SelectedTypeLabel As String = ""
    Private SelectedTypeText As String = ""
    Private FirstDepositName As String = ""
    Private SecondDepositName As String = ""
    Private SelectedMonthText As String = ""
    Private SelectedCodeText As String = ""
    Private SelectedOptionText As String = ""
    Private SelectedShopName As String = ""
    Private FirstOptionAmount As String = ""
    Private SecondOptionAmount As String = ""
    Private OptionOneText As String = ""
    Private OptionTwoText As String = ""
    Private OptionThreeValue As String = ""
    Private OptionFourValue As String = ""
    Private OptionFiveText As String = ""
    Private OptionSixValue As String = ""
    Private OptionSevenValue As String = ""
    Private _withdrawAgencyText As String = ""
    Private OptionEightText As String = ""
    Private _settingValueText As String = ""
    Private OptionFlagCode As String = ""
    Private SavedSelectedTypeLabel As String = ""
    Private SavedPrimaryStore As String = ""
    Private SavedPrimaryArticle As String = ""
    Private SavedSelectedTypeText As String = ""
    Private SavedFirstDepositName As String = ""
    Private SavedSecondDepositName As String = ""
    Private SavedSelectedOptionText As String = ""
    Private SavedSecondaryStore As String = ""
    Private SavedSecondaryArticle As String = ""
    Private SavedSelectedShopName As String = ""
    Private SavedFirstOptionAmount As String = ""
    Private SavedSecondOptionAmount As String = ""
    Private SavedSelectedCodeText As String = ""
    Private SavedSelectedMonthText As String = ""
    Private _memoText As String = ""
    Private _statusText As String = ""
    Private SavedOptionOneText As String = ""
    Private SavedOptionTwoText As String = ""
    Private SavedOptionThreeValue As String = ""
    Private SavedOptionFourValue As String = ""
    Private SavedOptionFiveText As String = ""
    Private SavedOptionSixValue As String = ""
    Private SavedOptionSevenValue As String = ""
    Private SavedWithdrawAgencyText As String = ""
    Private SavedOptionEightText As String = ""
    Private _rowTextF As String = ""
    Private SavedOptionFlagCode As String = ""
    ''' <summary>
    ''' This field is an integer page counter that starts at zero, unlike the string fields around
    ''' it.
    ''' </summary>
    Private _pageIndex As Integer = 0
    Private _rowTextH As String = ""
    Private OperatorName As String = ""
    Private _rowTextJ As String = ""
    Private _previousBranchName As String = ""
    Private SourceArticleText As String = ""
    Private PreviousBranch As String = ""
    Private SelectedBranch As String = ""
    ''' <summary>
    ''' This is a second set of DataTable and SqlDataAdapter pairs with no initializers. Each field
    ''' holds Nothing until it is assigned.
    ''' </summary>
    Private BranchTable As DataTable
    Private BranchAdapter As SqlDataAdapter
    Private DealerTable As DataTable
    Private DealerAdapter As SqlDataAdapter
    Private _tableWithdrawTargets As DataTable
    Private _adapterWithdrawTargets As SqlDataAdapter
    Private _branchTable As DataTable
    Private _adapterSettingsDetail As SqlDataAdapter
    Private _storeTable As DataTable
    Private _adapterMonthlyDeducts As SqlDataAdapter
    Private _articleTable As DataTable
    Private _adapterWithdrawHistory As SqlDataAdapter
    ''' <summary>
    ''' The BindingSource fields use New in their declarations. Visual Basic runs these initializers
    ''' in the constructor before its body, so the objects already exist when InitializeComponent
    ''' and WireHandlers run.
    ''' </summary>
    Private DealerBindingSource As New BindingSource()
    Private BranchBindingSource As New BindingSource()
    Private _bindingAgencies As New BindingSource()
    Private _bindingBranches As New BindingSource()
    Private _bindingRegions As New BindingSource()
    Private _articleBindingSource As New BindingSource()
    Private SettingsBindingSource As New BindingSource()
    Private _filterKeyword As String = ""
    ''' <summary>
    ''' The counters in this block start at zero, and _currentId is a Long that starts at 0L.
    ''' </summary>
    Private _totalCount As Integer = 0
    Private _currentPage As Integer = 0
    Private _currentId As Long = 0L
    Private _shopSearchWord As String = ""
    Private _articleSearchWord As String = ""
    Private EditMode As Integer = 0
    Private CurrentGridMode As String = ""
    Private SearchKeyword As String = ""
    Private SelectedDealer As String = ""
    ''' <summary>
    ''' These flags start as False.
    ''' </summary>
    Private IsRefreshing As Boolean = False
    Private _hasSelection As Boolean = False
    Private _articleCodeInput As String = ""
    Private _isDirty As Boolean = False
    ''' <summary>
    ''' This field starts at -1, which is outside the valid DataGridView row indexes because those
    ''' begin at zero. So it does not point at any row until something assigns it.
    ''' </summary>
    Private SelectedRowIndex As Integer = -1
    ''' <summary>
    ''' These are more DataTable and SqlDataAdapter pairs, also left as Nothing until assigned.
    ''' </summary>
    Private LookupTable As DataTable
    Private LookupAdapter As SqlDataAdapter
    Private _calcStartText As String = ""
    Private SelectedOption As String = ""
    Private SettingsTable As DataTable
    Private SettingsAdapter As SqlDataAdapter

    ''' <summary>
    ''' The form builds its controls in this constructor and then attaches handlers. Because of the
    ''' DesignerGenerated attribute, the designer checks that this constructor calls
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ' This call comes after InitializeComponent so that the WithEvents control fields already
        ' hold instances. If the order were reversed, those fields would still be Nothing when
        ' WireHandlers runs.
        WireHandlers()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose runs even if disposing the container throws.
        ' Without it, the window handle and child controls would not be released.
        Try
            ' When disposing is False, the call comes from finalization, and managed objects must
            ' not be touched, so the container is skipped. The Nothing check covers a form that
            ' never created a container.
            If disposing AndAlso _components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it.
                _components.Dispose()
            End If
        Finally
            ' Form.Dispose releases the window handle and disposes the controls in the form's
            ' Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
