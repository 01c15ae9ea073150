' Declares the state and lifetime handling of a Windows Forms form class. Four fixed-size arrays
' sit beside a long run of scalar fields, and each field starts at a fixed default when an
' instance is created. Construction runs the field initializers first, then calls
' InitializeComponent. Disposal releases the optional component container and then always hands
' off to the base Form. Because the class is Partial, every declaration of it compiles into one
' type, and all of them share these fields.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispose checks this container for Nothing, so leaving it unassigned just skips that step.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A VB array bound of 35 gives 36 elements, indexed 0 to 35. This array, ButtonTexts and
    ''' _columnKeys therefore all have the same length.
    ''' </summary>
    Private _columnNames(35) As String
    Private ButtonTexts(35) As String
    Private _columnKeys(35) As String
    Private _chargeAmount As Long = 0
    ''' <summary>
    ''' The bound of 36 gives 37 elements, one more than each of the three 36-element arrays above.
    ''' </summary>
    Private _columnWidths(36) As Integer
    Private FirstCheckFlag As Integer = 0
    Private _rowCount As Integer = 0
    Private ComboText As String = ""
    Private ButtonMode As Integer = 0
    Private PreviousButtonMode As Integer = 0
    ''' <summary>
    ''' Starts at -1 rather than 0, because 0 would be a valid first index.
    ''' </summary>
    Private SelectedRowIndex As Integer = -1
    Private FirstButtonState As Integer = 0
    Private _cutoffDayTwo As Integer = 0
    Private SecondButtonState As Integer = 0
    Private _cutoffDayLast As Integer = 0
    Private SelectedItemText As String = ""
    Private _retryCount As Integer = 0
    Private _isDirty As Boolean = False
    Private _isLoaded As Boolean = False
    Private ChoicePanelState As Integer = 0
    Private PreviousThirdButtonState As Integer = 0
    Private FourthButtonState As Integer = 0
    Private PreviousFourthButtonState As Integer = 0
    Private AmountLimit As Integer = 0
    Private PreviousFifthButtonState As Integer = 0
    Private DefaultButtonKind As Integer = 0
    Private PreviousSixthButtonState As Integer = 0
    Private DealerCode As String = ""
    Private _pageSize As Integer = 0
    Private _branchNumber As Integer = 0
    Private _lastOrderDays As Integer = 0
    Private _areaCount As Integer = 0
    Private _selectedRoot As String = ""
    Private OwnerName As String = ""
    Private Address As String = ""
    Private PhoneNumber As String = ""
    Private _dealerId As Long = 0
    Private IsActive As Integer = 0
    Private ClassCode As Integer = 0
    Private IsBlocked As Integer = 0
    Private IsMainBranch As Integer = 0
    Private SalesAmount As Integer = 0
    Private CreditLimit3 As Integer = 0
    Private MonthlyTarget As Integer = 0
    Private EighthPanelState As Integer = 0
    Private Discount2 As Integer = 0
    Private IsExempt As Integer = 0
    Private FourthSaveFlag As Integer = 0
    ''' <summary>
    ''' The fields from here through PreviousIsClosed carry the same types as their unprefixed
    ''' counterparts above, for example String for names and Integer for flags and amounts.
    ''' </summary>
    Private PreviousDealerName As String = ""
    Private PreviousOwnerName As String = ""
    Private PreviousAddress As String = ""
    Private PreviousPhoneNumber As String = ""
    ''' <summary>
    ''' Declared Long, unlike most counters here, so it can hold values beyond the Integer range of
    ''' about 2.1 billion.
    ''' </summary>
    Private _createdTicks As Long = 0
    Private PreviousIsActive As Integer = 0
    Private PreviousClassCode As Integer = 0
    Private PreviousIsBlocked As Integer = 0
    Private PreviousIsMainBranch As Integer = 0
    Private PreviousSalesAmount As Integer = 0
    Private PreviousCreditLimit As Integer = 0
    Private PreviousMonthlyTarget As Integer = 0
    Private PreviousIsTaxFree As Integer = 0
    Private PreviousDiscount2 As Integer = 0
    Private _penaltyStartTime As Integer = 0
    Private PreviousIsClosed As Integer = 0
    Private DealerName As String = ""
    Private DealerAddress As String = ""
    Private _licenseAddressText As String = ""
    Private _contractNumber As String = ""
    Private _contractDate As String = ""
    Private _loginAttempts As Integer = 0
    Private _approvalCount As Integer = 0
    Private _stateFlagOne As Boolean = False
    Private _stateFlagTwo As Boolean = False
    Private UserLevel As Integer = 0
    Private SelectedCode As String = ""
    Private SelectedName As String = ""
    Private SelectedBranchName As String = ""
    Private _selectedValue As String = ""
    ''' <summary>
    ''' Each form instance gets its own DataTable, which is empty and has no columns when created.
    ''' </summary>
    Private ResultTable As New System.Data.DataTable
    ''' <summary>
    ''' Field initializers run before the constructor body, so this lookup happens before
    ''' InitializeComponent. It uses the resource id exactly as written.
    ''' </summary>
    Private ContactName2 As String = StringTable.StringTable.GetResourceString(250408)
    Private ContactPhone As String = ""
    ''' <summary>
    ''' Filled from the string table at construction, just like ContactName2. A failure in the
    ''' lookup would surface while the form is being created.
    ''' </summary>
    Private ContactStatus As String = StringTable.StringTable.GetResourceString(250418)
    Private ExtraOptionOne As String = ""
    Private ExtraOptionTwo As String = ""
    Private ExtraOptionThree As String = ""
    Private ExtraOptionFour As String = ""
    Private ExtraOptionsEnabled As Integer = 0
    Private CreditLimit As Integer = 0
    Private AccountType As Integer = 0
    Private LevelCode As Integer = 0
    Private _pendingAmount As Long = 0
    Private PaymentMode As Integer = 0
    Private ReferenceCode As String = ""
    Private ActiveFlag As Integer = 0
    Private LastActiveFlag As Integer = 0
    Private ContactName As String = ""
    Private _contactNote As String = ""
    Private CreditLimit2 As Long = 0
    Private _commissionRate As Integer = 0
    Private PreviousCommissionRate As Integer = 0
    Private _optionValue As Integer = 0
    ''' <summary>
    ''' Starts at 1 rather than 0. Code that compares it with 0 will not see it as unset.
    ''' </summary>
    Private Grade As Integer = 1
    ''' <summary>
    ''' Also defaults to 1, unlike the zero defaults of the other rate fields.
    ''' </summary>
    Private _partnerShareRate As Integer = 1
    ''' <summary>
    ''' The only Boolean here that starts True, so a fresh instance begins with this flag set.
    ''' </summary>
    Private IsInitializing As Boolean = True
    Private Branch As Integer = 0
    Private PreviousDealerCode As String = ""
    Private AltChoicePanelState As Integer = 0
    Private PreviousMenuOption As Integer = 0
    Private OptionDigitOne As Integer = 0
    Private OptionDigitTwo As Integer = 0
    Private _depositAmount As Long = 0
    Private PreviousDepositAmount As Long = 0
    Private AltPhoneNumber As Long = 0
    Private PreviousLimitAmount As Long = 0
    Private Quota As Integer = 0
    Private PreviousTierLevel As Integer = 0
    Private ClassCode2 As Integer = 0
    Private PreviousClassCode2 As Integer = 0
    Private Category As Integer = 0
    Private PreviousRateOption As Integer = 0
    Private ProfitRate As Integer = 0
    Private PreviousProfitRate As Integer = 0
    Private _alertLevel As Integer = 0
    Private _alertThreshold As Integer = 0
    Private EighthToggleState As Integer = 0
    Private _cacheSize As Integer = 0
    Private Area As Integer = 0
    Private _centerFeeLimit As Integer = 0
    Private Channel As Integer = 0
    Private _progressValue As Integer = 0
    Private EleventhToggleState As Integer = 0
    Private _checkedCount As Integer = 0
    Private MaxLength As Integer = 0
    Private _gridSelectedColumn As Integer = 0
    Private ListLimit As Integer = 0
    Private _gridPageSize As Integer = 0
    Private BranchCode As Integer = 0
    Private PreviousCardFeeRate As Integer = 0
    Private AreaCode As Integer = 0
    Private PreviousCashFeeRate As Integer = 0
    Private CountryCode As Integer = 0
    Private PreviousTransferFee As Integer = 0
    Private RegionCode As Integer = 0
    Private PreviousSurcharge As Integer = 0
    Private Discount As Integer = 0
    Private PreviousDiscount As Integer = 0
    Private Bonus As Integer = 0
    Private PreviousBonus As Integer = 0
    Private _dealerKey As String = ""
    Private DealerNumber As Long = 0
    Private Level As Integer = 0
    Private BusinessNumber As String = ""
    Private GroupLabel As String = ""
    Private _isAdmin As Boolean = False
    Private HasUnsavedChanges As Boolean = False
    Private SelectedDealerId As Long = 0
    Private VatAccrualPending As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs after the field initializers above, so any values it sets override
    ''' their defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this method by default instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is still disposed, even if disposing the
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization. Managed objects such as
            ' the container are left alone then, because they may already have been finalized.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Runs on both the disposing and finalizing paths, so the base Form always releases
            ' its own handle and resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
