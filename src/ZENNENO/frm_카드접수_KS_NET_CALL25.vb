' Declares the controls and per-instance state of a Windows Forms dialog, builds it through the
' designer's InitializeComponent call, and releases its component container when disposed. Every
' control is a Friend WithEvents field, so handlers in other parts of the class can attach with
' Handles clauses. The plain Dim fields hold working values that start empty or zero for each new
' form.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Imports System.Drawing.Color
Imports CefSharp
Imports CefSharp.WinForms
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports NumberInputControl


Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_카드접수_KS_NET_CALL25
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them, so no handler or
    ''' other code can touch a control before the constructor has run that call.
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
    ''' The text boxes that share a prefix and are numbered 1 to 3 are separate controls, so a
    ''' complete value has to be assembled from their pieces in order.
    ''' </summary>
    Friend WithEvents msk사업자번호3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호3_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호2_V As System.Windows.Forms.TextBox
    Friend WithEvents msk주민번호1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk핸드폰1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk전화번호1_V As System.Windows.Forms.TextBox
    Friend WithEvents msk사업자번호1_V As System.Windows.Forms.TextBox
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
    Friend WithEvents lab_주민번호입력필 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt대표자성명_V As System.Windows.Forms.TextBox
    Friend WithEvents txt사업장주소_V As System.Windows.Forms.TextBox
    Friend WithEvents txt사업자명_V As System.Windows.Forms.TextBox
    Friend WithEvents lab상점ID_V As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label5_V As System.Windows.Forms.Label
    Friend WithEvents P_카드등록횟수 As System.Windows.Forms.Panel
    Friend WithEvents lab_카드등록횟수 As System.Windows.Forms.Label
    Friend WithEvents ChK_법인번호 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_주민번호 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_법인번호뒤 As System.Windows.Forms.TextBox
    Friend WithEvents lab_법인줄 As System.Windows.Forms.Label
    Friend WithEvents rch동의서1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RTC_필요한서류 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lab필요서류 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_우편번호 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is the standard WinForms WebBrowser control, not a CefSharp browser, even though
    ''' CefSharp is imported.
    ''' </summary>
    Friend WithEvents www고객지도검색 As System.Windows.Forms.WebBrowser

    ''' <summary>
    ''' This table and the adapter below are never created here and start as Nothing, so they must
    ''' be assigned before any row or Fill call is made.
    ''' </summary>
    Dim dt서류첨부_리스트 As DataTable
    Dim _cardDataAdapter As SqlDataAdapter
    ''' <summary>
    ''' String fields start as "" instead of Nothing, so concatenation or Length checks on an unset
    ''' value work without a null test.
    ''' </summary>
    Dim MerchantNo As String = ""
    Dim ConnectionText As String = ""
    Dim TerminalId As String = ""
    ''' <summary>
    ''' The Long fields start at 0, and because they are instance fields every new form begins its
    ''' counts from zero.
    ''' </summary>
    Dim BranchNo As Long = 0
    Dim CardNo As String = ""
    Dim BusinessRegNo As String = ""
    Dim Amount As String = ""
    Dim OwnerName As String = ""
    Dim CardNumber As String = ""
    Dim CardCompany As String = ""
    Dim _vanCode As String = ""
    Dim ApprovalTime As String = ""
    Dim _transactionKey As String = ""
    Dim Memo2 As String = ""
    Dim CardType As String = ""
    Dim _terminalId As String = ""
    Dim BusinessNo As String = ""
    Dim ShopName As String = ""
    Dim ShopAddress As String = ""
    Dim _customerEmail As String = ""
    Dim _residentNumber As String = ""
    Dim _businessNumber As String = ""
    Dim Memo As String = ""
    Dim _retryCount As Long = 0
    Dim DuplicateCount As Long = 0

    ''' <summary>
    ''' InitializeComponent has to come first: it creates the controls, and any setup placed after
    ''' it can safely use them.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still cleans up even if disposing the component
        ' container throws.
        Try
            ' disposing is True only on an explicit Dispose call, not on finalization, and
            ' _components is Nothing when the designer added no components, so both checks are
            ' needed before disposing it.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and child controls here, whichever way the
            ' Try block ends.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
