Imports System.Data.SqlClient
Imports DataAccess2

Namespace App.Configuration
Partial Module RecordLoader

    ''' <summary>
    ''' Excel interop handles held at module level, so any procedure in this partial module shares
    ''' the same application, worksheet and range objects.
    ''' </summary>
    Dim ExcelApp As Microsoft.Office.Interop.Excel.Application
    Dim ExcelSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim ExcelCellRange As Microsoft.Office.Interop.Excel.Range

    ''' <summary>
    ''' Each DataTable here is paired with its own SqlDataAdapter below it, giving three separate
    ''' table/adapter pairs as module-wide state.
    ''' </summary>
    Private ReportTable As DataTable
    Dim ReportAdapter As SqlDataAdapter
    ''' <summary>
    ''' These three public strings are filled from the resource table once, when the module's fields
    ''' are first initialised, and keep those values unless other code assigns them.
    ''' </summary>
    Public EnvironmentTag As String = StringTable.StringTable.GetResourceString(1338222)
    Public FileSuffix As String = StringTable.StringTable.GetResourceString(1338264)
    Public BuildTag As String = StringTable.StringTable.GetResourceString(1338302)
    ''' <summary>
    ''' Module-level counters and message text that start at zero and empty for each run of the
    ''' application.
    ''' </summary>
    Dim PendingCount As Integer = 0
    Dim LastMessage As String = ""

    Private SecondaryTable As DataTable
    Dim SecondaryAdapter As SqlDataAdapter
    ''' <summary>
    ''' Public counters visible to every caller of the module; both start at zero.
    ''' </summary>
    Public ItemCount As Integer = 0
    Public ItemLimit As Integer = 0


    Private TertiaryTable As DataTable
    Dim TertiaryAdapter As SqlDataAdapter


    ''' <summary>
    ''' Shows the form through the My.Forms default instance, creating it on first access, and
    ''' returns at once without waiting for the form to close.
    ''' </summary>
    Sub ShowMainForm()
        My.Forms.frm_0_0대리점관리자용.Show()
    End Sub

    ''' <summary>
    ''' Builds one SQL statement from resource fragments plus the given values and runs it on
    ''' Server01; the only outcome reported is a critical message box when execution returns -1.
    ''' </summary>
    Sub InsertLogEntry(ByVal Type As String, ByVal FLCID As String, ByVal TALMETRAReplyID As String, ByVal Action As String, ByRef Auto As Long, ByRef AutoValue As String)

        Dim mSQL As String = ""
        Dim mFLCID, mDateText As String


        ' Keeps the last 49 characters of an over-long value: for a 60-character value the start
        ' is 60 - 48 = 12, and Mid takes characters 12 to 60, which is 49 characters.
        If Len(FLCID) > 49 Then
            FLCID = Mid(FLCID, Len(FLCID) - 48, 49)
        End If
        If Len(TALMETRAReplyID) > 49 Then
            TALMETRAReplyID = Mid(TALMETRAReplyID, Len(TALMETRAReplyID) - 48, 49)
        End If

        ' The user part is current user plus suffix, cut to its first 20 characters, unlike the
        ' other two values, which keep their trailing characters.
        mFLCID = AppGlobals.GlobalState.CurrentUser & AppGlobals.GlobalState.UserSuffix
        If Len(mFLCID) > 20 Then
            mFLCID = Mid(mFLCID, 1, 20)
        End If

        ' The timestamp comes from the server rather than the local clock, and is inserted into
        ' the statement without quote doubling.
        mDateText = ServerRegistry.Server01.GetSqlDateTime()

        mSQL = ""
        ' Type picks one of two leading statement fragments; any Type other than the two matched
        ' values falls to the second fragment.
        If Type = StringTable.StringTable.GetResourceString(1338322) Or Type = StringTable.StringTable.GetResourceString(1338338) Then
            mSQL = StringTable.StringTable.GetResourceString(1338354)
        Else
            mSQL = StringTable.StringTable.GetResourceString(1338476)
        End If

        ' Each text value has single quotes doubled so it stays inside the quoted literal the
        ' surrounding fragments open and close, e.g. O'Neil becomes O''Neil.
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338588) & Replace(AutoValue, "'", "''") & StringTable.StringTable.GetResourceString(1338612)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338622) & mDateText & StringTable.StringTable.GetResourceString(1338630)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338640) & Replace(Action, "'", "''") & StringTable.StringTable.GetResourceString(1338648)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338658) & Replace(Type, "'", "''") & StringTable.StringTable.GetResourceString(1338666)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338676) & Replace(FLCID, "'", "''") & StringTable.StringTable.GetResourceString(1338684)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338694) & Replace(TALMETRAReplyID, "'", "''") & StringTable.StringTable.GetResourceString(1338702)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338712) & Replace(mFLCID.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1338720)
        ' A second, separate pair of Type values decides whether one extra fragment is appended
        ' before the final Auto clause.
        If Type = StringTable.StringTable.GetResourceString(1338728) Or Type = StringTable.StringTable.GetResourceString(1338744) Then
            mSQL &= StringTable.StringTable.GetResourceString(1338760)
        Else
        End If
        ' Auto is written with CStr and no quote handling, so it enters the statement as a bare
        ' number.
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338776) & CStr(Auto) & StringTable.StringTable.GetResourceString(1338784)

        ' Any return value other than -1 counts as success and nothing further happens.
        If ServerRegistry.Server01.ExecuteSQL(mSQL) <> -1 Then


        Else

            MsgBox(StringTable.StringTable.GetResourceString(1338792), MsgBoxStyle.Critical)


        End If
    End Sub

    ''' <summary>
    ''' Works like InsertLogEntry but always uses one base statement, adds a descriptive text built
    ''' from Desc and the user, and stores the user without the suffix.
    ''' </summary>
    Sub InsertLogEntryWithPrefix(ByVal Type As String, ByVal FLCID As String, ByVal TALMETRAReplyID As String, ByVal Dep As String, ByRef Auto As Long, ByRef AutoValue As String, ByVal Desc As String)
        Dim mText As String
        Dim mSQL As String = ""
        Dim mFLCID, mDateText As String


        If Len(FLCID) > 49 Then
            FLCID = Mid(FLCID, Len(FLCID) - 48, 49)
        End If
        If Len(TALMETRAReplyID) > 49 Then
            TALMETRAReplyID = Mid(TALMETRAReplyID, Len(TALMETRAReplyID) - 48, 49)
        End If

        ' Here the user is trimmed to its last 49 characters, whereas InsertLogEntry keeps the
        ' first 20 of user plus suffix.
        mFLCID = AppGlobals.GlobalState.CurrentUser
        If Len(mFLCID) > 49 Then
            mFLCID = Mid(mFLCID, Len(mFLCID) - 48, 49)
        End If

        mDateText = ServerRegistry.Server01.GetSqlDateTime()

        ' Desc is followed by the current user, a resource separator and the user suffix; the
        ' whole text is quote-doubled when placed in the statement.
        mText = Desc & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1338846) & AppGlobals.GlobalState.UserSuffix

        mSQL = ""
        ' There is no branch on Type here, so every call starts from the same fragment.
        mSQL = StringTable.StringTable.GetResourceString(1338858)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1338984) & Replace(AutoValue, "'", "''") & StringTable.StringTable.GetResourceString(1339008)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339018) & mDateText & StringTable.StringTable.GetResourceString(1339026)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339036) & Replace(Dep, "'", "''") & StringTable.StringTable.GetResourceString(1339044)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339054) & Replace(Type, "'", "''") & StringTable.StringTable.GetResourceString(1339062)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339072) & Replace(FLCID, "'", "''") & StringTable.StringTable.GetResourceString(1339080)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339090) & Replace(TALMETRAReplyID, "'", "''") & StringTable.StringTable.GetResourceString(1339098)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339108) & Replace(mText, "'", "''") & StringTable.StringTable.GetResourceString(1339116)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339126) & Replace(mFLCID, "'", "''") & StringTable.StringTable.GetResourceString(1339134)
        ' Auto again goes in unquoted through CStr, closing the statement.
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339142) & CStr(Auto) & StringTable.StringTable.GetResourceString(1339150)

        ' A return of -1 from ExecuteSQL is the only failure signal checked.
        If ServerRegistry.Server01.ExecuteSQL(mSQL) <> -1 Then


        Else

            MsgBox(StringTable.StringTable.GetResourceString(1339158), MsgBoxStyle.Critical)


        End If

    End Sub

    ''' <summary>
    ''' Resets the shared record globals and then reloads them from rows matching the current user;
    ''' when no row matches, the reset values remain.
    ''' </summary>
    Sub LoadSharedState()
        Dim mConnection As SqlConnection
        Dim mReader As SqlDataReader
        Dim mSQL As String
        Dim mDateText As String = ServerRegistry.Server01.GetSqlDateTime

        mReader = Nothing
        mConnection = New SqlConnection

        ' The reset runs before the query, so a failed or empty query never leaves values from an
        ' earlier load in place.
        AppGlobals.GlobalState.RecordState = 0
        AppGlobals.GlobalState.LocationType = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.RecordId = 0
        AppGlobals.GlobalState.RecordText = ""

        mSQL = ""
        mSQL = StringTable.StringTable.GetResourceString(1339212)
        ' The current user is concatenated directly between two resource fragments without quote
        ' doubling.
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339364) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1339400)

        Try
            ServerRegistry.Server01.GetReader(mConnection, mSQL, mReader)
            ' Every row is read in turn and each one overwrites the same globals, so with several
            ' matching rows the last row's values are kept.
            Do While mReader.Read
                AppGlobals.GlobalState.RecordId = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339408)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339416)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339430)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339442)), Short)
                AppGlobals.GlobalState.LocationType = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339456)), Short)
                AppGlobals.GlobalState.RecordText = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339468)), String)

            Loop
            ServerRegistry.Server01.CloseReader(mConnection, mReader)


        Catch ex As Exception
            ' A conversion error, such as a DBNull or a value outside the Short range, lands here;
            ' the message is shown and the reader and connection are still closed.
            MessageBox.Show(ex.Message)
            ServerRegistry.Server01.CloseReader(mConnection, mReader)
        End Try

    End Sub

    ''' <summary>
    ''' Builds its update statement in the shared UpdateSql global rather than a local, so after the
    ''' call that global holds the statement just executed.
    ''' </summary>
    Sub StopSharing()
        Dim mDateText As String = ServerRegistry.Server01.GetSqlDateTime
        AppGlobals.GlobalState.UpdateSql = ""

        ' The statement combines the current user, the server time and the shared RecordKey;
        ' RecordKey must already be set before this call.
        AppGlobals.GlobalState.UpdateSql = StringTable.StringTable.GetResourceString(1339476)
        AppGlobals.GlobalState.UpdateSql = AppGlobals.GlobalState.UpdateSql & StringTable.StringTable.GetResourceString(1339554) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1339578)
        AppGlobals.GlobalState.UpdateSql = AppGlobals.GlobalState.UpdateSql & StringTable.StringTable.GetResourceString(1339588) & mDateText & StringTable.StringTable.GetResourceString(1339596)
        AppGlobals.GlobalState.UpdateSql = AppGlobals.GlobalState.UpdateSql & StringTable.StringTable.GetResourceString(1339606) & AppGlobals.GlobalState.RecordKey & StringTable.StringTable.GetResourceString(1339614)

        ' Failure is detected only by a -1 return, which triggers a critical message box.
        If ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.UpdateSql) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1339624), MsgBoxStyle.Critical)
        End If

    End Sub

    ''' <summary>
    ''' Looks up one record by GroupId and ItemId, copies its columns into the shared globals, and
    ''' reports a hit by setting FoundId to ItemId.
    ''' </summary>
    Sub LoadRecordDetails2(ByRef FoundId As String, ByRef GroupId As String, ByRef ItemId As String)
        Dim mConnection As SqlConnection
        Dim mReader As SqlDataReader
        Dim mSQL As String
        Dim mDateText As String = ServerRegistry.Server01.GetSqlDateTime
        mReader = Nothing
        mConnection = New SqlConnection

        AppGlobals.GlobalState.RecordState = 0
        AppGlobals.GlobalState.LocationType = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.RecordId = 0
        AppGlobals.GlobalState.RecordText = ""

        ' FoundId is cleared first, so a caller sees an empty string both when no row matches and
        ' when the query throws.
        FoundId = ""

        mSQL = ""
        mSQL = StringTable.StringTable.GetResourceString(1339672)
        mSQL &= StringTable.StringTable.GetResourceString(1339790)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1339866) & Replace(GroupId, "'", "''") & StringTable.StringTable.GetResourceString(1339902) & Replace(ItemId, "'", "''") & StringTable.StringTable.GetResourceString(1339936)

        Try
            ServerRegistry.Server01.GetReader(mConnection, mSQL, mReader)
            ' Only the first returned row is used; any further rows are ignored.
            If mReader.Read Then
                AppGlobals.GlobalState.RecordId = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339946)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339954)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339968)), Short)
                AppGlobals.GlobalState.FieldValue = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339980)), Short)
                AppGlobals.GlobalState.LocationType = CType(mReader.Item(StringTable.StringTable.GetResourceString(1339994)), Short)
                AppGlobals.GlobalState.RecordText = CType(mReader.Item(StringTable.StringTable.GetResourceString(1340006)), String)
                AppGlobals.GlobalState.DisplayText = AppGlobals.GlobalState.RecordText
                ' Concatenating with an empty string turns a DBNull column into an empty string
                ' instead of throwing.
                AppGlobals.GlobalState.ExtraInfo = "" & mReader(StringTable.StringTable.GetResourceString(1340014))
                ' FoundId is set only after every column has been read, so a conversion error
                ' leaves it empty.
                FoundId = ItemId

            End If
            ServerRegistry.Server01.CloseReader(mConnection, mReader)

        Catch ex As System.Exception
            ' Unlike LoadSharedState, this shows a fixed resource message rather than the
            ' exception text.
            MessageBox.Show(StringTable.StringTable.GetResourceString(1340022))
            ServerRegistry.Server01.CloseReader(mConnection, mReader)
        End Try

    End Sub

    ''' <summary>
    ''' Loads one description by key into the shared Description global; the global keeps its
    ''' previous value when no row is returned.
    ''' </summary>
    Sub LoadDescription(ByVal Key As String)
        Dim mConnection As SqlConnection
        Dim mReader As SqlDataReader = Nothing
        mConnection = New SqlConnection
        Dim mSQL As String = ""
        mSQL = StringTable.StringTable.GetResourceString(1340046)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1340216) & Replace(Key, "'", "''") & StringTable.StringTable.GetResourceString(1340250)


        ' From here on, any runtime error moves execution to the next statement instead of
        ' raising, so this procedure never reports a failure to the caller.
        On Error Resume Next
        ServerRegistry.Server01.GetReader(mConnection, mSQL, mReader)
        ' Only the first row is read, and only its single description column is used.
        If mReader.Read Then
            AppGlobals.GlobalState.Description = CType(mReader.Item(StringTable.StringTable.GetResourceString(1340258)), String)

        End If

        ServerRegistry.Server01.CloseReader(mConnection, mReader)

    End Sub

    ''' <summary>
    ''' Same inputs and outputs as LoadRecordDetails2 but against a different query; a match sets
    ''' RecordState to 1 rather than copying the record columns.
    ''' </summary>
    Sub LoadFallbackRecord(ByRef FoundId As String, ByRef GroupId As String, ByRef ItemId As String)
        Dim mConnection As SqlConnection
        Dim mReader As SqlDataReader
        Dim mSQL As String
        Dim mDateText As String = ServerRegistry.Server01.GetSqlDateTime
        mReader = Nothing
        mConnection = New SqlConnection

        AppGlobals.GlobalState.RecordState = 0
        AppGlobals.GlobalState.LocationType = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.FieldValue = 0
        AppGlobals.GlobalState.RecordId = 0
        AppGlobals.GlobalState.RecordText = ""


        ' Cleared before the query so that no match or an error both leave FoundId empty.
        FoundId = ""

        mSQL = ""
        mSQL = StringTable.StringTable.GetResourceString(1340270)
        mSQL = mSQL & StringTable.StringTable.GetResourceString(1340394) & Replace(GroupId, "'", "''") & StringTable.StringTable.GetResourceString(1340412) & Replace(ItemId, "'", "''") & StringTable.StringTable.GetResourceString(1340438)

        Try
        ServerRegistry.Server01.GetReader(mConnection, mSQL, mReader)
        ' On a match the id and field globals are zeroed, the text comes from a fixed resource,
        ' and only DatabaseName is read from the row.
        If mReader.Read Then
            AppGlobals.GlobalState.RecordId = 0
            AppGlobals.GlobalState.FieldValue = 0
            ' Of the shown loaders, only this one sets RecordState to 1, so callers can use it to
            ' tell this result apart from one loaded by LoadRecordDetails2.
            AppGlobals.GlobalState.RecordState = 1
            AppGlobals.GlobalState.RecordText = StringTable.StringTable.GetResourceString(1340444)
            AppGlobals.GlobalState.DatabaseName = CType(mReader.Item(StringTable.StringTable.GetResourceString(1340454)), String)
            FoundId = ItemId

        End If
        ServerRegistry.Server01.CloseReader(mConnection, mReader)
        Catch ex As System.Exception
            ' On any exception the state, text and FoundId go back to their not-found values, so a
            ' failure looks the same as an empty result.
            AppGlobals.GlobalState.RecordState = 0
            AppGlobals.GlobalState.RecordText = ""
            FoundId = ""
            ServerRegistry.Server01.CloseReader(mConnection, mReader)
        End Try

    End Sub

End Module

End Namespace
