' Shared module-level report state is kept in arrays and fields, and status, notice and alert
' messages are written through SaveRecord with the global slip date and database name.
' SendPendingReports sends the status message, then the notice, then, only in station mode 4, an
' alert when the current slot lies in the failure range. _verbose picks the status record id and
' gates the notice, and Defaults.RetryCount equal to 1 suppresses both.
Imports AppGlobals
Imports AppSettings

Namespace App.DataAccess
Partial Module ReportBuilder
    ''' <summary>
    ''' Each array is declared with upper bound 50, so it holds 51 elements, indexed 0 to 50.
    ''' </summary>
    Public Codes(50) As String
    Public ReportSources(50) As String
    Public Categories(50) As String
    Public TargetCodes(50) As String
    Public ReportTimestamps(50) As Long
    Public Offsets(50) As Long
    Public Flags(50) As String
    Public QueuedCount As Integer = 0
    Public FailedCount As Integer = 0
    Public ItemName As String = ""
    Public HeadOfficeFlag As Integer = 0
    Public Category As String = ""
    Public Priority As Integer = 0
    Public ItemTotal As Integer = 0
    Public ItemRemark As String = ""
    Private _verbose As Boolean = False
    Private _primaryReportId As Long = 0
    Private _secondaryReportId As Long = 0
    ''' <summary>
    ''' _slotBase + _slotOffset + 1 gives the one-based slot position tested against the failure
    ''' range.
    ''' </summary>
    Private _slotBase As Integer = 0
    Private _slotOffset As Integer = 0
    Private _message As String = ""
    Private _lastReportTick As Long = 0
    ' The status that ReadSingleValue looks for in CONFIRMFR; no file sets it.
    Private gSTRecACK As String = ""

    ' The head-office (distributor) flag: a special login sets it to 1, and with Category it makes
    ' the screens list the distributor's agencies. The screens set and read it under these names.
    Public Property BranchMode As Integer
        Get
            Return HeadOfficeFlag
        End Get
        Set(ByVal value As Integer)
            HeadOfficeFlag = value
        End Set
    End Property

    ''' <summary>
    ''' All five properties read the one HeadOfficeFlag field, so setting ServerMode or BranchMode
    ''' changes what every other property returns.
    ''' </summary>
    Public Property ServerMode As Integer
        Get
            Return HeadOfficeFlag
        End Get
        Set(ByVal value As Integer)
            HeadOfficeFlag = value
        End Set
    End Property

    Public ReadOnly Property CategoryMode As Integer
        Get
            Return HeadOfficeFlag
        End Get
    End Property

    Public ReadOnly Property FuelSupportFlag As Integer
        Get
            Return HeadOfficeFlag
        End Get
    End Property

    Public ReadOnly Property PermissionLevel As Integer
        Get
            Return HeadOfficeFlag
        End Get
    End Property

    Public Sub TryReadReport(value As String, ByRef success As Boolean, ByRef message As String, ByRef remark As String)
    End Sub

    Public Sub TryReadAlert(value As String, ByRef success As Boolean, ByRef message As String, ByRef remark As String)
    End Sub

    Public Sub SendPendingReports(startTick As Long)
        Dim condition As Boolean = _verbose
        If condition Then
            SendStatusMessage(_primaryReportId, _secondaryReportId)
        Else
            SendStatusMessage(_primaryReportId, _secondaryReportId)
        End If
        SendNoticeMessage()
        condition = GlobalState.StationMode = 4
        If condition Then
            ' A zero range start, range end or alert record id counts as unconfigured and skips
            ' the alert.
            Dim sms As Boolean = (GlobalState.FailRangeStart = 0) Or (GlobalState.AlertRecordId = 0) Or (GlobalState.FailRangeEnd = 0)
            If sms Then
            Else
                ' Both bounds are inclusive: base 10 and offset 4 give position 15, which is saved
                ' for range 12 to 20 but not for range 16 to 20.
                sms = _slotBase + _slotOffset + 1 >= GlobalState.FailRangeStart + 0 And _slotBase + _slotOffset + 1 <= GlobalState.FailRangeEnd + 0
                If sms Then
                    ' The alert saves the current _message text with a count of 0.
                    SaveRecord(GlobalState.AlertRecordId, StringTable.StringTable.GetResourceString(81524), 0, _message, GlobalState.SlipDate, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(81530))
                End If
            End If
        End If
    End Sub

    Public Sub SendStatusMessage(primaryId As Long, secondaryId As Long)
        Dim count As Long, text As String
        ' A RetryCount of exactly 1 makes the method write nothing.
        Dim condition As Boolean = Defaults.RetryCount = 1
        If condition Then
        Else
            ' The station name is trimmed here but not in the notice text.
            text = GlobalState.StationName.Trim
            count = 0
            condition = _verbose
            If condition Then
                ' _verbose chooses the primary id and its resource strings; otherwise the
                ' secondary id gets a different pair.
                SaveRecord(primaryId, StringTable.StringTable.GetResourceString(81542), count, text, GlobalState.SlipDate, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(81548))
            Else
                SaveRecord(secondaryId, StringTable.StringTable.GetResourceString(81558), count, text, GlobalState.SlipDate, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(81564))
            End If
        End If
    End Sub

    Public Sub SendNoticeMessage()
        Dim count As Long, text As String
        Dim condition As Boolean = Defaults.RetryCount = 1
        If condition Then
        Else
            ' A notice is written only when _verbose is true, SaveMode is 3 and NoticeRecordId is
            ' positive; any other combination returns without saving.
            condition = _verbose
            If condition Then
                If GlobalState.SaveMode = 3 Then
                    If GlobalState.NoticeRecordId > 0 Then
                    Else
                        Return
                    End If
                Else
                    Return
                End If
            Else
                Return
            End If
            ' The notice text is a resource prefix joined directly to the untrimmed station name.
            text = StringTable.StringTable.GetResourceString(81574) + GlobalState.StationName
            count = 0
            SaveRecord(GlobalState.NoticeRecordId, StringTable.StringTable.GetResourceString(81590), (count), text, GlobalState.SlipDate, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(81596))
        End If
    End Sub

End Module

End Namespace
