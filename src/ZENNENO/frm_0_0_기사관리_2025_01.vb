' Holds the per-instance state of a Windows Forms form. This state is dozens of private strings,
' integers, flags, fixed-size arrays and BindingSource objects, each given its starting value by a
' field initializer. Those initializers run when an instance is created, before the constructor
' body calls InitializeComponent. So every field already holds its default, and the
' resource-string fields already hold their looked-up text, by the time setup runs. Disposal
' releases the _components container first and then passes control to the base Form, with a
' Finally block guaranteeing the base call.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ''' <summary>
    ''' Container for disposable components and the only object this class releases itself in
    ''' Dispose; it may be Nothing, which Dispose checks before using it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Text fields start as empty strings rather than Nothing, so members such as Length can be
    ''' called on them before any assignment without a null check.
    ''' </summary>
    Dim _selectedArticleKey As String = ""
    Dim _searchKeyword As String = ""
    Dim _sortColumnName As String = ""
    ''' <summary>
    ''' Boolean fields default to False unless initialized otherwise; _flag7, _flag8, _flag11,
    ''' _flag12, _flag15 and _flag23 are the ones that start True.
    ''' </summary>
    Dim _flag1 As Boolean = False
    Dim _flag2 As Boolean = False
    Dim _flag3 As Boolean = False
    Dim _flag4 As Boolean = False
    Dim _flag5 As Boolean = False
    Dim _currentStatusText As String = ""
    Dim _flag6 As Boolean = False
    Dim _flag7 As Boolean = True
    Dim _flag8 As Boolean = True
    Dim _lastErrorMessage As String = ""
    Dim _longField1 As Long = 0
    Dim _flag10 As Boolean = False
    Dim _flag11 As Boolean = True
    Dim _intValue1 As Integer = 0
    Dim _flag12 As Boolean = True
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the length: _columnWidths2(10) holds 11
    ''' integers at indices 0 through 10, all zero until assigned.
    ''' </summary>
    Dim _columnWidths2(10) As Integer
    ''' <summary>
    ''' _columnOrder(35) has 36 slots, indices 0 to 35, one more than the 35 slots of the string
    ''' arrays below; a loop from 0 to 34 therefore stays in range for all of them.
    ''' </summary>
    Dim _columnOrder(35) As Integer
    ''' <summary>
    ''' Header, format and name arrays share bound 34, so one index addresses matching entries in
    ''' all three; their elements start as Nothing, not empty strings, because array elements get no
    ''' initializer.
    ''' </summary>
    Dim _columnHeaders(34) As String
    Dim _columnFormats(34) As String
    Dim _columnNames(34) As String
    ''' <summary>
    ''' Page numbering starts at 1, not 0, and _intValue9 likewise starts at 1 rather than zero.
    ''' </summary>
    Dim _currentPageNumber As Integer = 1
    Dim _flag14 As Boolean = False
    Dim _longValue14 As Long = 0
    Dim _longValue15 As Long = 0
    Dim _intValue6 As Integer = 0
    Dim _flag15 As Boolean = True
    Dim _intValue7 As Integer = 0
    Dim _exportFilePath As String = ""
    Dim AgencyCode As Integer = 0
    Dim _elapsedMilliseconds As Long = 0
    Dim _flag16 As Boolean = False
    Dim _intValue9 As Integer = 1
    Dim _flag17 As Boolean = False
    Dim _flag18 As Boolean = False
    ''' <summary>
    ''' Resolved through StringTable once per form instance during construction, so an exception
    ''' thrown by the lookup surfaces from New and the form is never created.
    ''' </summary>
    Dim _headerTitle As String = StringTable.StringTable.GetResourceString(312826)
    Dim BranchCode As Long = 0
    Dim CourierName As String = ""
    ''' <summary>
    ''' FieldLabels, CellValues and CellValueCopies all have bound 23, giving 24 parallel slots
    ''' each, indices 0 to 23, so one index lines up across the three arrays.
    ''' </summary>
    Dim FieldLabels(23) As String
    Dim CellValues(23) As String
    Dim CellValueCopies(23) As String
    Dim IsInitialized As Boolean = False
    Dim ChargeAmount As Integer = 0
    Dim DriverStatusCopy As Integer = 0
    Dim AllSelected As Boolean = False
    Dim IsSaved As Boolean = False
    Dim HasSelectedRow As Boolean = False
    Dim _flag23 As Boolean = True
    ''' <summary>
    ''' _columnWidths(27) gives 28 integer widths, indices 0 to 27, kept apart from the 11-slot
    ''' _columnWidths2.
    ''' </summary>
    Dim _columnWidths(27) As Integer
    Dim DriverMemo As String = ""
    Dim IsUpdating As Boolean = False
    Dim CurrentCode As Integer = 0
    Dim _intValue13 As Integer = 0
    Dim _intField1 As Integer = 0
    Dim WithdrawalFee As Long = 0
    Dim _cancelReason As String = ""
    Dim _cancelDate As String = ""
    Dim _cancelAllowed As Boolean = False
    Dim OwnerMemo As String = ""
    Dim AccountOwner As String = ""
    Dim HasLinkedAccount As Boolean = False
    Dim BankName As String = ""
    Dim _textField1 As String = ""
    Dim AccountNumber As String = ""
    Dim Amount As Long = 0
    Dim _intValue15 As Integer = 0
    Dim _headerRowIndex As Integer = 0
    Dim _footerRowIndex As Integer = 0
    Dim _groupLevel As Integer = 0
    Dim _intValue19 As Integer = 0
    Dim _intValue20 As Integer = 0
    Dim _intValue21 As Integer = 0
    Dim _intValue22 As Integer = 0
    Dim _intValue23 As Integer = 0
    Dim _intValue24 As Integer = 0
    Dim _exportFormat As String = ""
    Dim _intValue25 As Integer = 0
    Dim _intValue26 As Integer = 0
    Dim _statusBarText As String = ""
    Dim _intValue27 As Integer = 0
    Dim _flag27 As Boolean = False
    Dim _checkState As Integer = 0
    Dim _flag28 As Boolean = False
    ''' <summary>
    ''' Also looked up at construction, so its text is fixed for the life of this instance unless
    ''' reassigned.
    ''' </summary>
    Dim _remainingTimeSortText As String = StringTable.StringTable.GetResourceString(312834)
    Dim _currentStayCode As String = ""
    Dim _pageLabel As String = ""
    Dim _searchPlaceholder As String = ""
    Dim _emptyMessage As String = ""
    Dim PreviousCheckedState As Boolean = False
    Dim BlockedFlag As Integer = 0
    Dim BlockedFlagCopy As Integer = 0
    Dim ContactPhone As String = ""
    Dim PhoneNumberCopy As String = ""
    Dim DriverId2 As String = ""
    Dim AreaCodePart As String = ""
    Dim Email As String = ""
    Dim _articleNote As String = ""
    Dim Phone As String = ""
    Dim Grade As Integer = 0
    Dim _articleMonth As Integer = 0
    Dim IsSuspended2 As Integer = 0
    Dim _intField2 As Integer = 0
    Dim _textField2 As String = ""
    Dim IssueDate As String = ""
    Dim Memo As String = ""
    Dim _articleBody As String = ""
    Dim _textField3 As String = ""
    Dim _articleLink As String = ""
    Dim CombinedDate As String = ""
    Dim Affiliation As String = ""
    Dim Department As String = ""
    Dim Address As String = ""
    Dim _textField4 As String = ""
    Dim _textField5 As String = ""
    Dim AccountNo As String = ""
    Dim Rating As String = ""
    Dim Guarantor As String = ""
    Dim _textField6 As String = ""
    Dim CertificationStep As Integer = 0
    Dim _textField7 As String = ""
    Dim _articleRating As Integer = 0
    Dim HasLicense As Integer = 0
    Dim _articleLikes As Integer = 0
    Dim HasRenewal As Integer = 0
    Dim _articleComments As Integer = 0
    Dim IsRetired As Integer = 0
    Dim _articleAttachments As Integer = 0
    Dim IsSuspended As Integer = 0
    Dim _articlePriority As Integer = 0
    Dim IsVerified As Integer = 0
    Dim _articleLimit As Integer = 0
    Dim _articleFilterName As String = ""
    Dim SavedEmergencyContact As String = ""
    Dim _textField8 As String = ""
    Dim SavedRegisterDate As String = ""
    Dim SavedAffiliation As String = ""
    Dim SavedLicenseNo As String = ""
    Dim SavedVehicleNo As String = ""
    Dim SavedZone As String = ""
    Dim SavedBank As String = ""
    Dim SavedAccountNo As String = ""
    Dim SavedRating As String = ""
    Dim SavedRemark As String = ""
    Dim SavedStatus As String = ""
    Dim Category As String = ""
    Dim _textField9 As String = ""
    Dim SavedAddress As String = ""
    Dim DriverName As String = ""
    Dim _textField10 As String = ""
    Dim MobileNumber As String = ""
    Dim _textField11 As String = ""
    Dim _intField3 As Integer = 0
    Dim SavedSequence As Integer = 0
    Dim _textField12 As String = ""
    Dim PreviousRemark As String = ""
    Dim _intField4 As Integer = 0
    Dim _intField5 As Integer = 0
    Dim IsInsured As Integer = 0
    Dim LoginLimitCopy As Integer = 0
    Dim FeeTableValue As String = ""
    Dim _textField13 As String = ""
    Dim SectionFeeOne As String = ""
    Dim SectionFeeTwo As String = ""
    Dim SectionFeeThree As String = ""
    Dim SectionFeeFour As String = ""
    Dim SectionFeeFive As String = ""
    Dim SectionFeeSix As String = ""
    Dim Age As Integer = 0
    Dim OriginalId As String = ""
    Dim _driverCode As String = ""
    Dim LoginId As String = ""
    Dim _intValue54 As Integer = 0
    Dim ServiceCode As String = ""
    Dim ServiceGroup As String = ""
    ''' <summary>
    ''' Each BindingSource is created eagerly per form instance, so it already exists before
    ''' InitializeComponent runs and is not Nothing when later code binds it, unless it is
    ''' reassigned.
    ''' </summary>
    Dim _articleBindingSource As BindingSource = New BindingSource
    Dim _bindingSource2 As BindingSource = New BindingSource
    Dim _billingBindingSource As BindingSource = New BindingSource
    Dim _bindingSource4 As BindingSource = New BindingSource
    Dim _bindingSource5 As BindingSource = New BindingSource
    Dim _bindingSource6 As BindingSource = New BindingSource
    Dim _bindingSource7 As BindingSource = New BindingSource
    Dim _flag30 As Boolean = False
    Dim _flag31 As Boolean = False
    Dim BulkMode As Integer = 0
    Dim _editedRank As Integer = 0
    Dim _editedRegion As Integer = 0
    Dim _editedBranch As Integer = 0
    Dim _editedStartDay As Integer = 0
    Dim _editedEndDay As Integer = 0
    Dim _editedOvertime As Integer = 0
    Dim _editedNightShift As Integer = 0
    Dim _dispatchRejectState As Integer = 0
    Dim _editedLevel As Integer = 0
    Dim _distanceLimitState As Integer = 0
    Dim _intField6 As Integer = 0
    Dim _articleFilterIndex As Integer = 0
    Dim IsNightMode As Integer = 0
    Dim IsWeekendMode As Integer = 0
    Dim _intValue70 As Integer = 0
    Dim _intValue71 As Integer = 0
    Dim _intValue72 As Integer = 0
    Dim _intValue73 As Integer = 0
    Dim _articleSortIndex As Integer = 0
    Dim _contractSortIndex As Integer = 0
    Dim _billingSortIndex As Integer = 0
    Dim _intValue77 As Integer = 0
    Dim _intValue78 As Integer = 0
    Dim _intValue79 As Integer = 0
    Dim _intValue80 As Integer = 0
    Dim _articleGroupIndex As Integer = 0
    Dim _contractGroupIndex As Integer = 0
    Dim _intField7 As Integer = 0
    Dim _intValue84 As Integer = 0
    ''' <summary>
    ''' Eleven strings looked up at construction, stored at indices 0 to 10 in the order the
    ''' resource IDs are listed.
    ''' </summary>
    Dim _labelTexts() As String = {StringTable.StringTable.GetResourceString(312852), StringTable.StringTable.GetResourceString(312872), StringTable.StringTable.GetResourceString(312896), StringTable.StringTable.GetResourceString(312916), StringTable.StringTable.GetResourceString(312934), StringTable.StringTable.GetResourceString(312952), StringTable.StringTable.GetResourceString(312972), StringTable.StringTable.GetResourceString(312998), StringTable.StringTable.GetResourceString(313018), StringTable.StringTable.GetResourceString(313040), StringTable.StringTable.GetResourceString(313060)}
    Dim _intValue85 As Integer = 0
    Dim CurrentGroup As String = ""
    Dim Capacity As Integer = 0
    Dim ExtraOption1 As Integer = 0
    Dim ExtraOption2 As Integer = 0
    Dim ExtraOption3 As Integer = 0
    Dim ExtraAmount As Long = 0
    Dim DeliveryCount As Integer = 0
    Dim IsPrepaid As Integer = 0
    Dim OldSeniority As Integer = 0
    Dim BankNameCopy As String = ""
    Dim AccountNumberCopy As String = ""
    Dim OwnerName As String = ""
    Dim CertificationInput As String = ""
    Dim DealerName As String = ""
    Dim _flag32 As Boolean = False

    ''' <summary>
    ''' The field initializers above have already run when InitializeComponent is called, so setup
    ''' code can rely on the arrays, binding sources and resource strings existing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marks Dispose as non-user code so the debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if disposing the container throws, so
        ' the base Form still releases its own resources.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched; the IsNot Nothing test covers the case where no container was ever created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form apply the same distinction between
            ' explicit disposal and finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
