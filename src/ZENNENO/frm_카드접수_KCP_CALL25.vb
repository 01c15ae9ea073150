' Declares the controls and per-instance fields of a Windows Forms dialog for an applicant's
' business, contact, address and account details, with two rich-text panes, a submit button and an
' embedded web browser panel for address lookup. The constructor builds the control tree through
' InitializeComponent before any other code can touch these fields. Dispose releases the
' designer's component container and then always hands off to the base Form cleanup.
Imports System.DirectoryServices.ActiveDirectory
Imports CefSharp
Imports ZENNENO.TALMETRA_DB
Imports ZENNENO.TALMETRA_ENC
Imports ZENNENO.TALMETRA_EXCEL64
Imports ZENNENO.TALMETRA_FNC
Imports ZENNENO.TALMETRA_LOG
Imports MqttLib
Imports VB = Microsoft.VisualBasic
Imports CS = Microsoft.VisualBasic.CallType
Imports Microsoft.Win32
Imports System.Data.SqlClient
Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these controls, and any handler
    ''' declared with Handles is rewired automatically whenever one of these fields is reassigned.
    ''' </summary>
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StoreIdLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNumberLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OwnerNameLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents RepresentativeLabel As System.Windows.Forms.Label
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents MobileLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents RepresentativeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BankLabel As System.Windows.Forms.Label
    Friend WithEvents AccountNumberLabel As System.Windows.Forms.Label
    Friend WithEvents DepositorLabel As System.Windows.Forms.Label
    Friend WithEvents btn신청하기 As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents StoreNameLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents rch동의서1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PersonalTypeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The business number is entered across three separate boxes, so any code that needs the full
    ''' value has to join Part1, Part2 and Part3 in that order.
    ''' </summary>
    Friend WithEvents BusinessNumberPart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BusinessNumberPart3TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Phone numbers are likewise split into three boxes, while the mobile number has only a single
    ''' first-part box declared here.
    ''' </summary>
    Friend WithEvents PhonePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhonePart3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobilePart1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents rch동의서2_V As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents KcpSubmitButton As System.Windows.Forms.Button
    Friend WithEvents CardRegistrationCountPanel As System.Windows.Forms.Panel
    Friend WithEvents CardRegistrationCountLabel As System.Windows.Forms.Label
    Friend WithEvents MapSearchButton As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents DetailAddressTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The browser is hosted inside its own panel, so showing or hiding the panel controls whether
    ''' the lookup page is visible.
    ''' </summary>
    Friend WithEvents CustomerMapSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents CustomerMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents PostalCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CorporateNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResidentNumberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CorporateNumberBackTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A table and adapter pair held at form level, so results loaded through the adapter stay
    ''' available to every method of the form instance.
    ''' </summary>
    Dim ResultTable As DataTable
    Dim ResultAdapter As SqlDataAdapter
    ''' <summary>
    ''' The string fields start as empty strings rather than Nothing, so string operations on them
    ''' do not fail before they are assigned.
    ''' </summary>
    Dim CustomerName As String = ""
    Dim ApprovalCode As String = ""
    Dim CustomerAddress As String = ""
    ''' <summary>
    ''' The amount fields are Long values starting at zero, unlike Amount below, which holds text.
    ''' </summary>
    Dim PaymentAmount As Long = 0
    Dim CardNumberPart1 As String = ""
    Dim CardNumberPart2 As String = ""
    Dim ApprovalNumber As String = ""
    Dim CardNumberPart4 As String = ""
    Dim ExpiryDate As String = ""
    Dim CardCompany As String = ""
    Dim InstallmentMonths As String = ""
    Dim Amount As String = ""
    Dim CardNumberMasked As String = ""
    Dim AddressLine As String = ""
    Dim CardPassword As String = ""
    Dim BuyerName As String = ""
    Dim BirthDate As String = ""
    Dim AccountNumber As String = ""
    Dim ApprovalPassword As String = ""
    Dim Memo As String = ""
    Dim ReturnUrl As String = ""
    Dim AdditionalInfo As String = ""
    Dim BusinessNumber As String = ""
    Dim AmountPaid As Long = 0
    Dim DuplicateCount As Long = 0

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above stays Nothing until it
    ''' has created them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal sits in Finally, so the form's own handle and resources are still released
        ' even if disposing the component container throws.
        Try
            ' Components are disposed only on an explicit Dispose call; when disposing is False,
            ' the container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
