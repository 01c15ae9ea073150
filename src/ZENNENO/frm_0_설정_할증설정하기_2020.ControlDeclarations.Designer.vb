Imports System.Data.SqlClient
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_0_설정_할증설정하기_2020
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer 'Windows Form 디자이너에 필요합니다.
    ''' <summary>
    ''' With Friend WithEvents, handlers can attach through Handles clauses. Assigning a new control
    ''' to any of these fields moves those handlers to the new control and detaches them from the
    ''' old one.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lab현재설정방식 As System.Windows.Forms.Label
    Friend WithEvents pan시간할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents btn_설정내용_저장하기 As System.Windows.Forms.Button
    Friend WithEvents num_일요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_일요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents num_일요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents num_일요할증_종료시 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Amounts use NumberInput, while every hour and minute uses its own NumericUpDown. Each start
    ''' or end time is therefore split across two controls that must be read together.
    ''' </summary>
    Friend WithEvents num_즉시할증금액 As NumberInputControl.NumberInput
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btn상점설정나가기_A As System.Windows.Forms.Button
    Friend WithEvents pan주말할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents chk_일요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents DBG_상점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents TXT_상점검색 As ZENNENO.TextBoxHint
    Friend WithEvents P_할인할증2020 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CHK_즉시할증적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증2_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_매일할증1_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_일요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_매일할증2_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증2_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증1_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증1_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증2_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증1_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증2_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증1_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_금요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_금요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_목요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_목요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_수요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_수요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_화요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_금요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_화요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_목요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents chk_월요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_수요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_월요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_금요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_화요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_목요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_수요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_월요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents num_화요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents num_월요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_금요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents num_목요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_수요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents num_화요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents num_월요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents num_금요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents num_목요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_수요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents num_화요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_월요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_토요일할증설정 As System.Windows.Forms.CheckBox
    Friend WithEvents num_토요할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_토요할증_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_토요할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents num_토요할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents num_토요할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증3_금액 As NumberInputControl.NumberInput
    Friend WithEvents num_매일할증3_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_매일할증3_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증3_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents num_매일할증3_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Btn_상점전체선택 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점명 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_대리점기본으로설정 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents CHK_시간할증_적용 As System.Windows.Forms.CheckBox
    Friend WithEvents P_할증_전체선택 As System.Windows.Forms.Panel
    Friend WithEvents Btn_대리점기본설정_저장 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점기본 As System.Windows.Forms.DataGridView
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lab_일요일 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents num_즉시할증_시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DBG상점리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents chk_우천할증적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents num_즉시할증_종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents num_즉시할증_종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_즉시할증_시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents pan즉시할증적용_A As System.Windows.Forms.Panel
    Friend WithEvents num_우천할증금액 As NumberInputControl.NumberInput
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lab_설명 As System.Windows.Forms.Label
    Friend WithEvents Num_할증퍼센트 As NumberInputControl.NumberInput
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents CHK_할증_배달요금프로적용 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents P_할증퍼센트보기 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents DBG_상점명_ORG As System.Windows.Forms.DataGridView
    Friend WithEvents P_요일할증_프로 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents P_시간할증_프로 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents LAB_즉시할증프로 As System.Windows.Forms.Label
    Friend WithEvents CHK_프로합산방식 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_선택그룹보기 As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents cmb_상점_그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_전체보기 As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DBG_대리점_기본설정읽어오기 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_즉시할증만적용 As System.Windows.Forms.Button
    Friend WithEvents Btn_시간할증만적용 As System.Windows.Forms.Button
    Friend WithEvents Btn_요일만적용 As System.Windows.Forms.Button

    ''' <summary>
    ''' Each DataTable is kept beside its own SqlDataAdapter. Writing the table's added, changed or
    ''' deleted rows back with Update runs that adapter's insert, update and delete commands, so a
    ''' table and its adapter should be used as a pair.
    ''' </summary>
    Private _storeDataTable As DataTable
    Private _storeDataAdapter As SqlDataAdapter

    Private _storeGroupTable As DataTable
    Private _storeGroupAdapter As SqlDataAdapter

    Private _agencyDataTable As DataTable
    Private _agencyDataAdapter As SqlDataAdapter

    Private _settingsTable As DataTable
    Private _settingsAdapter As SqlDataAdapter

    ''' <summary>
    ''' Boolean fields start False, so any check of this flag before it is assigned reads False.
    ''' </summary>
    Private _initialized As Boolean
    ''' <summary>
    ''' As a Const, this value is fixed at compile time and copied into every place that uses it. It
    ''' cannot differ per agency or store at run time.
    ''' </summary>
    Private Const _maxItemCount As Integer = 50



    Private _lastUpdateTicks As Long


    ''' <summary>
    ''' These arrays are declared without a size, so each stays Nothing until an array is assigned
    ''' to it. Indexing one before that throws NullReferenceException.
    ''' </summary>
    Private _hourInputs As NumericUpDown()
    Private _minuteInputs As NumericUpDown()
    Private _startHourInputs As NumericUpDown()
    Private _holidayRateBoxes As NumericUpDown()


    ''' <summary>
    ''' Like the arrays above, these are Nothing until assigned. Their length comes only from the
    ''' array assigned to them.
    ''' </summary>
    Private _endHourInputs As NumericUpDown()
    Private _afternoonRateBoxes As NumericUpDown()
    Private _nightRateBoxes As NumericUpDown()
    Private _lateNightRateBoxes As NumericUpDown()


    Private _agencyTable As DataTable
    Private _agencyAdapter As SqlDataAdapter
    Private _comboLoaded As Boolean

End Class
End Namespace
