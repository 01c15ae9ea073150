' Saves distance-based rate settings for the rows selected in RateGrid, and separately updates
' selected rows by their uid. The save routine first runs two preparation routines, then handles
' each selected row in turn. For each row it sets a flag on the record matching the row's CID,
' looks up existing settings for the row's store key, and then either writes a full new set of
' fields or rewrites the matching record. The entered fee amounts are used in add mode, and zeros
' otherwise. After the loop, one notice naming the current user is published over MQTT unless the
' user id is 0. Text values pass through QuoteLiteral before they are concatenated into SQL.
Option Explicit On
Imports System.Math
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Mqtt.Bridge
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each selected row is handled on its own, and the ExecuteSQL results are never acted on, so a
    ''' failed statement does not stop the loop. The MQTT notice at the end is sent once per call,
    ''' not once per row. It is sent even when no row was selected, as long as the grid has rows and
    ''' the user id is not 0.
    ''' </summary>
    Sub 설정하기OLD_거리요금제설정_방식()


        Dim 층수 As Integer
        ' 할증비율 only ever holds 0 or 1 here: 1 in add mode and 0 otherwise. It is written to
        ' model_저장 in every statement below.
        Dim 할증비율 As Integer
        할증비율 = 0 : 층수 = 0

        ' From here on, a runtime error ends the save and is passed to the caller, so no later
        ' row is saved and no notice is published.
        On Error GoTo 0


        Dim nRow As Integer
        Dim v_rowid As Object

        Dim SQL As String = ""

        ' Both preparation routines run before any statement is built, and the escaped values
        ' below are read after these calls return.
        PS_배달가능동_만들기_20220411()
        구간거리요금설정읽어오기()

        Dim str_limit As String, str_oil_price_date As String
        Dim str_uid As String
        Dim str_log_set As String, str_log_reset As String

        ' One server timestamp is shared by every row saved in this call and by the MQTT notice,
        ' so all of them carry the same time.
        Dim now_date As String = ServerRegistry.Database.GetSqlDateTime
        Dim sql_store As String
        ' Text pieces are escaped once here with QuoteLiteral and reused unchanged for every row.
        Dim sql_dongs As String = QuoteLiteral(_deliverableDongs)
        Dim sql_area As String = QuoteLiteral(_currentAreaKey)
        Dim sql_user As String = QuoteLiteral(GlobalState.CurrentUser)

        v_rowid = RateGrid.RowCount
        ' An empty grid ends the method before anything is saved or published.
        If v_rowid < 1 Then Exit Sub

        For nRow = 0 To v_rowid - 1
            ' Only selected rows are saved; any other row jumps straight to the end of the loop.
            If RateGrid.Rows(nRow).Selected = False Then GoTo next_loopnRow

            ' This cell value becomes the store key: it is used in the lookup below and matched
            ' against 약칭 in both update statements.
            str_oil_price_date = RateGrid.Rows(nRow).Cells(StringTable.StringTable.GetResourceString(1184428)).Value.ToString
            sql_store = QuoteLiteral(str_oil_price_date)
            ' The row's id cell is placed directly into the CID condition without quoting, so it
            ' must hold numeric text.
            _lastSaveTicks = RateGrid.Rows(nRow).Cells(StringTable.StringTable.GetResourceString(1184436)).Value

            If _isAddMode = True Then
                할증비율 = 1
            Else
                할증비율 = 0
            End If
            층수 = _baseRateGroup


            ' The first statement for each row sets model_저장 on the record whose CID matches, for
            ' the current database name. Its outcome does not change what follows.
            SQL = StringTable.StringTable.GetResourceString(1184446)
            SQL = SQL & " model_저장='" & CStr(할증비율) & "'"
            SQL = SQL & " where CID=" & _lastSaveTicks & StringTable.StringTable.GetResourceString(1184550) & GlobalState.DatabaseName & "'"
            If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then

            Else

            End If

            Dim a5 As Long, b5 As Long, b2 As Long, b1 As Long, b3 As Long
            ' Val reads the leading number of the text, so "1500" gives 1500 and text with no
            ' leading digits gives 0. These amounts are written only in add mode.
            a5 = Val(BaseFeeInput.TextNoComma) : b5 = Val(DistanceFeeInput.TextNoComma)
            b1 = Val(SurchargeInput.TextNoComma) : b3 = Val(DiscountInput.TextNoComma)

            On Error GoTo 0
            SQL = "select * from "
            SQL = SQL & StringTable.StringTable.GetResourceString(1184636)
            ' Looks up existing settings for this row's store key. On success the result is bound
            ' to SettingsGrid, and that grid's row count then picks one of the branches below.
            SQL = SQL & StringTable.StringTable.GetResourceString(1184666) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1184702) & sql_store & "'"

            If ServerRegistry.Database.GetDatatable(SQL, _dataAdapter, _resultTable) = False Then

            Else
                SettingsGrid.DataSource = _resultTable
            End If

            ' No settings were found, so a statement listing every field is built. Add mode writes
            ' the entered amounts with flag 1. In both cases the CID, store key, database name,
            ' 층수, dongs, area, timestamp and user are included.
            If SettingsGrid.RowCount < 1 Then
                If _isAddMode = True Then
                    할증비율 = 1
                    SQL = StringTable.StringTable.GetResourceString(1184740)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1184868)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1184952)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1184982)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185008) & CStr(_lastSaveTicks) & StringTable.StringTable.GetResourceString(1185014)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185024) & sql_store & StringTable.StringTable.GetResourceString(1185030)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185040) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1185046)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185054) & CStr(a5) & StringTable.StringTable.GetResourceString(1185060)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185068) & CStr(b5) & StringTable.StringTable.GetResourceString(1185074)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185084) & CStr(b2) & StringTable.StringTable.GetResourceString(1185090)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185100) & CStr(b1) & StringTable.StringTable.GetResourceString(1185106)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185114) & CStr(b3) & StringTable.StringTable.GetResourceString(1185120)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185130) & CStr(할증비율) & StringTable.StringTable.GetResourceString(1185136)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185146) & CStr(층수) & StringTable.StringTable.GetResourceString(1185152)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185162) & sql_dongs & StringTable.StringTable.GetResourceString(1185168)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185178) & sql_area & StringTable.StringTable.GetResourceString(1185184)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185194) & now_date & StringTable.StringTable.GetResourceString(1185200)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185210) & sql_user & StringTable.StringTable.GetResourceString(1185216)
                    If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then

                    Else

                    End If
                Else
                    할증비율 = 0
                    ' Cleared variant: all five amounts are written as 0 whatever the inputs hold,
                    ' and the flag is 0.
                    SQL = StringTable.StringTable.GetResourceString(1185224)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185352)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185434)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185464)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185490) & CStr(_lastSaveTicks) & StringTable.StringTable.GetResourceString(1185496)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185506) & sql_store & StringTable.StringTable.GetResourceString(1185512)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185522) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1185528)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185536) & CStr(0) & StringTable.StringTable.GetResourceString(1185542)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185550) & CStr(0) & StringTable.StringTable.GetResourceString(1185556)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185566) & CStr(0) & StringTable.StringTable.GetResourceString(1185572)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185580) & CStr(0) & StringTable.StringTable.GetResourceString(1185586)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185594) & CStr(0) & StringTable.StringTable.GetResourceString(1185600)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185610) & CStr(할증비율) & StringTable.StringTable.GetResourceString(1185616)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185626) & CStr(층수) & StringTable.StringTable.GetResourceString(1185632)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185642) & sql_dongs & StringTable.StringTable.GetResourceString(1185648)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185658) & sql_area & StringTable.StringTable.GetResourceString(1185664)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185674) & now_date & StringTable.StringTable.GetResourceString(1185680)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185690) & sql_user & StringTable.StringTable.GetResourceString(1185696)
                    If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then

                    Else

                    End If
                End If

            Else
                ' Settings already exist, so the record matching this database and store key is
                ' rewritten. Unlike the first-time branch, both update paths also add a log entry
                ' naming the store key.
                If _isAddMode = True Then
                    할증비율 = 1
                    SQL = StringTable.StringTable.GetResourceString(1185704)
                    SQL = SQL & " 첫구간거리='" & CStr(a5) & "'"
                    SQL = SQL & ", 구간거리요금='" & CStr(b5) & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185810) & CStr(b2) & StringTable.StringTable.GetResourceString(1185834)
                    SQL = SQL & ", max요금='" & CStr(b1) & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185872) & CStr(b3) & StringTable.StringTable.GetResourceString(1185894)
                    SQL = SQL & ", model_저장='" & CStr(할증비율) & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185928) & CStr(층수) & StringTable.StringTable.GetResourceString(1185954)
                    SQL = SQL & ", date18='" & now_date & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1185992) & sql_dongs & StringTable.StringTable.GetResourceString(1186016)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186024) & sql_area & StringTable.StringTable.GetResourceString(1186048)
                    SQL = SQL & ", CSE_UID='" & sql_user & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186082) & GlobalState.DatabaseName & " and 약칭 = '" & sql_store & "'"
                    If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then

                    Else

                    End If
                    ' Log text for the set case. The reset branch below writes the same kind of
                    ' entry with its own text.
                    str_log_set = StringTable.StringTable.GetResourceString(1186156)
                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(1186176), StringTable.StringTable.GetResourceString(1186194), str_oil_price_date, StringTable.StringTable.GetResourceString(1186212), 0, str_log_set)
                Else
                    할증비율 = 0
                    ' The reset case clears all five amounts and the flag to 0, while still
                    ' refreshing 층수, dongs, area, timestamp and user.
                    SQL = StringTable.StringTable.GetResourceString(1186226)
                    SQL = SQL & " 첫구간거리='" & CStr(0) & "'"
                    SQL = SQL & ", 구간거리요금='" & CStr(0) & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186332) & CStr(0) & StringTable.StringTable.GetResourceString(1186356)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186364) & CStr(0) & StringTable.StringTable.GetResourceString(1186386)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186394) & CStr(0) & StringTable.StringTable.GetResourceString(1186416)
                    SQL = SQL & ", model_저장='" & CStr(할증비율) & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186450) & CStr(층수) & StringTable.StringTable.GetResourceString(1186476)
                    SQL = SQL & ", date18='" & now_date & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186514) & sql_dongs & StringTable.StringTable.GetResourceString(1186538)
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186546) & sql_area & StringTable.StringTable.GetResourceString(1186570)
                    SQL = SQL & ", CSE_UID='" & sql_user & "'"
                    SQL = SQL & StringTable.StringTable.GetResourceString(1186604) & GlobalState.DatabaseName & " and 약칭 = '" & sql_store & "'"
                    If ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then

                    Else

                    End If
                    str_log_reset = StringTable.StringTable.GetResourceString(1186678)
                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(1186698), StringTable.StringTable.GetResourceString(1186716), str_oil_price_date, StringTable.StringTable.GetResourceString(1186734), 0, str_log_reset)
                End If


            End If
