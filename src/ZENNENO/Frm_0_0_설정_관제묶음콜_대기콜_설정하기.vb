' Holds the state of a Windows Forms settings window as instance fields, all set when the form is
' constructed. These include flags, text values, counters, three BindingSource objects and
' fixed-size arrays. The constructor calls InitializeComponent. The Dispose override releases the
' component container before handing off to the base form.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CefSharp.WinForms
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports MqttLib

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Released by Dispose only when disposing is True and this container is not Nothing.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Dim _callSettingText As String = ""
    Dim _selectedStoreName As String = ""
    Dim _dispatchZoneText As String = ""
    Dim _regionText As String = ""
    Dim _driverText As String = ""
    Dim _lastRefreshTicks As Long = 0
    Dim _optionFlag As Boolean = False

    Dim _lastSearchText As String = ""

    Dim _dispatchCount As Integer = 0

    ''' <summary>
    ''' Field initializers run on each construction, so this copies the global DatabaseName current
    ''' at that moment; later changes to the global do not reach an existing form.
    ''' </summary>
    Dim _filterText As String = AppGlobals.GlobalState.DatabaseName

    ''' <summary>
    ''' Starts from the same global DatabaseName value as _filterText and _defaultDispatchKey, each
    ''' captured separately at construction.
    ''' </summary>
    Dim SelectedGroupName As String = AppGlobals.GlobalState.DatabaseName

    Dim _autoAssignEnabled As Boolean = False

    Dim _isFormActive As Boolean = False


    ''' <summary>
    ''' Created with the form, so it is never Nothing while the form exists.
    ''' </summary>
    Dim _callBindingSource As New BindingSource()


    Dim _sqlQuery As String = ""

    Dim _defaultDispatchKey As String = AppGlobals.GlobalState.DatabaseName

    Dim _dispatchBindingSource As New BindingSource()

    Dim _agencyFilter As String = ""
    Dim _maxDispatchRetries As Integer = 0
    Dim _dispatchStatusText As String = ""
    Dim _callerNameText As String = ""
    Dim _callerPhoneText As String = ""

    Dim _statusMessage As String = ""
    Dim _isAutoRefresh As Boolean = False
    Dim _isRefreshQueued As Boolean = False
    Dim _isPopupEnabled As Boolean = False

    Dim _alertMessage As String = ""

    Dim _isEmergencyMode As Boolean = False

    Dim _isDriverSelectionLocked As Boolean = False

    ''' <summary>
    ''' With no As clause, this field is of type Object whether it is inferred or defaulted; the
    ''' value is a fresh plain Object per form.
    ''' </summary>
    Dim _cachedState = New Object()
    Dim _isLoadingSettings As Boolean = False


    Dim _isChangingSettings As Boolean = False

    Dim IsRowSelectionBusy As Boolean = False

    Dim _allRowsChecked As Boolean = False

    Dim _callSearchText As String = ""
    Dim _targetText As String = ""


    Dim _lastSelectedRowIndex As Integer = 0

    Dim SelectedCallNumber As String = ""
    Dim IsGridSelecting As Boolean = False

    Dim AutoAssignEnabled As Boolean = False

    Dim _isReloadCompleted As Boolean = False

    Dim SuspendDispatch As Boolean = False

    Dim MaxCallCount As Integer = 0

    ''' <summary>
    ''' Unlike most numeric fields here, this one starts at 30 rather than 0.
    ''' </summary>
    Dim SecondaryLimit As Integer = 30

    Dim UseRangeFilter As Boolean = False

    Dim GroupingEnabled As Boolean = False

    ''' <summary>
    ''' Starts at 500; the unit is not fixed by anything in this class.
    ''' </summary>
    Dim _sleepInterval As Integer = 500

    Dim AutoCloseEnabled As Boolean = False
    ''' <summary>
    ''' Starts at 500 while AutoCloseEnabled starts False, so the value only matters once that flag
    ''' is set.
    ''' </summary>
    Dim AutoCloseMinutes As Integer = 500

    Dim PlaySound As Boolean = False

    Dim ShowOnMap As Boolean = False
    Dim DefaultSlipContent As String = "459물류 관제설정 배차링크콜 설정"

    Dim _isCellClickHandled As Boolean = False


    Dim ShowAllDrivers As Boolean = False

    Dim _lastDriverQuery As String = ""
    Dim SelectedDriverRecNo As Long = 0
    Dim IsMapSelecting As Boolean = False
    Dim _selectedText As String = ""
    Dim IsWebReady As Boolean = False

    Dim _isMapVisible As Boolean = False
    Dim _mapZoomLevel As Integer = 0

    Dim _isBusy As Boolean = False

    Dim _deferRefresh As Boolean = False
    Dim _isAllDriversSelected As Boolean = False
    Dim _isDataLoaded As Boolean = False

    Dim _matchedCount As Integer = 0

    Dim _columnIndex As Integer = 0

    Dim _isEditing As Boolean = False

    Dim _isAdding As Boolean = False

    Dim _isDeleting As Boolean = False
    Dim _searchText As String = ""
    Dim _minuteOffset As Integer = 0
    Dim _hourOffset As Integer = 0
    Dim _selectedCallText As String = ""

    Dim _driverStatusText As String = ""
    Dim _maxDriversPerStore As Integer = 0

    Dim IsLocked As Boolean = False
    Dim _isMuted As Boolean = False
    Dim _receiptRowLimit As Integer = 0

    Dim _hasPendingScript As Boolean = False
    Dim _lastCallKey As String = ""
    Dim ProgressIconName As String = ""
    Dim WaitIconName As String = ""
    Dim _agencyCodeText As String = ""
    Dim _agencyRegionText As String = ""
    Dim _agencyPhoneText As String = ""
    Dim _agencyIndex As Integer = 0

    Dim _agencyBindingSource As New BindingSource()
    Dim _groupOneEnabled As Integer = 0
    Dim _assignedCount As Integer = 0
    Dim _completedCount As Integer = 0
    Dim _groupFourEnabled As Integer = 0

    Dim _lastPollTicks As Long = 0
    Dim _pollSourceText As String = ""

    Dim _isDriverStateLoaded As Boolean = False
    Dim _isDriverStateFiltered As Boolean = False

    Dim SelectedIconKey As String = ""
    Dim SelectedAgencyCode As String = ""
    Dim SelectedCallId As String = ""
    Dim SelectedCallGroup As String = ""
    Dim _selectedCallIndex As Integer = 0
    ''' <summary>
    ''' In Visual Basic the number is the upper bound, so this array has 201 Long slots, indexed 0
    ''' through 200, all starting at 0.
    ''' </summary>
    Dim CheckedCallIds(200) As Long
    Dim SelectedGroupCode As String = ""
    Dim SelectedGroupDisplayName As String = ""
    Dim AnyDriverSelected As Integer = 0
    Dim DriverName As String = ""
    Dim _driverAddressText As String = ""
    Dim Amount As Long = 0
    Dim ReceiptNo As String = ""
    Dim _dispatchMode As Integer = 0
    ''' <summary>
    ''' The bound 34 gives 35 slots, indexed 0 to 34, the same length as DispatchRecordFields and
    ''' SlipFields below; every slot starts as Nothing.
    ''' </summary>
    Dim _driverNameList(34) As String
    Dim DispatchRecordFields(34) As String
    Dim SlipFields(34) As String
    Dim _recordText As String = ""
    Dim _idSearchText As String = ""
    Dim _driverOnlineTicks As Long = 0
    Dim _driverLastUpdateTicks As Long = 0
    Dim AgencyName As String = ""
    ''' <summary>
    ''' Starts at -1, while every other index field in this class starts at 0.
    ''' </summary>
    Dim _driverSourceIndex As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this method as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' AndAlso short-circuits, so the container is never touched when it is Nothing. When
            ' disposing is False, only the base class is called.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Runs last on every path and passes the same disposing flag on to the base form.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
