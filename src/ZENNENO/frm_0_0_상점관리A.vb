' Partial Windows Forms window class. The constructor runs the designer's InitializeComponent. A
' large set of private fields holds this form instance's state, each with a starting value; these
' include fixed-size arrays, strings fetched from StringTable, and a BindingSource and DataTable
' created together with the form. Field initializers run before the constructor body, so that
' state is ready before the controls are built. Dispose releases the designer component container
' and then always hands off to the base Form's disposal.
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must come first so that the designer controls exist before any
    ''' initialization code added after it touches them.
    ''' </summary>
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
    End Sub

    ''' <summary>
    ''' Text and numeric state starts at empty strings, zero or False unless a different default is
    ''' written, so a fresh form never holds Nothing in these String fields.
    ''' </summary>
    Dim _cachedText As String = ""
    Dim _enableSave As Boolean = True
    Dim _lastUpdateTicks2 As Long = 0
    Dim _isDirty As Boolean = False
    Dim _isSaving As Boolean = True
    ''' <summary>
    ''' Paging keeps two counters with different bases: _pageIndex starts at 0 while _pageNumber
    ''' below starts at 1.
    ''' </summary>
    Dim _pageIndex As Integer = 0
    Dim _allowEdit As Boolean = True
    ''' <summary>
    ''' VB array bounds are upper indexes, not lengths, so _columnWidths2(10) holds 11 elements,
    ''' indexes 0 through 10.
    ''' </summary>
    Dim _columnWidths2(10) As Integer
    ''' <summary>
    ''' _columnOrder has 36 slots (0 to 35), one more than the 35 slots (0 to 34) of each of the
    ''' three string arrays that follow.
    ''' </summary>
    Dim _columnOrder(35) As Integer
    ''' <summary>
    ''' _itemNames, _itemCodes and _branchNames share the same bounds, so one index from 0 to 34 can
    ''' address all three together.
    ''' </summary>
    Dim _itemNames(34) As String
    Dim _itemCodes(34) As String
    Dim _branchNames(34) As String
    Dim _pageNumber As Integer = 1
    Dim _hasSearch As Boolean = False
    Dim _endTicks As Long = 0
    Dim _maxRowCount As Long = 0
    Dim _rowCount2 As Integer = 0
    Dim _isDirtyGrid As Boolean = True
    Dim _currentRow As Integer = 0
    Dim _searchKeyword As String = ""
    Dim _sortMode As Integer = 0
    Dim _balanceAmount As Long = 0
    Dim _isReadOnly As Boolean = False
    Dim _currentShopId As Integer = 1
    Dim _isAutoRefresh As Boolean = False
    Dim OperatorId As String = ""
    ''' <summary>
    ''' _fieldLabels, _fieldValues and OriginalValues each hold 55 entries (0 to 54), so one index
    ''' addresses the same position in all three.
    ''' </summary>
    Dim _fieldLabels(54) As String
    Dim _fieldValues(54) As String
    Dim OriginalValues(54) As String
    Dim _isInitialized As Boolean = False
    Dim _exportFilePath As String = ""
    Dim _cashierName As String = ""
    Dim _discountPercent As Integer = 0
    ''' <summary>
    ''' _columnWidths(55) has 56 elements, a different size from _columnWidths2 declared above; the
    ''' two are separate arrays.
    ''' </summary>
    Dim _columnWidths(55) As Integer
    Dim _allSelected As Boolean = False
    Dim _isConfirmed As Boolean = False
    Dim _isLocked As Boolean = False
    Dim _isSaved As Boolean = False
    Dim _gridHeight As Integer = 0
    Dim _statusText As String = ""
    Dim _allSelected2 As Boolean = False
    Dim _activationCount As Integer = 0
    Dim _addressLine As String = ""
    Dim _ownerName As String = ""
    Dim _isChecked As Boolean = False
    Dim _companyName As String = ""
    Dim _colorCode As String = ""
    Dim _isEnabledAll As Boolean = False
    Dim _zipCode As String = ""
    Dim _accountNumber As String = ""
    Dim _branchName As String = ""
    Dim _openingBalance As Long = 0
    Dim _capacityValue As Long = 0
    Dim _depositAmount As Long = 0
    Dim _phoneNumber As String = ""
    Dim ContactName As String = ""
    Dim StoreBranch As String = ""
    Dim CardNumber1 As String = ""
    Dim CardNumber2 As String = ""
    Dim BusinessNumber2 As String = ""
    Dim CardNumber4 As String = ""
    Dim City As String = ""
    Dim District As String = ""
    Dim AgencyCode As String = ""
    Dim Address As String = ""
    Dim Note As String = ""
    Dim CardNumberJoined As String = ""
    Dim DetailAddress As String = ""
    Dim PayRingPassword As String = ""
    Dim ChargeAmount As Integer = 0
    Dim ChargeCount As Integer = 0
    Dim _closeHour As Integer = 0
    Dim ChargeLimit As Integer = 0
    Dim BusinessNumber As String = ""
    Dim Memo As String = ""
    Dim _lastPurchaseTicks As Long = 0
    Dim LabelText As String = ""
    Dim _bankName As String = ""
    Dim _iconName As String = ""
    Dim _imagePath As String = ""
    Dim IsDirty As Boolean = False
    Dim _isBlocked As Boolean = False
    Dim _gridSizeLoaded As Boolean = False
    Dim _cashDrawerCount As Integer = 0
    Dim _retryCount As Integer = 0
    Dim _checkCount As Integer = 0
    Dim _selectedIndex As Integer = 0
    Dim _deliveryTimeFifth As Integer = 0
    Dim _callLimit As Integer = 0
    Dim AddVatFlag As Integer = 0
    Dim _limitValue As Integer = 0
    Dim AddFeeFlag As Integer = 0
    Dim _secondVatDeductionOriginal As Integer = 0
    Dim _vatDeduction As Integer = 0
    Dim CheckDigit As Integer = 0
    Dim EditMode As Integer = 0
    Dim _columnCount As Integer = 0
    Dim _loadStep As Integer = 0
    Dim _headerHeight As Integer = 0
    Dim _footerHeight As Integer = 0
    Dim _gapSize As Integer = 0
    Dim PendingRefresh As Boolean = False
    Dim ClickCount As Integer = 0
    Dim SearchClickCount As Integer = 0
    Dim _isBold As Boolean = False
    Dim _borderWidth As Integer = 0
    Dim _gridRowHeight As Integer = 0
    Dim _marginTop As Integer = 0
    Dim _marginLeft As Integer = 0
    Dim _checkOneState As Integer = 0
    Dim _checkTwoState As Integer = 0
    Dim _checkThreeState As Integer = 0
    Dim _cardUseFlag As Integer = 0
    Dim _checkFiveState As Integer = 0
    Dim PendingSwitchFlag As Integer = 0
    Dim _checkSixState As Integer = 0
    Dim _dayCount As Integer = 0
    Dim FeeDisplayMode As Integer = 0
    Dim _savedOptionOne As Integer = 0
    Dim _hourCount As Integer = 0
    Dim _minuteCount As Integer = 0
    Dim _grandTotalCents As Integer = 0
    Dim _paidCents As Integer = 0
    Dim _dueCents As Integer = 0
    Dim _creditCents As Integer = 0
    Dim _debitCents As Integer = 0
    Dim _delayMinutes As Integer = 0
    Dim _closeCount As Integer = 0
    Dim _durationMinutes As Integer = 0
    Dim _dayOfWeek As Integer = 0
    Dim _endIndex As Integer = 0
    ''' <summary>
    ''' The array is filled with 13 strings fetched from StringTable by numeric resource IDs. This
    ''' happens as a field initializer, so each lookup runs once per form instance, before
    ''' InitializeComponent.
    ''' </summary>
    Dim _buttonKeys() As String = {StringTable.StringTable.GetResourceString(385874), StringTable.StringTable.GetResourceString(385890), StringTable.StringTable.GetResourceString(385916), StringTable.StringTable.GetResourceString(385934), StringTable.StringTable.GetResourceString(385950), StringTable.StringTable.GetResourceString(385982), StringTable.StringTable.GetResourceString(386012), StringTable.StringTable.GetResourceString(386036), StringTable.StringTable.GetResourceString(386070), StringTable.StringTable.GetResourceString(386094), StringTable.StringTable.GetResourceString(386122), StringTable.StringTable.GetResourceString(386150), StringTable.StringTable.GetResourceString(386170)}
    Dim _menuIndex As Integer = 0
    Dim _hasOptionA As Integer = 0
    Dim _filterMode As Integer = 0
    Dim _optionCount As Integer = 0
    Dim _itemCount As Integer = 0
    Dim _bundleCount As Integer = 0
    Dim _bundleLimit As Integer = 0
    Dim _bundleFee As Integer = 0
    Dim _bundleDiscount As Integer = 0
    Dim UsePointFlag As Integer = 0
    Dim RequestNote As String = ""
    Dim _evidenceFlag As Integer = 0
    Dim _branchNumber As Integer = 0
    Dim _contactPhone As String = ""
    Dim _categoryCode2 As Integer = 0
    Dim _categoryName As String = ""
    Dim _categoryCode As String = ""
    Dim _chainFlag As Integer = 0
    Dim _originalChainFlag As Integer = 0
    Dim _payoutDay As Integer = 0
    Dim _marginPercent As Integer = 0
    Dim CardType As Integer = 0
    Dim _graceDays As Integer = 0
    Dim _expiryDays As Integer = 0
    Dim _batchId As Integer = 0
    Dim _batchSize As Integer = 0
    Dim _batchNote As String = ""
    Dim _agencyCodeValue As Integer = 0
    Dim _branchCode As Integer = 0
    Dim _branchText As String = ""
    Dim _noteLength As Integer = 0
    ''' <summary>
    ''' Like _reportFooter below, this default comes from a StringTable lookup at construction time
    ''' rather than from a literal.
    ''' </summary>
    Dim _businessId As String = StringTable.StringTable.GetResourceString(386196)
    Dim _reportFooter As String = StringTable.StringTable.GetResourceString(386202)
    Dim _reportPath As String = ""
    Dim _connectionTimeout As Integer = 0
    Dim RegistrationType As Integer = 0
    Dim _addressText As String = ""
    Dim _reportTitle As String = ""
    Dim _businessType As String = ""
    Dim _backupPath As String = ""
    ''' <summary>
    ''' The ! type character makes 1.0 a Single literal, matching the field's declared type.
    ''' </summary>
    Dim _scaleFactor As Single = 1.0!
    Dim _opacityValue As Single = 1.0!
    Dim _lastSyncTicks As Long = 0
    Dim _mapPixelWidth As Integer = 0
    Dim StoreCode As String = ""
    Dim _previousStoreName As String = ""
    Dim _changeMode As Integer = 0
    ''' <summary>
    ''' Each form instance creates its own BindingSource and DataTable when it is constructed, so
    ''' separate instances of this form do not share these objects.
    ''' </summary>
    Dim _storeBindingSource As New BindingSource
    Dim _storeTable As New DataTable
    Dim _isLoading As Boolean = False

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True).
            ' AndAlso short-circuits, so the Nothing check happens only in that case, and a form
            ' with no container skips the call.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form's disposal always runs last, after this class has released its own
            ' container.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.

End Class
End Namespace
