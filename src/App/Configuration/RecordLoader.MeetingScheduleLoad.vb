' Loads one meeting-schedule row, chosen by meeting number and schedule serial, into the shared
' GlobalState and CommissionState fields, and pulls a bracketed fragment out of key/value text.
' LoadSettings clears a set of globals, runs the query, copies columns into the globals and then
' derives flags from some of them. The reader and connection are closed in a Finally block.
' ExtractValue does not depend on LoadSettings or on any shared state.
Imports AppGlobals
Imports AppSession
Imports DataAccess2

Namespace App.Configuration
Partial Module RecordLoader

    ''' <summary>
    ''' resultKey is set to scheduleSerial only when a row is found; otherwise it stays "" after the
    ''' reset, and LookupStatus stays "" instead of "FOUND".
    ''' </summary>
    Public Sub LoadSettings(ByRef resultKey As String, ByRef meetingNo As String, ByRef scheduleSerial As String)
        Dim connection As SqlClient.SqlConnection
        Dim closeState As Integer
        Dim reader As SqlClient.SqlDataReader
        Dim sql, recurrence, serverNow As String
        Dim privacyStatus, dayDiff As Integer

        ' An empty number or serial returns before the reset, so resultKey and every global keep
        ' their previous values.
        If meetingNo = "" Or scheduleSerial = "" Then
            Return
        End If

        ' The server's time is read before the query and is used only for the conference-end check
        ' near the end of the method.
        serverNow = ServerRegistry.Database.GetSqlDateTime
        reader = Nothing
        connection = New SqlClient.SqlConnection

        ' These fields are cleared so that a lookup with no matching row leaves zero or empty
        ' values rather than those of an earlier meeting.
        GlobalState.ResetCounter1 = 0
        GlobalState.ResetCounter2 = 0
        GlobalState.ResetCounter3 = 0
        GlobalState.ResetCounter3 = 0
        GlobalState.ResetCounter4 = 0
        GlobalState.CfT2 = 0
        GlobalState.LocalEvent = 0L
        GlobalState.LookupStatus = ""
        resultKey = ""
        GlobalState.ReleaseEvent = 0

        sql = ""
        sql = "SELECT ISNULL(MS.START_DT,'') AS START_DT,ISNULL(MS.START_TM,'') AS START_TM, "
        sql = sql & "ISNULL(MSR.RM_STATUS,'') AS RM_STATUS,ISNULL(MS.SPK,'') AS SPK, "
        sql = sql & "ISNULL(MS.DUR,'') AS DUR,ISNULL(MS.CS_SN,'') AS CS_SN, "
        sql = sql & "ISNULL(MS.P_PRIVACY_FG,'') AS P_PRIVACY_FG,ISNULL(MS.REC_STATUS,'') AS REC_STATUS, "
        sql = sql & "ISNULL(MS.MTG_NO,'') AS MTG_NO,ISNULL(MS.AUTO_EXTEND,'') AS AUTO_EXTEND, "
        sql = sql & "ISNULL(MS.AUTO_EXTEND_DUR,'') AS AUTO_EXTEND_DUR,ISNULL(MS.AUTO_EXTEND_TM1,'') AS AUTO_EXTEND_TM1, "
        sql = sql & "ISNULL(MS.AUTO_EXTEND_TM2,'') AS AUTO_EXTEND_TM2,MS.FROM_APP_FG,MS.CF_DESC,MS.CF_ENABLE,MS.EVT_FR,MS.INPUT_TY, "
        sql = sql & "CF_END,CF_T2,LOCAL_EV,EVT_BU,EVT_OWN,SKYPE,CF_ROOM,CF_T2_UNIT,EMAIL_WEEK, "
        sql = sql & "USERNAME,TIMEZONE,TMP_SERVER_ID,TMP_MTG_ID,RELEASE_EV,EVT_SHOW_REQ_BTN, "
        sql = sql & "CONFIRM_BK,HEADER_DISPLAY,ALERT_TO,ROOM_UPDATE_TO,CSV_TO,EMAIL_SETTING, "
        sql = sql & "UNLOCK_EXTERNAL,SHOW_INVITELINK,CONF_CALL,NOTI_SCH,PRIVACY_STATUS,EVT_COLOR "
        sql = sql & "FROM MTG_SCH MS "
        sql = sql & "INNER JOIN MTG_SCH_RM MSR ON(MS.MTG_NO=MSR.MTG_NO)"
        ' Single quotes in the inputs are doubled, so O'Neil becomes O''Neil and stays inside the
        ' SQL literal.
        sql = sql & "WHERE MS.MTG_NO='" & Replace(meetingNo, "'", "''") & "' AND MS.CS_SN='" & Replace(scheduleSerial, "'", "''") & "' "

        ServerRegistry.Database.GetReader(connection, sql, reader)
        Try
        ' Only the first row is consumed, even if the room join returns several rows for one
        ' meeting.
        If reader.Read() Then
            GlobalState.LookupStatus = "FOUND"
            GlobalState.DatabaseName = reader("START_DT")
            GlobalState.StartTime = reader("START_TM")
            GlobalState.SlipDate = reader("REC_STATUS")
            GlobalState.AutoExtendDuration = reader("AUTO_EXTEND_DUR")
            recurrence = reader("AUTO_EXTEND_TM1")
            ' Concatenating with "" turns DBNull into "", and Val then gives 0; non-numeric text
            ' also gives 0, while "1" gives 1.
            closeState = Val("" & reader("AUTO_EXTEND_TM2"))
            GlobalState.FromAppFlag = Val("" & reader("FROM_APP_FG"))
            GlobalState.ConferenceDescription = "" & reader("CF_DESC")
            GlobalState.ConferenceEnabled = "" & reader("CF_ENABLE")
            GlobalState.EventFrom = Val("" & reader("EVT_FR"))
            GlobalState.InputType = Val("" & reader("INPUT_TY"))
            GlobalState.ConferenceEnd = "" & reader("CF_END")
            GlobalState.CfT2 = Val("" & reader("CF_T2"))
            GlobalState.LocalEvent = Val("" & reader("LOCAL_EV"))
            GlobalState.EventBusinessUnit = Val("" & reader("EVT_BU"))
            GlobalState.EventOwner = "" & reader("EVT_OWN")
            GlobalState.BaseDelayLevel = Val("" & reader("SKYPE"))
            GlobalState.ConferenceRoom = Val("" & reader("CF_ROOM"))
            GlobalState.CfT2Unit = Val("" & reader("CF_T2_UNIT"))
            GlobalState.EmailWeek = Val("" & reader("EMAIL_WEEK"))
            GlobalState.UserName = reader("USERNAME")
            GlobalState.TimeZone = reader("TIMEZONE")
            GlobalState.TempServerId = reader("TMP_SERVER_ID")
            GlobalState.TempMeetingId = reader("TMP_MTG_ID")
            GlobalState.ReleaseEvent = Val("" & reader("RELEASE_EV"))
            CommissionState.ProcessMode = Val("" & reader("EVT_SHOW_REQ_BTN"))

            ' IsWeekly is True only for the exact text WEEKLY; any other value, including "",
            ' gives False.
            If recurrence = "WEEKLY" Then
                GlobalState.IsWeekly = True
            Else
                GlobalState.IsWeekly = False
            End If

            ' A value of 1 marks the schedule inactive; any other value, including 0 from an empty
            ' column, marks it active. The serial is returned in both cases.
            If closeState = 1 Then
                GlobalState.IsActive = False
                resultKey = scheduleSerial
            Else
                GlobalState.IsActive = True
                resultKey = scheduleSerial
            End If

            GlobalState.ConfirmBooking = Val("" & reader("CONFIRM_BK"))
            GlobalState.HeaderDisplay = Val("" & reader("HEADER_DISPLAY"))
            GlobalState.AlertTimeout = Val("" & reader("ALERT_TO"))
            GlobalState.RoomUpdateTimeout = Val("" & reader("ROOM_UPDATE_TO"))
            GlobalState.CsvTimeout = Val("" & reader("CSV_TO"))
            GlobalState.EmailSetting = Val("" & reader("EMAIL_SETTING"))
            GlobalState.UnlockExternal = Val("" & reader("UNLOCK_EXTERNAL"))
            GlobalState.ShowInviteLink = Val("" & reader("SHOW_INVITELINK"))
            GlobalState.PrepaidMode = Val("" & reader("CONF_CALL"))
            GlobalState.NotifySchedule = Val("" & reader("NOTI_SCH"))

            privacyStatus = Val("" & reader("PRIVACY_STATUS"))

            ' Only a privacy status of 1 clears SkipForDay; a missing or other value sets it.
            If privacyStatus = 1 Then
                GlobalState.SkipForDay = False
            Else
                GlobalState.SkipForDay = True
            End If

            GlobalState.EventColor = reader("EVT_COLOR")

            ' For input type 1, IsActive is forced False when the conference end falls before the
            ' server date. For example, an end two days earlier gives a DateDiff of -2, and this
            ' overrides the earlier active setting.
            If GlobalState.InputType = 1 Then
                dayDiff = DateDiff("D", serverNow, GlobalState.ConferenceEnd)

                If dayDiff < 0 Then
                    GlobalState.IsActive = False
                End If
            End If

        End If

        Finally
        ' This runs even when reading a column throws, so the reader and connection are released
        ' on every path after the query.
        ServerRegistry.Database.CloseReader(connection, reader)
        End Try

    End Sub

    ''' <summary>
    ''' Looks for the key followed by :[ (first with the key in double quotes, then without), then
    ''' scans the characters that follow. Tabs are skipped until a "[" starts capture, and any other
    ''' character before that returns defaultValue. Capture then runs to the next "[" or to the end
    ''' of the text. For "k":[[1,2],[3]] the result is 1,2],. For "k":[1,2] the result is
    ''' defaultValue. If only tabs follow the pattern, the result is "".
    ''' </summary>
    Public Function ExtractValue(ByVal text As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim nested, inArray As Boolean

        Dim position, startIndex As Integer
        Dim result As String

        Dim pattern As String = ""

        pattern = """" & key & """:["
        position = text.IndexOf(pattern)

        If position < 0 Then
            pattern = """" & key & """:["
            position = text.IndexOf(pattern)
        End If

        If position < 0 Then
            pattern = "" & key & ":["
            position = text.IndexOf(pattern)
        End If

        ' Neither key form was found, so the caller's default is returned unchanged.
        If position < 0 Then
            Return defaultValue
        End If

        startIndex = position + pattern.Length
        result = ""
        inArray = False
        nested = False

        Dim ch As String = ""
        For i As Integer = startIndex To text.Length - 1
            ch = text.Substring(i, 1)

            If ch.Equals("[") Then

                If Not inArray Then
                    inArray = True
                ElseIf nested Then
                    result &= ch
                Else
                    Exit For
                End If

            ElseIf inArray Then

                result &= ch

            ElseIf Not ch.Equals(vbTab) Then

                Return defaultValue

            End If
        Next

        Return result

    End Function

End Module
End Namespace
