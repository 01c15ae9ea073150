' Declares the controls and per-instance state of a Windows Forms dialog, with the
' designer-generated InitializeComponent building the control tree. The constructor creates the
' controls first and then calls WireHandlers. The fields fall into grid data sources (DataTable
' and SqlDataAdapter pairs), fixed-size string buffers, mode and selection flags, and two
' connection values captured from GlobalState when the form is created. Dispose releases the
' component container and then defers to the base form.
Option Explicit On

Imports System.Data.SqlClient
Imports AppGlobals
Imports System.Object
Imports System.Security.Permissions

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so methods in the class can bind to their events with Handles clauses.
    ''' Each field stays Nothing until InitializeComponent assigns it, so nothing may touch these
    ''' controls before that call has returned.
    ''' </summary>
    Friend WithEvents Lab_사용자 As System.Windows.Forms.Label
    Friend WithEvents DBG_등록항목 As System.Windows.Forms.DataGridView
    Friend WithEvents P_지출항목_추가설정 As System.Windows.Forms.Panel
    Friend WithEvents btn_등록삭제 As System.Windows.Forms.Button
    Friend WithEvents Btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents Btn_신규등록 As System.Windows.Forms.Button
    Friend WithEvents DBG_명단 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_닫기 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents R_대리점 As System.Windows.Forms.RadioButton
    Friend WithEvents R_기사 As System.Windows.Forms.RadioButton
    Friend WithEvents R_상점 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CMB_출금항목 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb서버선택 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb기본대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents btn상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents P_대리점지정 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lab_추가퍼센트 As System.Windows.Forms.Label
    Friend WithEvents P_추가퍼센트 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_출금퍼센트 As System.Windows.Forms.TextBox
    Friend WithEvents Lab_추가 As System.Windows.Forms.Label
    Friend WithEvents CMB_입금대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents LAB_입금대리점선택 As System.Windows.Forms.Label
    Friend WithEvents btn_계산 As System.Windows.Forms.Button
    Friend WithEvents num일수계산 As NumberInputControl.NumberInput
    Friend WithEvents P_상점_월자동차감 As System.Windows.Forms.Panel
    Friend WithEvents Lab_상점_el42 As System.Windows.Forms.Label
    Friend WithEvents Lab_상점_el43 As System.Windows.Forms.Label
    Friend WithEvents cmb_상점_월자동차감일자 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_출금금액 As NumberInputControl.NumberInput
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_출금종류 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_입금처 As System.Windows.Forms.ComboBox
    Friend WithEvents CMB_출금처 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_출금설명 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 항 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents P_리스운영비추가 As System.Windows.Forms.Panel
    Friend WithEvents LAB_차감내역보기 As System.Windows.Forms.Label
    Friend WithEvents S항목 As System.Windows.Forms.Label
    Friend WithEvents txt_수수료금액 As NumberInputControl.NumberInput
    Friend WithEvents txt_대리점지정 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TAB_추가내역설정 As System.Windows.Forms.TabPage
    Friend WithEvents TAB_설정내역보기 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 차감내역보기 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CMB_입금기사명 As System.Windows.Forms.ComboBox
    Friend WithEvents P_기사입금 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CMB_기사대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents DBG_기사To기사 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents DBG_명단_BK As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TXT_검색기사명 As TextBox
    Friend WithEvents Msk_검색시작일자 As MaskedTextBox
    Friend WithEvents Msk_검색종료일자 As MaskedTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents CMB_출금종류검색 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TXT_검색상점명 As TextBox
    Friend WithEvents DBG_검색내용보기 As DataGridView
    Friend WithEvents Btn_검색하기 As Button
    Friend WithEvents btn_설정내용_엑셀출력 As Button
    Friend WithEvents chk_사용중_일시정지 As CheckBox
    Friend WithEvents Btn_사용중지 As Button

    ''' <summary>
    ''' A SqlDataAdapter fills a DataTable from its select command and can write the table's edits
    ''' back. The tables and adapters here and at _resultTable and _dataAdapter come in pairs, so
    ''' changing one side usually means checking its partner.
    ''' </summary>
    Private _itemTable As DataTable
    Private _dataAdapter2 As SqlDataAdapter
    Private _agentTransferTable As DataTable
    Private _agentTransferAdapter As SqlDataAdapter
    Private Const DefaultDayCount As Integer = 30
    ''' <summary>
    ''' In Visual Basic the bound 30 is the highest index, so each of these three arrays holds 31
    ''' slots, 0 through 30. Every slot starts as Nothing.
    ''' </summary>
    Private _columnNames(30) As String
    Private _cellValues(30) As String
    Private _itemNotes(30) As String
    Private _isLoading As Boolean
    ''' <summary>
    ''' _activeIndex copies _actionMode's value at construction, which is 0. Being an Integer copy,
    ''' it does not follow later changes to _actionMode, so the two must be set separately.
    ''' </summary>
    Private _actionMode As Integer = 0
    Private _baseCode As String = ""
    Private _extraKind As String = ""
    Private _extraDetail As String = ""
    Private _extraMemo As String = ""
    Private _activeIndex As Integer = _actionMode
    ''' <summary>
    ''' Both values are read from GlobalState once, when the instance is created. A change to
    ''' GlobalState afterwards does not reach a form that is already open, because each form keeps
    ''' the strings it captured.
    ''' </summary>
    Private _primaryConnection As String = GlobalState.ConnectionString
    Private _secondaryConnection As String = GlobalState.DatabaseName
    Private _isDeductionChecked As Boolean = False
    Private _columnsInitialized As Boolean = False
    ''' <summary>
    ''' These start as zero-length strings rather than Nothing, unlike the array slots above.
    ''' </summary>
    Private _pendingFilter As String = ""
    Private _resultTable As DataTable
    Private _dataAdapter As SqlDataAdapter
    Private _clickedValue As String = ""
    Private _lastSearchKey As String = ""

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Runs only after InitializeComponent has created every control, so the WithEvents fields
        ' are already set when it executes.
        WireHandlers()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base form's resources are still released.
        Try
            ' Managed components are released only on the explicit Dispose path, where disposing
            ' is True. The Nothing check skips a container that was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
