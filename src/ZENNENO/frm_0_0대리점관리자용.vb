' Holds the per-instance state of a Windows Forms window, declared as a partial class with a large
' set of private and public fields, a constructor and a Dispose override. When an instance is
' created, every field initializer runs first. Some of them read text from
' StringTable.StringTable.GetResourceString or compute dates from Now, and only after that does
' the constructor call InitializeComponent. Public fields can be read and written by any code
' holding a reference to the form, while private ones are reachable only from this class and its
' other partial parts. Disposal releases the component container before handing control to the
' base Form's own cleanup.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CefSharp

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' These three strings start as empty text rather than Nothing, so calling String members such
    ''' as Length or Trim on them before any assignment cannot throw a NullReferenceException.
    ''' </summary>
    Private _cancelReference As String = ""
    Private _cancelDetail As String = ""
    Private _cancelNote As String = ""
    ''' <summary>
    ''' Boolean flags in this class default to False except where an initializer says True, and each
    ''' initializer runs exactly once per instance, before the constructor body reaches
    ''' InitializeComponent.
    ''' </summary>
    Private _isProcessing As Boolean = False
    Private _isRefreshing As Boolean = False
    Private _isClosing As Boolean = False
    Private _isBalanceLoaded As Boolean = False
    Private _balanceUpdatePending As Boolean = False
    Private _dealerId As String = ""
    Private _isTimerPaused As Boolean = False
    Private _isFirstActivation As Boolean = True
    ''' <summary>
    ''' _isInitialized starts True, unlike most flags around it, so any check made before other code
    ''' clears it sees True; _isMonitoring, _isInitialDataLoaded and _dispatchFormReady below start
    ''' True the same way.
    ''' </summary>
    Private _isInitialized As Boolean = True
    Private _lastCheckDate As String = ""
    ''' <summary>
    ''' Long fields such as this one are 64-bit, so they hold values beyond Integer's limit of
    ''' 2,147,483,647 without overflowing.
    ''' </summary>
    Private _lastCheckValue As Long = 0L
    Private _isReady As Boolean = False
    Private _isMonitoring As Boolean = True
    ''' <summary>
    ''' _failureCount is an Integer, so with VB's default checked arithmetic, incrementing it past
    ''' 2,147,483,647 raises an OverflowException instead of wrapping.
    ''' </summary>
    Private _failureCount As Integer = 0
    Private _isInitialDataLoaded As Boolean = True
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the length: (10) creates 11 elements
    ''' indexed 0 to 10, and _statsGridWidths(35) holds 36. Integer elements start at 0 and String
    ''' elements at Nothing.
    ''' </summary>
    Private _pointGridWidths(10) As Integer
    Private _statsGridWidths(35) As Integer
    ''' <summary>
    ''' _fieldLabels, _rowValues, RowCopyValues and _gridColumnWidths share upper bound 34, so each
    ''' has 35 slots and any index from 0 to 34 is valid in all four. Slots in the String arrays
    ''' start as Nothing, not as empty text.
    ''' </summary>
    Private _fieldLabels(34) As String
    Private _rowValues(34) As String
    ''' <summary>
    ''' Public, so any object holding this form can read or fill the array directly; its 35 slots
    ''' line up index for index with _rowValues.
    ''' </summary>
    Public RowCopyValues(34) As String
    Private _blinkPhase As Integer = 1
    Private _isBlinking As Boolean = False
    Private _agencyBalance As Long = 0L
    Private _callBalance As Long = 0L
    Private _dayDifference As Integer = 0
    Private _isFirstLoad As Boolean = True
    Public RowIntValueThree As Integer = 0
    Private _currentDateTime As String = ""
    Public PaymentType As Integer = 0
    Private _paymentAmount As Long = 0L
    Private _paymentPending As Boolean = False
    Private _sortDirection As Integer = 1
    Private _balanceUnlocked As Boolean = False
    Private _balanceLocked As Boolean = False
    ''' <summary>
    ''' Resolved once when the instance is built, so the field keeps that text for the life of the
    ''' form unless other code in the class overwrites it.
    ''' </summary>
    Private _displayText As String = StringTable.StringTable.GetResourceString(504530)
    Private _gridColumnWidths(34) As Integer
    Private _isFormReady As Boolean = False
    Private _columnWidths(10) As Integer
    ''' <summary>
    ''' Computed once per instance. DateAdd shifts Now by minus one of the interval named by one
    ''' resource string, Format renders the result with a pattern from another, and CDate parses
    ''' that text back using the current culture. Any part of the moment the pattern leaves out is
    ''' lost in the round trip, and the value does not advance while the form stays open.
    ''' </summary>
    Private _selectedDate As Date = CDate(Format(DateAdd(StringTable.StringTable.GetResourceString(504538), -1, Now), StringTable.StringTable.GetResourceString(504544)))
    ''' <summary>
    ''' _cutoffDate goes through the same DateAdd, Format and CDate steps with its own pair of
    ''' resource keys and its own call to Now, so whether it equals _selectedDate depends entirely
    ''' on what those strings contain.
    ''' </summary>
    Private _cutoffDate As Date = CDate(Format(DateAdd(StringTable.StringTable.GetResourceString(504568), -1, Now), StringTable.StringTable.GetResourceString(504574)))
    Private _dataLoaded2 As Boolean = False
    Private _gridDefaultsApplied As Boolean = False
    Private _tallyEta As Long = 0L
    Private _isTallyRunning As Boolean = False
    Private _useDateRange As Boolean = False
    Private _isReadingSlips As Boolean = False
    Private _dataChanged As Boolean = False
    Private _needsReload As Boolean = False
    ''' <summary>
    ''' The seven statistic fields are plain Long fields starting at 0L rather than an array, so
    ''' code that resets or totals them has to name each one.
    ''' </summary>
    Private _firstStatistic As Long = 0L
    Private _secondStatistic As Long = 0L
    Private _thirdStatistic As Long = 0L
    Private _fourthStatistic As Long = 0L
    Private _fifthStatistic As Long = 0L
    Private _sixthStatistic As Long = 0L
    Private _seventhStatistic As Long = 0L
    Private _statisticsLoaded As Boolean = False
    ''' <summary>
    ''' _columnDisplayIndexes and _columnNames both use upper bound 50, giving 51 slots each, so one
    ''' index from 0 to 50 is valid in both arrays at once.
    ''' </summary>
    Private _columnDisplayIndexes(50) As Integer
    Private _columnNames(50) As String
    Private _columnOrderChanged As Boolean = False
    Private _hasExtraFields As Boolean = False
    Private _isAssigning2 As Boolean = False
    Private _cachedFirstStatistic As Long = 0L
    Private _backgroundLoadQueued As Boolean = False
    Private _isSameDate As Boolean = True
    Private _extraStatisticA As Long = 0L
    Private _callId As Long = 0L
    Private _extraStatisticC As Long = 0L
    Private _extraStatisticD As Long = 0L
    Private _fifthCount As Long = 0L
    Private _deductedStatistic As Long = 0L
    Private _seventhCount As Long = 0L
    Private _totalCount As Long = 0L
    Private _dataLoaded As Boolean = False
    Private _rowSubsidy As Long = 0L
    ''' <summary>
    ''' MonthlyCallsBeforeToday and TodayCallCount are public Integers starting at 0, so outside
    ''' code that reads them before any assignment gets 0.
    ''' </summary>
    Public MonthlyCallsBeforeToday As Integer = 0
    Public TodayCallCount As Integer = 0
    Private _columnWidths2(39) As Integer
    Private _pendingAmount As Long = 0L
    Private _pendingCount As Long = 0L
    Private _pendingTotal As Long = 0L
    Private _isPendingLoaded As Boolean = False
    Private _isRegionLoaded As Boolean = False
    Private _regionCode As String = ""
    Private _isRegionChanged As Boolean = False
    Private _regionName As String = ""
    Private _previousRegionName As String = ""
    Private _regionIndex As Integer = 0
    Private _defaultAgentCode As String = ""
    ''' <summary>
    ''' AgencyNumber and AgencyName are public and start at 0L and empty text, so a caller can set
    ''' them on the instance before using the form, or read them back afterward.
    ''' </summary>
    Public AgencyNumber As Long = 0L
    Public AgencyName As String = ""
    ''' <summary>
    ''' FieldLabels, CurrentFields and OriginalFields all have upper bound 23, so each has 24 slots
    ''' and one index from 0 to 23 addresses the same position in all three. Every slot starts as
    ''' Nothing.
    ''' </summary>
    Public FieldLabels(23) As String
    Public CurrentFields(23) As String
    Public OriginalFields(23) As String
    Private _fieldsChanged As Boolean = False
    Public CurrentZone As Integer = 0
    Public OriginalZone As Integer = 0
    Private _allDriversSelected As Boolean = False
    Public IsDataChanged As Boolean = False
    Private _hasSelectedDriver As Boolean = False
    Private _dispatchFormReady As Boolean = True
    Private _columnWidths3(27) As Integer
    Public SourcePath As String = ""
    Private _isDeleting As Boolean = False
    Private _zoneCount As Integer = 0
    Public SoundPopupSetting As Integer = 0
    Public ChatMessageSetting As Integer = 0
    Private _settingValue As String = ""
    Private _storedAgencyCode As Integer = 0
    Private _storedAgencyName As String = ""
    ''' <summary>
    ''' _selectedRowIndex alone starts at -1 while the other row indexes start at 0, so until a real
    ''' index is assigned its value lies outside the zero-based row range.
    ''' </summary>
    Private _selectedRowIndex As Integer = -1
    Private _activationCount As Integer = 0
    Private _previousRowIndex As Integer = 0
    Private _targetRowIndex As Integer = 0
    Private _scrollRowIndex As Integer = 0
    Private _dealerCode2 As String = ""
    Private _selectedDriverId As Long = 0L
    Private _agentFilter As String = ""
    Private _filterCodeB As String = ""
    Private _lastStoreNames As String = ""
    Private _lastWorkerNames As String = ""
    Private _idleTicks As Integer = 0
    Private _permissionPromptNeeded As Boolean = False
    Private _lastOrderId As Long = 0L
    Private _lastDriverId As Long = 0L
    Private _currentCenterCode As String = ""
    Private _orderClause As String = ""
    Private _isSearching As Boolean = False
    Private _lastSearchText As String = ""
    Private _isSearchTextChanged As Boolean = False
    Private _rightClickArmed As Boolean = False
    Private _lastAssignedDriver As String = ""
    Private _lastAssignedMemo As String = ""
    Private _hasPendingChange As Boolean = False
    ''' <summary>
    ''' The public result fields in this group start as empty text, False or 0, so a caller that
    ''' reads them before anything has filled them gets those defaults rather than Nothing.
    ''' </summary>
    Public ResultMessage As String = ""
    Public ResultAccount As String = ""
    Public IsProcessed As Boolean = False
    Public ResponseCode As String = ""
    Public ResponseDetail As String = ""
    Public ErrorCode As String = ""
    Public TransactionId As Long = 0L
    ''' <summary>
    ''' Ten separate Integer counters starting at 0; because they are distinct fields rather than
    ''' one array, each must be named individually wherever they are cleared or summed.
    ''' </summary>
    Private _statusCount1 As Integer = 0
    Private _statusCount2 As Integer = 0
    Private _statusCount3 As Integer = 0
    Private _statusCount4 As Integer = 0
    Private _statusCount5 As Integer = 0
    Private _statusCount6 As Integer = 0
    Private _statusCount7 As Integer = 0
    Private _statusCount8 As Integer = 0
    Private _statusCount9 As Integer = 0
    Private _statusCount10 As Integer = 0
    Private _statusFilter As String = ""
    Private _useFlag As Integer = 0
    Private _mode As Integer = 0
    Private _searchText As String = ""
    Private _searchMode As Integer = 0
    Private _settingsLoaded As Boolean = False
    Public CallCatchSetting As Integer = 0
    Private _isCallCatchEnabled As Boolean = False
    Private _backgroundStatsKey As String = ""
    Private _dataQuery As String = ""
    Private _isQueryRunning As Boolean = False
    Private _isQueryQueued As Boolean = False
    Private _cellClicked As Boolean = False
    Private _clickCount As Integer = 0
    Private _groupCode As String = ""
    Private _useGroupCode As Boolean = False
    Private _initialLoadDone As Boolean = False
    Private _previousBranch As String = ""
    Private _branchLoaded As Boolean = False
    Private _selectedRowIndex3 As Integer = 0
    Private _isLoaded As Boolean = False
    Private _deliveryTimeFirst As Integer = 0
    Private _deliveryTimeSecond As Integer = 0
    Private _deliveryTimeThird As Integer = 0
    Private _deliveryTimeFourth As Integer = 0
    Private _deliveryTimeFifth As Integer = 0
    Private _balanceAmount2 As Long = 0L
    Private _isManagerMode As Integer = 0
    Private _chatWidth As Integer = 0
    Public AgFlag As Integer = 0
    Public OriginalRateLevel As Integer = 0
    Private _isCancelled As Boolean = False
    Private _slipCount As Integer = 0
    Private _defaultSelection As String = ""
    Private _lastSelection As String = ""
    Private _previousSelection As String = ""
    Private _selectionText As String = ""
    Private _callGroupName As String = ""
    Private _isCenterLoaded As Boolean = False
    Private _previousSubsidy As Long = 0L
    Private _lastDeductMode As Integer = 0
    Private _slotCount As Integer = 0
    ''' <summary>
    ''' Every array in this block uses upper bound 3, so each has four elements indexed 0 to 3 and
    ''' an index valid in one is valid in all. String elements start as Nothing, Boolean as False,
    ''' and numeric as 0.
    ''' </summary>
    Private SlipStartCodes(3) As Integer
    Private SlipCharges(3) As Long
    Private SlipCustomerIds(3) As String
    Private SlipPrepaidFlags(3) As Integer
    Private SlipMemberKeys(3) As String
    Private SlipEndCodes(3) As Integer
    Private SlipNumbers(3) As Long
    Private SlipStartAddresses(3) As String
    Private SlipStartPositions(3) As Long
    Private SlipEndSubCodes(3) As Integer
    Private PrepaidCallFlags(3) As Boolean
    Private _slotInt5(3) As Integer
    Private _slotFlag2(3) As Boolean
    Private SlipEndPositions(3) As Long
    Private SlipStartDetails(3) As String
    Private SlipReferenceKeys(3) As String
    Private _slotInt6(3) As Integer
    Private _slotInt7(3) As Integer
    Private _queryParams(3) As Long
    Private SlipGisNumbers(3) As Long
    Private SlipRegionCodes(3) As Integer
    Private SlipDestinations(3) As String
    Private SlipDestinationDetails(3) As String
    Private SlipDistances(3) As Long
    Private SlipCarNumbers(3) As String
    Private SlipCarKinds(3) As Integer
    Private _slotInt10(3) As Integer
    Private SlipDriverNames(3) As String
    Private SlipDriverPhones(3) As String
    Private SlipMemos(3) As String
    Private SlipOptions(3) As Integer
    Private _slotInt12(3) As Integer
    Private _slotText12(3) As String
    Private PrepaidCharges(3) As Long
    Private ExtraPayments(3) As Long
    Private _slotLong9(3) As Long
    Private _slotText13(3) As String
    Private _slotLong10(3) As Long
    Public OperatorId As String = ""
    Private _operatorName As String = ""
    Private _isLocked As Boolean = False
    Private _isReloading As Boolean = False
    Private _callWaitState As Integer = 0
    Private _assignmentCount As Integer = 0
    Private _assignmentText As String = ""
    Private _isAssignmentLoaded As Boolean = False
    Private _driverLoaded As Boolean = False
    Private _driverRouteLoaded As Boolean = False
    Private _isAllChecked As Boolean = False
    Private _driverStatusLoaded As Boolean = False
    Private _driverSettingsLoaded As Boolean = False
    Private _zoneFareText As String = ""
    Private _zoneFareCode As String = ""
    Private _zone1Rate As String = ""
    Private _zone2Rate As String = ""
    Private _zone3Rate As String = ""
    Private _zone4Rate As String = ""
    Private _zone5Rate As String = ""
    Private _zone6Rate As String = ""
    Public RowGuidText As String = ""
    Public RowIntValueFive As Integer = 0
    Public RowLongCopy As Long = 0L
    Public RowCodeText As String = ""
    Public RowRemarkText As String = ""
    Public RowNoteText As String = ""
    Public RowMemoText As String = ""
    Private _vehicleText As String = ""
    Private _column2Checked As Boolean = False
    Private _column3Checked As Boolean = False
    Private _column4Checked As Boolean = False
    Private _selectedNames As String = ""
    Private _extraCondition As String = ""
    Private _selectedCodes As String = ""
    Private _branchCode2 As String = ""
    Private _selectedCount As Integer = 0
    Private _clickCount3 As Integer = 0
    ''' <summary>
    ''' SkipColumnResize is public and starts True, so outside code can read or change it directly,
    ''' and any check made before that sees True.
    ''' </summary>
    Public SkipColumnResize As Boolean = True
    Private _hasHighlightedRow As Boolean = False
    Private _hasSearchText As Boolean = False
    Private _filterText As String = ""
    Private _columnsBuilt As Boolean = False
    Private _centerCode As String = ""
    Private _centerLoaded As Boolean = False
    Private _waitTicks As Integer = 0
    Private _retryTicks As Integer = 0
    Private _listLoaded As Boolean = False
    Private _agentFilterName As String = ""
    Private _agentFilterCode As String = ""
    Private _clickCount2 As Integer = 0
    Private _includeHidden As Boolean = True
    Private _statusMessage As String = ""
    Private _depositAmount As Long = 0L
    Private _withdrawAmount As Long = 0L
    Private _transferAmount As Long = 0L
    Private _transferCount As Integer = 0
    Private _transferType As Integer = 0
    Private _balanceAmount As Long = 0L
    Private _assignSucceeded As Boolean = False
    Public DriverCount As String = ""
    Private _isAssigning As Boolean = False
    ''' <summary>
    ''' _selectedRowIndex4 and _currentRow are Long, unlike the Integer row indexes above.
    ''' Converting either to Integer is a narrowing conversion that throws OverflowException when
    ''' the value exceeds Integer's range.
    ''' </summary>
    Private _selectedRowIndex4 As Long = 0L
    Private _currentRow As Long = 0L
    Public ExpectedReceiptNo As Long = 0L
    ''' <summary>
    ''' _keyColumnIndexes has upper bound 100, giving 101 Integer slots that all start at 0. Since 0
    ''' is also a valid column index, an unset slot cannot be told apart from one holding column 0
    ''' by its value alone.
    ''' </summary>
    Private _keyColumnIndexes(100) As Integer
    Private _hasMultipleSelection As Boolean = False
    Private _skipNextSelection As Boolean = False
    Private _selectedOrderId As Long = 0L
    Private _hasPromotion As Boolean = False
    Private _currentSortColumn As String = ""
    Private _previousSortColumn As String = ""
    ''' <summary>
    ''' Like _displayText, this text is fetched once at construction, so the field starts from the
    ''' resource text rather than from empty.
    ''' </summary>
    Private _sortColumnName As String = StringTable.StringTable.GetResourceString(504598)
    Private _sortAscending As Boolean = False
    Private _amount As Long = 0L
    Private _selectedRowIndex2 As Integer = 0
    Private _selectedColumnIndex As Integer = 0
    Private _selectedStatusCode As Integer = 0
    Private _driverStatus As String = ""
    Private _branchCode As String = ""
    Private _agentName As String = ""
    Private _accountLevel As Integer = 0
    Private _accountName As String = ""
    Private _pendingUpdateCount As Integer = 0
    Private _slipNumber2 As Long = 0L
    Private _detailRowIndex As Integer = 0
    Private _detailColumnIndex As Integer = 0
    Private _detailItemIndex As Integer = 0
    Private _detailItemCode As String = ""
    Private _dealerCode As String = ""
    Private _selectedRowName As String = ""
    Private _assignMode As Integer = 0
    Private _partnerCode As String = ""
    Private _splitterPosition As Integer = 0
    Private _isResizingLeft As Boolean = False
    Private _isResizingRight As Boolean = False
    Public StoreQuery As String = ""
    Private _agencyQuery As String = ""
    Public DealerQuery As String = ""
    Private _driverQuery As String = ""
    Private _dataKey As String = ""
    Private _searchKey As String = ""
    Private _isSearchPending As Boolean = False
    Private _lastKeyText As String = ""
    Public DealerLoadIndex As Integer = 0
    Public StoreLoadIndex As Integer = 0
    Private _loadedRowIndex As Integer = 0
    ''' <summary>
    ''' Each BindingSource is created with New during field initialization, so every form instance
    ''' owns three separate objects before InitializeComponent runs. DealerBindingSource is public
    ''' and can also be reached from outside the form.
    ''' </summary>
    Public DealerBindingSource As New BindingSource()
    Private _pageBindingSource As New BindingSource()
    Private _bindingSource As New BindingSource()
    Private _storeFilter As String = ""
    Private _dealerFilter As String = ""
    Private _driverFilter As String = ""
    Private _agencyFilter As String = ""
    Private _codeFilter As String = ""
    Private _driverAllChecked As Boolean = False
    Private _lastSelectionA As String = ""
    Private _isShopSelectionActive As Boolean = False
    Private _lastSelectionB As String = ""
    Private _dealerAllChecked As Boolean = False
    Private _lastSelectionC As String = ""
    Private _driverNameFilter As String = ""
    Private _driverSearchText As String = ""
    Private _storeSearchText As String = ""
    Private _storeNameFilter As String = ""
    Private _agencySearchText As String = ""
    Private _agencyNameFilter As String = ""
    Private _agencyCodeFilter As String = ""
    Private _agencyCodeSearchText As String = ""
    Private _dealerSearchText As String = ""
    Private _hintShown As Boolean = False
    Private _lastShopSearchText As String = ""
    Private _lastDriverSearchText As String = ""
    Private _tickCount As Integer = 0
    Public IsMarked As Boolean = False
    Public CurrentRegion As Integer = 0
    Public OriginalRegion As Integer = 0
    Public Address1 As String = ""
    Public OriginalContact As String = ""
    Public Address2 As String = ""
    Public City As String = ""
    Public Branch As String = ""
    Public Nickname As String = ""
    Public DriverId As String = ""
    Public LicenseType As Integer = 0
    Public LicenseClass As Integer = 0
    Public LicenseRegion As Integer = 0
    Public VehicleType As Integer = 0
    Public DriverAddress As String = ""
    Public DriverPhone As String = ""
    Public DriverMobile As String = ""
    Public HomePhone As String = ""
    Public EmergencyPhone As String = ""
    Public BirthDate As String = ""
    Public Address As String = ""
    Public Email As String = ""
    Public BankAccount As String = ""
    Public AreaCode As String = ""
    Public AccountNumber As String = ""
    Public AccountHolder As String = ""
    Public Category As String = ""
    Public VehicleNumber As String = ""
    Public Memo As String = ""
    Public BankName As String = ""
    Public AccountType As Integer = 0
    Public ValueRight18 As String = ""
    Public CountRight19 As Integer = 0
    Public CompletedCount As Integer = 0
    Public CountRight20 As Integer = 0
    Public CancelledCount As Integer = 0
    Public CountRight21 As Integer = 0
    Public CountLeft24 As Integer = 0
    Public CountRight24 As Integer = 0
    Public ApprovedCount As Integer = 0
    Public CountRight22 As Integer = 0
    Public CountLeft23 As Integer = 0
    Public CountRight23 As Integer = 0
    Public ValueRight1 As String = ""
    Public PreviousDepartment As String = ""
    Public PreviousBranchName As String = ""
    Public PreviousAddress As String = ""
    Public PreviousEmail As String = ""
    Public PreviousBankAccount As String = ""
    Public PreviousAreaCode As String = ""
    Public PreviousNickname As String = ""
    Public PreviousGrade As String = ""
    Public PreviousCategory As String = ""
    Public PreviousVehicleNumber As String = ""
    Public PreviousMemo As String = ""
    Public LastNote As String = ""
    Public PreviousNote As String = ""
    Public ContactPerson As String = ""
    Public PreviousStatus As String = ""
    Public Department As String = ""
    Public ValueRight17 As String = ""
    Public OfficePhone As String = ""
    Public LastRemarks As String = ""
    Public CountLeft7 As Integer = 0
    Public CountRight7 As Integer = 0
    Public CurrentTeam As String = ""
    Public OriginalTeam As String = ""
    Public ConfirmFlag As Integer = 0
    Public OriginalCount As Integer = 0
    Public ChangeLog As String = ""
    Public RecordTotal As Integer = 0
    Public GroupName As String = ""
    Public OriginalGroupName As String = ""
    Public NewGroupName As String = ""
    Public Priority As Integer = 0
    Public OptionOneFlag As Integer = 0
    Public OptionTwoFlag As Integer = 0
    Public OptionThreeFlag As Integer = 0
    Private _sequenceNumber As Long = 0L
    Public MaxFare As Integer = 0
    Public BonusPoints As Integer = 0
    Public OriginalDistance As Integer = 0
    Private _customerNameFilter As String = ""
    Private _customerAddressFilter As String = ""
    Public SelectedReportKey As String = ""
    Private _reportYear As Integer = 0
    Private _reportMonth As Integer = 0
    Private _assignTimeLimit As Integer = 0
    Private _alertEnabled As Boolean = False
    Private _dispatchActive As Boolean = False
    ''' <summary>
    ''' _noticeBindingSource is created per instance in the same way, and the notice fields after it
    ''' start empty or 0.
    ''' </summary>
    Private _noticeBindingSource As New BindingSource()
    Private _noticeTitle As String = ""
    Private _noticeType As Integer = 0
    Private _noticeId As Long = 0L
    Private _noticeContent As String = ""
    Private _noticeOrder As Integer = 0
    Private _noticeLink As String = ""

    ''' <summary>
    ''' The field initializers above run after the implicit base Form constructor and before this
    ''' body, so InitializeComponent and any handlers it triggers already see every initial value,
    ''' including the computed dates and the BindingSource objects.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Marked as non-user code, so a debugger running with Just My Code steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is checked against Nothing first, so a form that never created the
            ' container still disposes without a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still releases its window handle and child
            ' controls even if disposing the container throws; without it, a failure there would
            ' leave those resources held.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
