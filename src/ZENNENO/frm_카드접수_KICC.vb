' Declares the controls and per-form state of a Windows Forms dialog: a tab control with a tab
' page of text boxes for split numbers, name, address and email, consent text boxes with an
' agreement checkbox, and apply and exit buttons. The SqlClient import supplies the SqlDataAdapter
' type used by the data fields below. The constructor calls InitializeComponent, and Dispose
' releases the component container before handing off to the base form.
Imports System.Data.SqlClient

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These WithEvents fields let Handles clauses elsewhere in the partial class bind event
    ''' handlers to the controls.
    ''' </summary>
    Friend WithEvents tab_접수방법_선택 As System.Windows.Forms.TabControl
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents CARD_VAN As System.Windows.Forms.TabPage
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Business, phone and mobile numbers are each entered across three boxes suffixed 1 to 3,
    ''' while msk주민번호1_KI is the only 주민번호 box declared.
    ''' </summary>
    Friend WithEvents msk사업자번호3_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호2_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰3_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호3_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰2_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호2_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk주민번호1_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰1_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호1_KI As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호1_KI As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The agreement checkbox sits beside two rich text boxes, rch동의서1_V and rch동의서2_V, that hold
    ''' the consent text.
    ''' </summary>
    Friend WithEvents chk동의_V As System.Windows.Forms.CheckBox
    Friend WithEvents Label1_V As System.Windows.Forms.Label
    Friend WithEvents Panel1_V As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents rch동의서2_V As System.Windows.Forms.RichTextBox
    Friend WithEvents rch동의서1_V As System.Windows.Forms.RichTextBox
    Friend WithEvents lab상점명_V As System.Windows.Forms.Label
    Friend WithEvents btn나가기_V As System.Windows.Forms.Button
    Friend WithEvents btn신청하기_V As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt대표자성명_KI As System.Windows.Forms.TextBox
    Friend WithEvents txt사업장주소_KI As System.Windows.Forms.TextBox
    Friend WithEvents txt사업자명_KI As System.Windows.Forms.TextBox
    Friend WithEvents lab상점ID_KI As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label5_V As System.Windows.Forms.Label
    ''' <summary>
    ''' The panel and label for 카드등록횟수 form a small display area separate from the entry fields.
    ''' </summary>
    Friend WithEvents P_카드등록횟수 As System.Windows.Forms.Panel
    Friend WithEvents lab_카드등록횟수 As System.Windows.Forms.Label
    ''' <summary>
    ''' Two checkboxes cover the 법인번호 and 주민번호 cases, and txt_법인번호뒤_KI is a separate box for the
    ''' 법인번호 entry.
    ''' </summary>
    Friend WithEvents ChK_법인번호_KI As System.Windows.Forms.CheckBox
    Friend WithEvents chk_주민번호_KI As System.Windows.Forms.CheckBox
    Friend WithEvents txt_법인번호뒤_KI As System.Windows.Forms.TextBox
    Friend WithEvents lab_법인줄 As System.Windows.Forms.Label
    Friend WithEvents TXT_이메일_KI As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lab_주민번호입력필 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both fields start as Nothing, so code must assign them before reading rows or filling
    ''' through the adapter.
    ''' </summary>
    Dim _resultTable As DataTable
    Dim _dataAdapter As SqlDataAdapter

    ''' <summary>
    ''' String fields start as empty strings, not Nothing, so they can be concatenated or compared
    ''' before any value is assigned.
    ''' </summary>
    Dim _cardNumberFirst As String = ""
    Dim _formValue02 As String = ""
    Dim _approvalUser As String = ""
    ''' <summary>
    ''' Long fields such as this one and _duplicateCount start at zero.
    ''' </summary>
    Dim _formNumber01 As Long = 0L
    Dim _accountInput As String = ""
    Dim _businessNumber As String = ""
    Dim _accountNumber As String = ""
    Dim _cardHolderName As String = ""
    Dim _cardPassword As String = ""
    Dim _formValue09 As String = ""
    Dim _formValue10 As String = ""
    Dim _formValue11 As String = ""
    Dim _formValue12 As String = ""
    Dim _contactName As String = ""
    Dim _formValue14 As String = ""
    Dim _formValue15 As String = ""
    Dim _formValue16 As String = ""
    Dim _formValue17 As String = ""
    Dim _formValue18 As String = ""
    Dim _formValue19 As String = ""
    Dim _formValue20 As String = ""
    Dim _formValue21 As String = ""
    Dim _formNumber02 As Long = 0L
    Dim _emailAddress As String = ""
    Dim _duplicateCount As Long = 0L

    ''' <summary>
    ''' Declared controls remain Nothing until InitializeComponent runs, so it comes first in the
    ''' constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form still disposes itself even if disposing the container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True,
            ' and only if it was actually created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
