' Holds the state of a Windows Forms dialog: flags, counters, tick values, text buffers and
' fixed-size arrays, each given a starting value when the form is created. Construction builds the
' designer controls first and then calls InitializeAddedControls. Disposal releases the component
' container before the base form cleans up its own resources.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Const MaskAll As Integer = 21

    Dim DistanceText As String = ""
    Dim IsDestinationMode As Boolean = False
    Dim _searchText As String = ""
    ''' <summary>
    ''' Sized as MaskAll - 1 because Visual Basic array bounds are upper bounds, so this array and
    ''' _rangeNames each get indices 0 through 20, 21 slots, and both resize together if the
    ''' constant changes.
    ''' </summary>
    Dim InitialRangeStarts(MaskAll - 1) As String
    Dim _rangeNames(MaskAll - 1) As String
    Dim _isCashPayment As Boolean = False
    Dim _dongName As String = ""
    Dim _initialText As String = ""
    Dim _startTicks As Long = 0
    Dim _endTicks As Long = 0
    Dim _statusText As String = ""
    Dim _elapsedTicks As Long = 0
    Dim _calculatedFee As Long = 0
    Dim _isEditing As Boolean = False
    Dim _isConfirmed As Boolean = False
    Dim _fareTypeCode As Integer = 0
    Dim _columnIndex As Integer = 0
    Dim _gridRowIndex As Integer = 0
    Dim _pageIndex As Integer = 0
    Dim _keypadDigitCount As Integer = 0
    Dim _rowCount As Integer = 0
    Dim _addressConfirmed As Boolean = False
    Dim _isSearching As Boolean = False
    Dim _totalAmount As Long = 0
    ''' <summary>
    ''' Upper bound 10 gives _dongCodes, _columnNames and _columnValues 11 entries each, indices 0
    ''' through 10, all starting as Nothing.
    ''' </summary>
    Dim _dongCodes(10) As String
    Dim _columnNames(10) As String
    Dim _columnValues(10) As String
    ''' <summary>
    ''' Starts as Nothing, so any read of this record needs a check until a value has been assigned.
    ''' </summary>
    Dim _currentRouteInfo As AppSession.CommissionState.PayoutRecord = Nothing
    Dim DeliveryBaseFee As Integer = 0
    Dim DeliveryExtraFee As Integer = 0
    Dim _isLocked As Boolean = False
    Dim _hasChanges As Boolean = False
    Dim _retryCount As Integer = 0
    Dim _selectedRow As Integer = 0
    Dim _lastSelectedIndex As Integer = 0
    Dim _isAutoSave As Boolean = True
    Dim IsLocationShown As Boolean = False
    Dim _rangeCount As Integer = 0
    ''' <summary>
    ''' RangeLowerBounds, RangeUpperBounds and RangeSurcharges share the same bound, 100 slots
    ''' indexed 0 to 99, so one index can address all three in step; all start at zero.
    ''' </summary>
    Dim RangeLowerBounds(99) As Integer
    Dim RangeUpperBounds(99) As Integer
    Dim RangeSurcharges(99) As Integer
    Dim _isPrinting As Boolean = False
    Dim _hasMapResult As Boolean = False
    ''' <summary>
    ''' Two-dimensional with upper bounds 1 and 2, giving 2 by 3 cells, six in all.
    ''' </summary>
    Dim _gridCells(1, 2) As String
    Dim _isCardCreditFlag As Boolean = False
    Dim _buttonPressCount As Integer = 0
    Dim HasApartmentCategory As Boolean = False
    Dim IsSearchSuppressed As Boolean = False
    Dim _isNew As Boolean = False
    Dim _errorCount As Integer = 0
    Dim _cursorPosition As Integer = 0
    Dim _lineCount As Integer = 0
    Dim ScreenMode As Integer = 0
    Dim CallType As Integer = 0
    Dim _isFixedFareMode As Boolean = False
    Dim IsComboUpdating As Boolean = False
    Dim _isSaved As Boolean = False
    Dim _isReadOnly As Boolean = False
    Dim _cacheTimestamp As Long = 0
    Dim _originalSequence As Long = 0
    Dim _lastSearchText As String = ""
    Dim _destinationCode As String = ""
    Dim PendingHomeReset As Boolean = False
    Dim IsDefaultScreenReady As Boolean = False
    Dim _isExported As Boolean = False
    Dim _isArchived As Boolean = False
    Dim _isAllowed As Boolean = True
    Dim _messageCode As Integer = 0
    Dim _isSubmitted As Boolean = False
    Dim LastSearchAddress As String = ""
    Dim ResolvedAddress As String = ""
    Dim _productCode As String = ""
    Dim _barcode As String = ""
    Dim _serverUrl As String = ""
    Dim _dueTicks As Long = 0
    Dim _nextSyncTicks As Long = 0
    Dim _lastAssignTicks As Long = 0
    Dim _memoCount As Integer = 0
    Dim _isAscending As Boolean = False
    Dim _isMemoDirty As Boolean = False
    Dim ZoneCode As Integer = 0
    Dim _exceptionRowCount As Integer = 0
    Dim _isDefault As Boolean = False
    Dim _memoText As String = ""
    Dim SearchedDongLength As Integer = 0
    Dim _isLogEnabled As Boolean = False
    Dim _isDebug As Boolean = False
    Dim _isMultiSelect As Boolean = False
    Dim _selectionCount As Integer = 0
    Dim _hasSelection As Boolean = False
    ''' <summary>
    ''' Upper bound 9 gives ten integer slots, indices 0 through 9, all zero at start.
    ''' </summary>
    Dim _favoriteIndices(9) As Integer
    Dim _isFavoriteSaved As Boolean = False
    Dim _keyword As String = ""
    Dim _pickupText As String = ""
    Dim _isPickedUp As Boolean = False
    Dim _proxyPort As Integer = 0
    Dim _balanceAmount As Long = 0
    Dim _inputMode As Integer = 0
    Dim _isSessionActive As Boolean = False
    Dim _expireTicks As Long = 0
    Dim _comment As String = ""
    Dim _isCookieSet As Boolean = False
    Dim _referrerUrl As String = ""
    Dim _focusLocked As Boolean = False
    Dim _isLoading As Boolean = False
    Dim _isOffline As Boolean = False
    Dim IsAddressSearchPending As Boolean = False
    Dim ListMode As Integer = 0
    Dim _regionName As String = ""
    Dim CityCode As String = ""
    Dim DetailAddress As String = ""
    Dim DestinationCoordinate As String = ""
    Dim _isAddressValid As Boolean = False
    Dim _isBilled As Boolean = False
    Dim _isCaptionVisible As Boolean = False
    Dim _isDelivered As Boolean = False
    Dim _contactName As String = ""
    Dim ListSelectionIndex As Integer = 0
    Dim ResultDongText As String = ""
    Dim ResultLotNumber As String = ""
    Dim _isHintShown As Boolean = False
    Dim LayoutOffset As Integer = 0

    ''' <summary>
    ''' InitializeComponent runs first to create the designer controls, so InitializeAddedControls,
    ''' called next, finds them already in place; swapping the two calls would run it before those
    ''' controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitializeAddedControls()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if releasing the component container
        ' throws, so the base form always gets its cleanup.
        Try
            ' Managed components are released only on explicit disposal, when disposing is True,
            ' and not on the finalizer path; the Nothing check covers a form that never created a
            ' component container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
