' Part of a Windows form class: the constructor resets the form's order, search, address and
' status fields to defaults before the designer builds its controls, and Dispose releases the
' component container. The fields set here are shared with the rest of the class, so the defaults
' here are what every later handler sees first. Most flags start False, strings start empty and
' counters start at zero.
Option Strict Off
Option Explicit On

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
	Inherits System.Windows.Forms.Form

	'Windows Form 디자이너에 필요합니다.


	Private _originConfirmed As Boolean
	Private _cardOptionChanged As Boolean
	Private _isGridLoading As Boolean
	Private _lastMemoText As String
	Private _roadAddress As String
	Private _currentStatusText As String

#Region " Windows Form Designer generated code "
	
	''' <summary>
	''' Every field is assigned before InitializeComponent runs, so a designer-raised event already
	''' sees defaults rather than uninitialized values.
	''' </summary>
	Public Sub New()
		MyBase.New()

		Latitude = ""
		Longitude = ""
		_distanceText = ""
		_cardSelectionCancelled = False
		' Gives OilButtonIndex elements with indices 0 to OilButtonIndex - 1; for example, 10
		' gives slots 0 to 9.
		InitialConsonants = New String(OilButtonIndex - 1) {}
		_koreanGroupLabels = New String(OilButtonIndex - 1) {}
		_isLoadingData = False
		_searchText = ""
		_receiptNumber = ""
		ZoneFare = 0
		_taxAmount = 0
		_deliveryAddress = ""
		PreviousDistance = 0
		ResultCount = 0
		_isConfirmed = False
		_isReadOnly = False
		_rowIndex = 0
		_columnIndex = 0
		_pageNumber = 0
		_pageCount = 0
		SearchPageIndex = 0
		GridRowCount = 0
		_destinationConfirmed = False
		_originConfirmed = False
		_elapsedTicks = 0

		' VB upper bounds are inclusive, so these arrays get 11 slots each, indices 0 to 10.
		ReDim _columnHeaders(10)
		ReDim _columnFormats(10)
		ReDim _categoryLabels(10)
		_currentRecord = Nothing
		_agentCodeMain = 0
		_agentCodeSub = 0
		_mapLatitude = ""
		_mapLongitude = ""
		_isTaxIncluded = False
		_discountRate = 0
		_isPrinting = False
		ZoneRateCount = 0
		_businessStartHour = 0
		CurrentIndex = 0
		' This and _isEnabled are the only flags set True here.
		_cardOptionEnabled = True
		_cardOptionChanged = False
		_callStep = 0
		' These three buffers are sized the same, 100 slots each (0 to 99), so any index valid in
		' one is valid in the others.
		ReDim _quantityBuffer(99)
		ReDim _priceBuffer(99)
		ReDim _amountBuffer(99)
		_isGridReady = False
		_isGridLoading = False
		' Two-dimensional array of 2 by 3 slots, indices (0..1, 0..2).
		ReDim _headerGrid(1, 2)
		_cardPaymentDone = False
		_delayMinutesSaved = 0
		IsSearchMode = False
		_isClosing = False
		_isDeleting = False
		_shipmentCount = 0
		_acceptedCount = 0
		_warehouseCode = 0
		ScreenMode = 0
		_addressMode = 0
		_isCardCall = False
		IsSearchMatched = False
		_hasCredit = False
		_isRegistered = False
		_creditLimit = 0
		_balance = 0
		_contactPhone = ""
		_contactEmail = ""
		IsCancelRequested = False
		_deliveryAreaPending = False
		_isInvoiced = False
		_isCancelled = False
		_isEnabled = True
		_priority = 0
		_isPosted = False
		LastAddressText = ""
		_lastMemoText = ""
		_remarks = ""
		_carrier = ""
		_zipCode = ""
		_cashAmount = 0
		_grossAmount = 0
		_creditAmount = 0
		_lineCount = 0
		_isDraft = False
		_isReserved = False
		StoreMode = 0
		_exceptionRowCount = 0
		_exceptionListLoaded = False
		_isUrgent = False
		_isGift = False
		_isExported = False
		_exportFormat = 0
		IsMapInitialized = False

		ReDim _splitQuantities(9)

		_isMailSent = False
		_mailSubject = ""
		_mailBody = ""
		_isQuoteIssued = False
		_quoteNumber = 0
		_quoteTotal = 0
		_additionalInputMode = 0
		_isRevised = False
		_lastSavedTicks = 0
		_lastSavedBy = ""
		_hasCustomerSelection = False
		_approvalNote = ""
		_isFocusSuppressed = False
		_isNewCustomer = False
		IsItemSelected = False
		_dueTicks = 0
		_lastSearchText = ""
		_lastSearchLength = 0
		_isEnterPressed = False
		_isKeyProcessing = False
		_bankAccount = ""
		_searchMode = 0
		_agencyCode = ""
		_boxCount = 0
		_monthCallCount = 0
		_todayCallCount = 0
		SelectedOrderNo = 0
		AvailableAmount = 0
		_favoritesLocked = False
		_favoritesReloadPending = False
		_labelTicks = 0
		_callSummary = ""
		_shipToName = ""
		_shipToAddress = ""
		_selectedFareName = ""
		_fareMode = 0
		_pickCount = 0
		_customerCode = ""
		_salesRepName = ""
		_roadAddress = ""
		JibunAddress = ""
		' This runs before _currentStatusText is set to an empty string, and that field has no
		' initializer, so _previousStatusText starts as Nothing, not an empty string.
		_previousStatusText = _currentStatusText
		LookupDong = ""
		LookupJibunAddress = ""
		LookupLatitude = ""
		LookupLongitude = ""
		_currentStatusText = ""
		TrimmedSearchAddress = ""
		MatchedGu = ""
		SearchMode = 0
		RegionPrefix = ""
		RoadName = ""
		BuildingName = ""
		BuildingCode = ""
		_driverName = ""
		_vehicleNumber = ""
		_dispatchNote = ""

		'이 호출은 Windows Form 디자이너에 필요합니다.
		InitializeComponent()
		
	End Sub

	'폼이 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Finally makes sure the base Dispose runs even if disposing the component container
		' throws.
		Try
			' The container is disposed only during explicit disposal and only if one exists.
			If disposing AndAlso Not _components Is Nothing Then
				_components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
#End Region
	
End Class
End Namespace