next_loopnRow:
        Next

        ' Str puts a leading space before a positive number, and Trim removes it. An id of 42
        ' gives "42", so the title reads "b_CN: 42".
        str_uid = Trim(Str(GlobalState.CurrentUserId))
        ' A user id of 0 skips the notice, but by this point every selected row has already been
        ' saved.
        If GlobalState.CurrentUserId = 0 Then Exit Sub

        Dim str_title As String

        str_title = "b_CN: " & str_uid
        str_limit = "거리요금제 저장: " & str_uid & " : " & now_date

        ' One message per call: the title carries the user id, and the body carries the id and the
        ' shared timestamp.
        MqttService.PublishMessage(str_title, str_limit)
    End Sub

    ''' <summary>
    ''' Updates each selected RateGrid row by its uid, one statement per row. The statement is also
    ''' stored in GlobalState.SqlText, which is cleared and then set for each row, so the last one
    ''' stays there afterwards. A failed statement (ExecuteSQL returning -1) shows a critical
    ''' message box and the loop goes on, so several failures give several boxes.
    ''' </summary>
    Sub 해당내용으로설정하기()
        Dim iRow As Integer, i As Integer, str_code As String
        Dim v_rowid As Long

        For iRow = 0 To RateGrid.RowCount - 1

            ' Unselected rows are skipped without touching GlobalState.SqlText.
            If RateGrid.Rows(iRow).Selected = False Then
                GoTo next_SpreadSheet2_LeaveCell
            End If

            ' The uid cell value is converted to Long here, so a non-numeric or empty cell raises
            ' an error at this assignment and ends the loop.
            v_rowid = RateGrid.Rows(iRow).Cells(StringTable.StringTable.GetResourceString(1186802)).Value

            GlobalState.SqlText = ""

            str_code = StringTable.StringTable.GetResourceString(1186812)
            str_code = str_code & StringTable.StringTable.GetResourceString(1186854) & i & "'"
            str_code = str_code & " where uid=" & v_rowid

            GlobalState.SqlText = str_code
            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

            Else
                MsgBox("Update중 문제 발생", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            End If
next_SpreadSheet2_LeaveCell:
        Next

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal: it's becomes
    ''' it''s. A Nothing value comes back as an empty string instead of raising an error.
    ''' </summary>
    Private Shared Function QuoteLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Has the standard event-handler signature so it can be attached to an event. It ignores both
    ''' arguments and only calls 기본내용읽기.
    ''' </summary>
    Private Sub HandleDefaultContentLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        기본내용읽기()
    End Sub

End Class
End Namespace
