' Holds the state of a Windows Forms form in private fields and releases its designer components
' when the form is disposed. Every field starts at an empty string, zero or False, except
' ObjectValue1 and the ten-slot array IntArray1. The constructor calls InitializeState, which runs
' after those initializers and so can replace any default. Dispose follows the standard form
' pattern: it releases Components only on an explicit dispose, then always hands off to the base
' form.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    'Windows 폼 디자이너에 필요합니다.

    Private Latitude As String = ""
    Private Longitude As String = ""


    Private DistanceText As String = ""
    Private FlagValue1 As Boolean = False

    Private TextValue4 As String = ""
    Private TextValue5 As String = ""


    ''' <summary>
    ''' Long counters start at zero; with Long, large sums such as accumulated amounts stay far from
    ''' overflow.
    ''' </summary>
    Private CountValue1 As Long = 0
    Private CountValue2 As Long = 0

    Private TextValue6 As String = ""
    Private CountValue3 As Long = 0
    Private CallId As Long = 0

    Private FlagValue2 As Boolean = False
    Private FlagValue3 As Boolean = False

    Private _lastSearchText As String = ""
    Private FlagValue4 As Boolean = False

    Private IndexValue1 As Integer = 0
    Private IndexValue2 As Integer = 0
    Private IndexValue3 As Integer = 0

    Private FlagValue5 As Boolean = False

    Private FlagValue6 As Boolean = False
    Private FlagValue7 As Boolean = False
    Private FlagValue8 As Boolean = False
    Private FlagValue9 As Boolean = False
    Private FlagValue10 As Boolean = False
    Private FlagValue11 As Boolean = False
    Private FlagValue12 As Boolean = False
    Private IndexValue4 As Integer = 0
    Private FlagValue13 As Boolean = False
    Private IndexValue5 As Integer = 0
    ''' <summary>
    ''' A VB array bound gives the upper index, not the size, so IntArray1(9) has ten elements,
    ''' indexes 0 through 9, all zero at creation.
    ''' </summary>
    Private IntArray1(9) As Integer
    Private FlagValue14 As Boolean = False

    Private TextValue8 As String = ""
    Private TextValue9 As String = ""
    Private FlagValue15 As Boolean = False
    Private IndexValue6 As Integer = 0

    Private CountValue5 As Long = 0

    Private IndexValue7 As Integer = 0
    Private CustomerListIndex As Integer = 0
    Private FlagValue16 As Boolean = False
    Private IndexValue9 As Integer = 0

    Private ExtraFilterText As String = ""
    Private TextValue11 As String = ""
    Private TextValue12 As String = ""
    Private TextValue13 As String = ""

    Private FlagValue17 As Boolean = False

    Private IndexValue10 As Integer = 0

    Private FlagValue18 As Boolean = False

    Private IndexValue11 As Integer = 0
    Private IndexValue12 As Integer = 0


    Private IndexValue13 As Integer = 0
    Private IndexValue14 As Integer = 0

    Private CustomerName As String = ""
    Private DepartureAddress As String = ""
    Private DropoffAddress As String = ""
    Private SavedPickupCompany As String = ""

    Private SavedPickupPhone As String = ""

    Private SavedPickupAddress As String = ""
    Private PickupAddress As String = ""

    Private DeliveryName As String = ""
    Private DeliveryPhone As String = ""
    Private TextValue20 As String = ""
    Private SavedDropoffAddress As String = ""

    Private SavedDropoffCompany As String = ""
    Private SavedDropoffPhone As String = ""
    Private TextValue24 As String = ""

    Private CustomerPhone1 As String = ""

    Private CustomerPhone2 As String = ""
    Private CustomerPhone3 As String = ""
    Private CustomerPhone4 As String = ""

    Private TextValue32 As String = ""
    Private DetailFilter As String = ""
    Private DeliveryMemo As String = ""

    Private SavedDeliveryOption As String = ""
    Private SavedDispatchOption As String = ""
    Private SavedDeliveryKind As String = ""
    Private SavedDeliveryKindAlt As String = ""
    Private SavedDeliveryMemo As String = ""
    ''' <summary>
    ''' ChargeAmount is a Long starting at 0, so code that reads it before any assignment sees a
    ''' zero charge rather than Nothing.
    ''' </summary>
    Private ChargeAmount As Long = 0
    Private FeeSummary As String = ""
    Private CountValue7 As Long = 0

    Private TextValue38 As String = ""
    Private DropoffContactName As String = ""

    Private SavedReturnOption As String = ""
    Private TextValue44 As String = ""
    Private ClientName As String = ""
    Private CargoWeight As String = ""
    Private CargoSize As String = ""

    Private AreaFilter As String = ""
    Private DestinationLatitude As String = ""
    Private DestinationLongitude As String = ""

    Private CountValue8 As Long = 0
    Private TextValue51 As String = ""
    Private SavedCargoWeight As String = ""
    Private TextValue52 As String = ""

    Private SavedScheduledTime As String = ""
    Private SavedPickupTime As String = ""
    Private TextValue53 As String = ""
    Private CountValue9 As Long = 0

    Private DropoffPlace As String = ""
    Private CallRecordKey As String = ""
    Private CountValue10 As Long = 0
    Private DropoffCompany As String = ""
    Private DeliveryTime As String = ""
    Private DeliveryLocation As String = ""
    Private TextValue60 As String = ""

    Private ContactName As String = ""
    Private DestinationLongitude2 As String = ""
    Private ContactPhone As String = ""
    Private CountValue11 As Long = 0

    Private SavedPromoCode As String = ""
    Private SavedInsuranceOption As String = ""
    Private SavedCouponCode As String = ""
    Private TextValue64 As String = ""

    Private SavedRiderRequest As String = ""
    Private SavedContactPhone As String = ""
    Private CountValue12 As Long = 0
    Private IndexValue15 As Integer = 0

    Private CountValue13 As Long = 0
    Private DeliveryOptionLabel As String = ""
    Private DispatchOptionLabel As String = ""
    Private DeliveryKindLabel As String = ""
    Private PaymentNote As String = ""
    Private RegistrationDate As String = ""
    Private TextValue77 As String = ""

    Private TextValue78 As String = ""
    Private SelectedCustomerId As Long = 0

    Private FlagValue19 As Boolean = False

    Private TextValue79 As String = ""

    ''' <summary>
    ''' BaseDistance and BaseFare are numeric Longs, unlike the string-typed DistanceText and
    ''' coordinates, so they can enter calculations without conversion.
    ''' </summary>
    Private BaseDistance As Long = 0

    Private BaseFare As Long = 0
    Private CountValue17 As Long = 0
    Private CountValue18 As Long = 0
    Private CountValue19 As Long = 0

    ''' <summary>
    ''' Declared as Object but initialized to an empty String, so until it is reassigned its runtime
    ''' type is String and it is not Nothing; a test for Nothing on it fails.
    ''' </summary>
    Private ObjectValue1 As Object = ""

    ''' <summary>
    ''' VB runs all the field initializers above before this body, so whatever InitializeState sets
    ''' takes effect over those defaults.
    ''' </summary>
    Public Sub New()
        InitializeState()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing Components throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched. AndAlso short-circuits, so a form without Components
            ' skips the Dispose call instead of raising a null reference error.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' The base Form releases its own resources here, and it must run on both the disposing
            ' and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
