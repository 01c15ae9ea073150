' Loads and filters the dealer list for this form and handles two dealer actions. 기본자료읽기 builds a
' filter from the global search condition, the search box and category combo, the selected code,
' name and branch, an extra value and a checkbox. It inserts that filter into a query assembled
' from string-table fragments, fills _dealerDataTable through MyRDS and binds it to the dealer
' grid. It then arranges columns, tints some rows and fills the region and status combos.
' RenameDealer runs a confirm-and-dialog rename flow. The one-touch save writes an update, logs
' it, and publishes the setting over MQTT after 서버세팅_MQTT configures the broker.
Imports StringTable.StringTable

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the result of the last dealer query. It is bound directly as the grid's DataSource, so
    ''' its column names are the names the grid code below looks up.
    ''' </summary>
    Dim _dealerDataTable As DataTable
    Dim MyRDS As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Extra filter value that 기본자료읽기 appends to the search text when it is not blank. It is
    ''' trimmed on every load without a Nothing check, so it must hold a string, possibly empty,
    ''' before each load.
    ''' </summary>
    Dim WQ_SET_ZENNENO_대리점_업소용_기사원터치여부_코드 As String


    ''' <summary>
    ''' Clears the inputs and rebuilds the filter text in 검색. It runs the query and, on success,
    ''' binds and formats the grid. The column-name capture happens once per _isDirty, and the combo
    ''' refill is skipped in program mode 1 after the first load.
    ''' </summary>
    Sub 기본자료읽기()

        Dim SQL As String
        Dim 검색 As String
        Dim SQL_복사 As String = ""

        입력항목을clear하기() ' 값 초기화


        '  > 검색조건 (모드 또는 항목에 따라서) 재설정
        If AppGlobals.GlobalState.SearchCondition = "" Then
            ' An empty global condition gets a default from the string table and the server setup
            ' is reconfigured first. This means the Select below always matches against a
            ' non-empty value.
            AppGlobals.GlobalState.SearchCondition = StringTable.StringTable.GetResourceString(274938)
            ServerLauncher.ServerSetup.Configure()
        End If

        ' Each recognised condition maps to a fixed filter fragment, and two pairs of conditions
        ' share one fragment each. Any other value is wrapped between two fragments and placed
        ' into the query as it stands.
        Select Case AppGlobals.GlobalState.SearchCondition
            Case StringTable.StringTable.GetResourceString(274958)
                검색 = StringTable.StringTable.GetResourceString(274970)
            Case StringTable.StringTable.GetResourceString(275006)
                검색 = StringTable.StringTable.GetResourceString(275026)
            Case StringTable.StringTable.GetResourceString(275062)
                검색 = StringTable.StringTable.GetResourceString(275072)
            Case StringTable.StringTable.GetResourceString(275118), StringTable.StringTable.GetResourceString(275136)
                검색 = StringTable.StringTable.GetResourceString(275148)
            Case StringTable.StringTable.GetResourceString(275198), StringTable.StringTable.GetResourceString(275216)
                검색 = StringTable.StringTable.GetResourceString(275228)
            Case Else
                검색 = StringTable.StringTable.GetResourceString(275276) & AppGlobals.GlobalState.SearchCondition & StringTable.StringTable.GetResourceString(275306)
        End Select

        ' In category mode 1, SelectedCode is overwritten from the report builder, so the code
        ' filter added below follows that category.
        If App.DataAccess.ReportBuilder.CategoryMode = 1 Then
            SelectedCode = App.DataAccess.ReportBuilder.Category
        End If

        ' A free-text search replaces the mode filter rather than extending it. It applies only
        ' when both boxes are filled and the combo text is one of the combo's own items, which are
        ' the grid column names. Hand-typed text that is not in Items leaves the mode filter in
        ' place.
        If GetSearchTextBox().Text <> "" And GetCategoryComboBox().Text <> "" And GetCategoryComboBox().Items.Contains(GetCategoryComboBox().Text) Then
            검색 = StringTable.StringTable.GetResourceString(275356) & GetCategoryComboBox().Text & StringTable.StringTable.GetResourceString(275376) & Replace(GetSearchTextBox().Text, "'", "''") & StringTable.StringTable.GetResourceString(275396)
        End If

        ' The code, name, branch and extra filters are appended in that order, each only when its
        ' trimmed value is non-blank. Each value has its single quotes doubled so it stays inside
        ' its quoted literal, e.g. O'Neil becomes O''Neil.
        If SelectedCode.Trim <> "" Then
            검색 = 검색 & StringTable.StringTable.GetResourceString(275406) & Replace(SelectedCode, "'", "''") & StringTable.StringTable.GetResourceString(275436)
        End If

        If SelectedName.Trim <> "" Then
            검색 = 검색 & StringTable.StringTable.GetResourceString(275446) & Replace(SelectedName, "'", "''") & StringTable.StringTable.GetResourceString(275476)
        End If
        If SelectedBranchName.Trim <> "" Then
            검색 = 검색 & StringTable.StringTable.GetResourceString(275486) & Replace(SelectedBranchName, "'", "''") & StringTable.StringTable.GetResourceString(275522)
        End If
        If WQ_SET_ZENNENO_대리점_업소용_기사원터치여부_코드.Trim <> "" Then
            검색 = 검색 & StringTable.StringTable.GetResourceString(275532) & Replace(WQ_SET_ZENNENO_대리점_업소용_기사원터치여부_코드, "'", "''") & StringTable.StringTable.GetResourceString(275568)
        End If


        ' The checkbox adds a fixed fragment that carries no user value.
        If GetSecondCheckBox().Checked Then
            검색 = 검색 & StringTable.StringTable.GetResourceString(275578)
        End If

        ' The query is concatenated from fragments in a fixed order. 검색 goes between the fixed
        ' body and the closing fragment, so reordering or dropping a fragment changes where the
        ' filter lands.
        SQL = StringTable.StringTable.GetResourceString(275620)
        SQL = SQL & StringTable.StringTable.GetResourceString(275780)
        SQL = SQL & StringTable.StringTable.GetResourceString(275924)
        SQL = SQL & StringTable.StringTable.GetResourceString(275970)
        SQL = SQL & StringTable.StringTable.GetResourceString(275998)
        SQL = SQL & StringTable.StringTable.GetResourceString(276138)
        SQL = SQL & StringTable.StringTable.GetResourceString(276332)
        SQL = SQL & StringTable.StringTable.GetResourceString(276510)
        SQL = SQL & StringTable.StringTable.GetResourceString(276534)
        SQL = SQL & StringTable.StringTable.GetResourceString(276564)
        SQL = SQL & StringTable.StringTable.GetResourceString(276594)
        SQL = SQL & StringTable.StringTable.GetResourceString(276624)
        SQL = SQL & StringTable.StringTable.GetResourceString(276654)
        SQL = SQL & StringTable.StringTable.GetResourceString(276704)
        SQL = SQL & StringTable.StringTable.GetResourceString(276732)
        SQL = SQL & StringTable.StringTable.GetResourceString(276770)
        SQL = SQL & StringTable.StringTable.GetResourceString(276812)
        SQL = SQL & StringTable.StringTable.GetResourceString(276842)
        SQL = SQL & StringTable.StringTable.GetResourceString(276874)
        SQL = SQL & StringTable.StringTable.GetResourceString(276950)
        SQL = SQL & StringTable.StringTable.GetResourceString(277018)
        SQL = SQL & StringTable.StringTable.GetResourceString(277106)
        SQL = SQL & StringTable.StringTable.GetResourceString(277190)
        SQL = SQL & StringTable.StringTable.GetResourceString(277264)
        SQL = SQL & StringTable.StringTable.GetResourceString(277352)
        SQL = SQL & StringTable.StringTable.GetResourceString(277428)
        SQL = SQL & StringTable.StringTable.GetResourceString(277506)
        SQL = SQL & StringTable.StringTable.GetResourceString(277584)
        SQL = SQL & StringTable.StringTable.GetResourceString(277676)
        SQL = SQL & StringTable.StringTable.GetResourceString(277790)
        SQL = SQL & StringTable.StringTable.GetResourceString(277884)
        SQL = SQL & StringTable.StringTable.GetResourceString(277982)
        SQL = SQL & StringTable.StringTable.GetResourceString(278076)
        SQL = SQL & StringTable.StringTable.GetResourceString(278162)
        SQL = SQL & StringTable.StringTable.GetResourceString(278264)
        SQL = SQL & StringTable.StringTable.GetResourceString(278366)
        SQL = SQL & StringTable.StringTable.GetResourceString(278456)
        SQL = SQL & StringTable.StringTable.GetResourceString(278542)
        SQL = SQL & StringTable.StringTable.GetResourceString(278648)
        SQL = SQL & StringTable.StringTable.GetResourceString(278762)
        SQL = SQL & StringTable.StringTable.GetResourceString(278868)
        SQL = SQL & StringTable.StringTable.GetResourceString(278904)
        SQL = SQL & StringTable.StringTable.GetResourceString(278986)
        SQL = SQL & StringTable.StringTable.GetResourceString(279074)
        SQL = SQL & StringTable.StringTable.GetResourceString(279174)
        SQL = SQL & StringTable.StringTable.GetResourceString(279250)
        SQL = SQL & StringTable.StringTable.GetResourceString(279326)
        SQL = SQL & StringTable.StringTable.GetResourceString(279406)
        SQL = SQL & StringTable.StringTable.GetResourceString(279478)
        SQL = SQL & StringTable.StringTable.GetResourceString(279550)
        SQL = SQL & StringTable.StringTable.GetResourceString(279644)
        SQL = SQL & StringTable.StringTable.GetResourceString(279726)
        SQL = SQL & StringTable.StringTable.GetResourceString(279804)
        SQL = SQL & StringTable.StringTable.GetResourceString(279880)
        SQL = SQL & StringTable.StringTable.GetResourceString(279898)
        SQL = SQL & StringTable.StringTable.GetResourceString(279938)
        SQL = SQL & StringTable.StringTable.GetResourceString(279990)
        SQL = SQL & 검색
        SQL = SQL & StringTable.StringTable.GetResourceString(280034)


        ' On failure only a message is shown, and the grid and combos keep their previous
        ' contents.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(SQL, MyRDS, _dealerDataTable) Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(280142))
        Else

            GetDealerGrid().DataSource = _dealerDataTable
            dbg대리점관리size조정()
            ' _isDirty makes the column-name capture and the category combo fill happen once.
            ' Later reloads therefore keep the combo list the user searches with.
            If _isDirty = False Then
                _isDirty = True
                GetCategoryComboBox().Items.Clear()
                Dim i As Integer
                ' The loop runs from 0 through ColumnCount inclusive. The grid must have at least
                ' ColumnCount+1 columns and _columnNames at least that many slots.
                For i = 0 To ColumnCount
                    _columnNames(i) = GetDealerGrid().Columns(i).Name
                    GetCategoryComboBox().Items.Add(_columnNames(i))
                Next
            End If

            ' These columns are addressed by name from the string table, so the query's column
            ' names must match them or the lookup fails. Two columns are moved to display
            ' positions 0 and 1, and three are hidden.
            GetDealerGrid().Columns(StringTable.StringTable.GetResourceString(280196)).Visible = False


            GetDealerGrid().Columns(StringTable.StringTable.GetResourceString(280208)).DisplayIndex = 0
            GetDealerGrid().Columns(StringTable.StringTable.GetResourceString(280220)).DisplayIndex = 1


            GetDealerGrid().Columns(StringTable.StringTable.GetResourceString(280236)).Visible = False
            GetDealerGrid().Columns(StringTable.StringTable.GetResourceString(280248)).Visible = False

            GetDealerGrid().ClearSelection()

            ' In program mode 1, once a load has completed, later reloads stop here. The region
            ' and status combos and the row tint are then not recomputed.
            If AppGlobals.GlobalState.ProgramMode = 1 And _isLoaded Then
                Exit Sub
            End If


            _isLoaded = True
            GetRegionCombo().Items.Clear()
            GetStatusCombo().Items.Clear()
            ' Each row has one column compared, trimmed, against a string-table value. On a match
            ' every cell in the row gets the light red background (255, 230, 230). Otherwise the
            ' row's trimmed region and status values are added to the combos as they are,
            ' duplicates included. Tinted rows never feed the combos.
            If GetDealerGrid().RowCount > 0 Then
                Dim ROW_i As Integer

                For ROW_i = 0 To GetDealerGrid().RowCount - 1
                    Dim col_i As Integer
                    If GetDealerGrid().Rows(ROW_i).Cells(StringTable.StringTable.GetResourceString(280264)).Value.ToString().Trim = StringTable.StringTable.GetResourceString(280276) Then
                        For col_i = 0 To GetDealerGrid().ColumnCount - 1
                            GetDealerGrid().Rows(ROW_i).Cells(col_i).Style.BackColor = Color.FromArgb(255, 230, 230)
                        Next
                    Else
                        GetRegionCombo().Items.Add(GetDealerGrid().Rows(ROW_i).Cells(StringTable.StringTable.GetResourceString(280282)).Value.ToString().Trim)
                        GetStatusCombo().Items.Add(GetDealerGrid().Rows(ROW_i).Cells(StringTable.StringTable.GetResourceString(280294)).Value.ToString().Trim)
                    End If
                Next

            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts only when the edit button shows one specific string-table text and the user answers
    ''' Yes. The dialog must set RenameConfirmed for the button to change: ApprovalState 1 turns it
    ''' sky blue with one text, and any other state turns it yellow with another.
    ''' </summary>
    Private Sub RenameDealer(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim 대리점코드_temp As Long
        If GetEditButton().Text <> StringTable.StringTable.GetResourceString(280306) Then
            Exit Sub
        End If

        If MsgBox(StringTable.StringTable.GetResourceString(280318), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then

            Exit Sub
        End If
        ' Cleared before the dialog so that a true value left from an earlier rename cannot count
        ' as confirmation if this dialog closes without setting it.
        AppGlobals.GlobalState.RenameConfirmed = False
        대리점코드_temp = BaseAmount
        ' The dialog reads the dealer from these globals, which are both loaded from _dealerKey.
        AppGlobals.GlobalState.RenameDealerCode = _dealerKey
        AppGlobals.GlobalState.RenameDealerName = _dealerKey

        My.Forms.frm_대리점_이름_변경.ShowDialog()
        If AppGlobals.GlobalState.RenameConfirmed = False Then Exit Sub

        If AppGlobals.GlobalState.ApprovalState = 1 Then
            GetEditButton().Text = StringTable.StringTable.GetResourceString(280400)
            GetEditButton().BackColor = Color.SkyBlue
        Else

            GetEditButton().BackColor = Color.Yellow
            GetEditButton().Text = StringTable.StringTable.GetResourceString(280414)
        End If

    End Sub
    ''' <summary>
    ''' Builds the update in the global OneTouchCallUpdateSql. A positive value is embedded as a
    ''' number between two fragments (3 gives fragment, "3", fragment), while zero or negative uses
    ''' one fixed fragment instead. The dealer clause then appends _dealerKey with its quotes
    ''' doubled.
    ''' </summary>
    Sub 기사_원터치콜잡기여부_저장하기(ByVal I_배달기사_원터치콜잡기 As Integer)

        Dim WQ_VALUE_ZENNENO_대리점_업소용_기사원터치여부 As String

        AppGlobals.GlobalState.OneTouchCallUpdateSql = StringTable.StringTable.GetResourceString(280426)
        If I_배달기사_원터치콜잡기 > 0 Then
            AppGlobals.GlobalState.OneTouchCallUpdateSql = AppGlobals.GlobalState.OneTouchCallUpdateSql & StringTable.StringTable.GetResourceString(280468) & I_배달기사_원터치콜잡기 & StringTable.StringTable.GetResourceString(280498)
            WQ_VALUE_ZENNENO_대리점_업소용_기사원터치여부 = I_배달기사_원터치콜잡기
        Else
            AppGlobals.GlobalState.OneTouchCallUpdateSql = AppGlobals.GlobalState.OneTouchCallUpdateSql & StringTable.StringTable.GetResourceString(280506)
            WQ_VALUE_ZENNENO_대리점_업소용_기사원터치여부 = StringTable.StringTable.GetResourceString(280540)
        End If


        AppGlobals.GlobalState.OneTouchCallUpdateSql = AppGlobals.GlobalState.OneTouchCallUpdateSql & StringTable.StringTable.GetResourceString(280546) & Replace(_dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(280582)


        ' When the update fails, the log entry and the push are skipped.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.OneTouchCallUpdateSql) = -1 Then
            Exit Sub
        End If

        ' Reached only when ExecuteSQL did not return -1. The log entry carries
        ' PreviousThirdButtonState and ChoicePanelState as strings with the dealer key, and the
        ' push afterwards receives the caller's original argument.
        App.Configuration.RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(280592), CStr(PreviousThirdButtonState), CStr(ChoicePanelState), _dealerKey, 0, StringTable.StringTable.GetResourceString(280616), "")

        기사_원터치콜잡기사용여부_PUSH(I_배달기사_원터치콜잡기)

    End Sub


    ''' <summary>
    ''' On Error Resume Next makes every failing statement, whether broker setup, polling or
    ''' publish, fall through to the next one. After configuring the broker it polls IsConnected up
    ''' to six times with a one-second sleep between checks, so it waits about six seconds at most.
    ''' It then publishes whether or not the client connected.
    ''' </summary>
    Sub 기사_원터치콜잡기사용여부_PUSH(ByVal I_설정 As Integer)
        Dim WQ_cmd_temp As String
        Dim WQ_strings As String
        Dim Thread_server_Sting As String
        Dim MyRDS As SqlClient.SqlDataReader = Nothing
        Dim MyODC As SqlClient.SqlConnection
        MyODC = New SqlClient.SqlConnection

        On Error Resume Next

        ' BaseAmount as text is the suffix of the publish topic and also goes into the payload.
        Thread_server_Sting = CStr(BaseAmount)

        Dim xx As Integer
        서버세팅_MQTT()


        For xx = 0 To 5
            If Mqtt.Bridge.MqttService.IsConnected() = True Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next

        Dim mmm9_now_DateTime As String
        ' The timestamp layout comes from a string-table format string, so the payload's date
        ' format is defined there.
        mmm9_now_DateTime = Format(Now(), StringTable.StringTable.GetResourceString(280640))
        WQ_cmd_temp = ""
        WQ_strings = ""
        WQ_cmd_temp = StringTable.StringTable.GetResourceString(280682) & Thread_server_Sting

        ' The payload is built as fragment, BaseAmount, fragment, timestamp, fragment, setting,
        ' fragment. A setting of 0 appears as "0".
        WQ_strings = StringTable.StringTable.GetResourceString(280704) & Thread_server_Sting & StringTable.StringTable.GetResourceString(280724) & mmm9_now_DateTime & StringTable.StringTable.GetResourceString(280736) & CStr(I_설정) & StringTable.StringTable.GetResourceString(280746)
        Mqtt.Bridge.MqttService.Publish(WQ_cmd_temp, WQ_strings)
        DataAccess2.ServerRegistry.Server01.CloseReader(MyODC, MyRDS)

    End Sub
    ''' <summary>
    ''' Points the status probe at the broker host and stores the trimmed Str(BaseAmount) in
    ''' HostNumber; the Trim is needed because Str prefixes positive numbers with a space. It sets
    ''' the port, two topics and two subscriptions built from BaseAmount. The client id ends with
    ''' the current Ticks, so each call yields a distinct id. Every push calls this, so StartClient
    ''' runs on every push.
    ''' </summary>
    Sub 서버세팅_MQTT()

        StatusMonitor.StatusProbe.ServerHost = AppGlobals.GlobalState.MqttBrokerHost

        AppGlobals.GlobalState.HostNumber = Trim(Str(BaseAmount))
        Mqtt.Bridge.MqttService.SetBrokerHost(AppGlobals.GlobalState.MqttBrokerHost)
        Mqtt.Bridge.MqttService.SetBrokerPort(StringTable.StringTable.GetResourceString(280758))
        Mqtt.Bridge.MqttService.SetFirstTopic(StringTable.StringTable.GetResourceString(280770) & CStr(BaseAmount))
        Mqtt.Bridge.MqttService.SubscribeTopic(StringTable.StringTable.GetResourceString(280792) & CStr(BaseAmount))
        Mqtt.Bridge.MqttService.SetSecondTopic(StringTable.StringTable.GetResourceString(280814) & CStr(BaseAmount) & StringTable.StringTable.GetResourceString(280836))
        Mqtt.Bridge.MqttService.SubscribeTopic(StringTable.StringTable.GetResourceString(280848) & CStr(BaseAmount) & StringTable.StringTable.GetResourceString(280870))
        Mqtt.Bridge.MqttService.SetClientId(StringTable.StringTable.GetResourceString(280882) & CStr(BaseAmount) & StringTable.StringTable.GetResourceString(280898) & CStr(DateTime.Now.Ticks))
        Mqtt.Bridge.MqttService.StartClient()
    End Sub


End Class
End Namespace
