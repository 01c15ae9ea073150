' The code totals per-row amounts for the day before a clicked summary row, saves a set of
' checkbox-driven options as one update statement and announces it over MQTT, and switches a view
' mode on or off with a logged, pushed update. A click on DealerGrid builds a query from that
' row's date and runs it. The result is bound to GetDealerGrid5, and each of its rows is parsed
' into GetDetailGrid. The save and the view toggle pick their target the same way: GetActiveCheck,
' ReportBuilder.FailedCount and ItemName decide between ItemName and GlobalState.DatabaseName.
' 기사_전체기사콜보기 keeps its statement in the shared GlobalState.g_sql, which the failure messages also
' display.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Passed with _dataAdapter6 to GetDatatable on every qualifying click and then bound to
  ''' GetDealerGrid5, so that grid shows the most recent query result.
  ''' </summary>
  Private _resultTable3 As DataTable
  Private _dataAdapter6 As SqlDataAdapter

#Region "btn"


  ''' <summary>
  ''' Runs a query for the clicked DealerGrid row, then copies only the GetDealerGrid5 rows whose
  ''' extracted fields match DatabaseName into GetDetailGrid. The copied rows are packed at the top
  ''' and the grid is trimmed to fit.
  ''' </summary>
  Private Sub HandleCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)


    ' A negative index means the header row or header column was clicked, so there is no data cell
    ' to read.
    If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

    ' Rows whose column 3 text lacks resource 776790 run no query; the detail grid is emptied so
    ' it doesn't keep showing a previous row's figures.
    If DealerGrid.Rows(e.RowIndex).Cells(3).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(776790)) < 0 Then
      GetDetailGrid.DataSource = Nothing
      GetDetailGrid.Rows.Clear()
      Exit Sub
    End If


    '선택한막대에 대한 정보
    Dim I_날자 As Date = CDate(Mid(DealerGrid.Rows(e.RowIndex).Cells(0).Value.ToString & StringTable.StringTable.GetResourceString(776810), 1, 10))


    ' I_날자 is the first ten characters of column 0, after a resource suffix is appended, read as a
    ' date. START_day is that date moved back by one unit of the DateAdd interval in resource
    ' 776830 and formatted with resource 776836.
    Dim START_day As String = Format(DateAdd(StringTable.StringTable.GetResourceString(776830), -1, I_날자), StringTable.StringTable.GetResourceString(776836))


    '금액집계
    Dim MsSql As String = StringTable.StringTable.GetResourceString(776860)

    MsSql &= StringTable.StringTable.GetResourceString(776900)
    ' START_day is spliced into the query text in two places, so both conditions use the same
    ' shifted date.
    MsSql = MsSql & StringTable.StringTable.GetResourceString(776984) & START_day & StringTable.StringTable.GetResourceString(777020) & START_day & StringTable.StringTable.GetResourceString(777058)
    MsSql &= StringTable.StringTable.GetResourceString(777084)
    MsSql &= StringTable.StringTable.GetResourceString(777124)
    MsSql &= StringTable.StringTable.GetResourceString(777176)
    MsSql &= StringTable.StringTable.GetResourceString(777262)
    MsSql &= StringTable.StringTable.GetResourceString(777330)
    MsSql = MsSql & StringTable.StringTable.GetResourceString(777398) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(777440)
    MsSql &= StringTable.StringTable.GetResourceString(777452)


    ' On success _resultTable3 holds the rows, and the binding on the next line gives
    ' GetDealerGrid5 its RowCount.
    DataAccess2.ServerRegistry.Database.GetDatatable(MsSql, _dataAdapter6, _resultTable3)

    GetDealerGrid5.DataSource = _resultTable3

    Dim result1 As Integer = 0
    Dim result2 As Integer = 0

    ' With no rows the detail grid is set to zero rows and the method ends before the final trim.
    If GetDealerGrid5.RowCount > 0 Then

      '그리드 초기화
      GetDetailGrid.RowCount = GetDealerGrid5.RowCount

      ' The detail grid was first sized to GetDealerGrid5.RowCount. Because result2 never exceeds
      ' iii, Rows(result2) always exists during the loop.
      For iii As Integer = 0 To GetDealerGrid5.RowCount - 1
        '기사 1명씩 실행

        Dim user_ID_SING As String = GetDealerGrid5.Rows(iii).Cells(0).Value.ToString.Trim
        ' Every field is pulled from the single column 0 text of the row; only the resource key
        ' passed to ExtractBetween changes.
        Dim user_name_SING As String = CStr(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777494)))
        Dim user_BUSAN_SING As String = CStr(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777506)))

        Dim user_발판 As String = CStr(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777516)))
        Dim user_발판_심야 As String = CStr(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777532)))

        Dim 발판비_계산_콜 As Integer = 0
        Dim 발판비_계산_심야할증 As Integer = 0

        Dim 계산 As Boolean = False


        ' The two amounts are checked on their own, so a row counts if either field equals
        ' DatabaseName. For example, a row with 3000 and 1000 where only 발판_심야 matches writes
        ' SUM_발판비 = 0 + 1000 = 1000.
        If user_발판 = AppGlobals.GlobalState.DatabaseName Then
          발판비_계산_콜 = CInt(Fix(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777548))))
          계산 = True
        End If
        If user_발판_심야 = AppGlobals.GlobalState.DatabaseName Then
          발판비_계산_심야할증 = CInt(Fix(ScriptTools.Helpers.ExtractBetween(user_ID_SING, StringTable.StringTable.GetResourceString(777572))))
          계산 = True
        End If

        ' Rows where neither field matched are skipped and take no slot in GetDetailGrid.
        If 계산 = True Then

          Dim SUM_발판비 As Integer = 0
          SUM_발판비 = 발판비_계산_콜 + 발판비_계산_심야할증

          ' result1 adds up SUM_발판비 over every written row.
          result1 += SUM_발판비

          ' Writing at result2 rather than iii keeps the matched rows contiguous with no blank
          ' rows between them.
          GetDetailGrid.Rows(result2).Cells(0).Value = START_day
          GetDetailGrid.Rows(result2).Cells(1).Value = StringTable.StringTable.GetResourceString(777596)
          GetDetailGrid.Rows(result2).Cells(2).Value = SUM_발판비
          GetDetailGrid.Rows(result2).Cells(3).Value = user_name_SING
          GetDetailGrid.Rows(result2).Cells(4).Value = user_BUSAN_SING

          result2 += 1

        End If

      Next


    Else

      GetDetailGrid.RowCount = 0
      Exit Sub

    End If


    ' Drops the unused slots left from the pre-sizing. For example, 5 query rows with 2 matches go
    ' from 5 grid rows down to 2.
    GetDetailGrid.RowCount = result2 '실제 계산된 row만 추가
    GetDetailGrid.ClearSelection()


  End Sub
#End Region
#Region "기사별콜리스트"
  ''' <summary>
  ''' g_선택한_기사번호 is a global, so it is set before the modal dialog opens and holds DatabaseName
  ''' while the dialog runs.
  ''' </summary>
  Private Sub OpenSettingsDialog(sender As Object, e As EventArgs)

    AppGlobals.GlobalState.g_선택한_기사번호 = AppGlobals.GlobalState.DatabaseName
    GetButtonPanel4.Visible = False

    My.Forms.기사콜리스트.ShowDialog()

  End Sub
  Private Sub HandleLoadNoOp(sender As Object, e As EventArgs)



  End Sub
#End Region

#Region "기사콜현황"
  Private Sub HandleBlankEvent(sender As Object, e As EventArgs)

  End Sub
#End Region



#Region "설정"


  ''' <summary>
  ''' When GetActiveCheck becomes checked, the user must confirm; any answer but Yes puts it back to
  ''' unchecked. If this is wired to the change event, that reset re-enters with Checked False and
  ''' skips the prompt.
  ''' </summary>
  Private Sub ConfirmToggleOff(sender As Object, e As EventArgs)

    If GetActiveCheck.Checked = True Then

      If MsgBox(StringTable.StringTable.GetResourceString(777604), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

      Else
        GetActiveCheck.Checked = False

      End If

    End If

  End Sub


  ''' <summary>
  ''' After confirmation, builds one statement from the checkbox states in a fixed order. It runs
  ''' against the target chosen by GetActiveCheck and ReportBuilder; on success it publishes an MQTT
  ''' notice and runs one more fixed statement.
  ''' </summary>
  Private Sub SaveDispatchSettings(sender As Object, e As EventArgs)

    If MsgBox(StringTable.StringTable.GetResourceString(777688), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

    '-------------------------------------------------------
    '셋팅
    '-------------------------------------------------------

    Dim sql As String = ""
    Dim sqlComma As String = ""

    Dim userIdText As String = AppGlobals.GlobalState.DatabaseName

    Dim sqlA As String = ""


    ' GetEnabledCheckBox2 is applied second and wins. Both checked gives _mode 10 and _useFlag 0.
    ' Only GetVisibleCheckBox checked gives _mode 0 and _useFlag 1. Neither checked gives 0 and 0.
    If GetVisibleCheckBox.Checked = True Then
      _mode = 0
      _useFlag = 1
    Else
      _useFlag = 0
    End If


    If GetEnabledCheckBox2.Checked = True Then
      _mode = 10
      _useFlag = 0
    Else
      _mode = 0

    End If

    ' Every Role value, 2, 3 or any other, takes _searchText from GetDealerComboBox.Text.
    Select Case AppGlobals.GlobalState.Role
      Case 2
        _searchText = GetDealerComboBox.Text
      Case 3
        _searchText = GetDealerComboBox.Text
      Case Else
        _searchText = GetDealerComboBox.Text

    End Select

    sql = sql & StringTable.StringTable.GetResourceString(777868) & _mode & StringTable.StringTable.GetResourceString(777900)
    ' Single quotes are doubled so the combo text stays inside its quoted literal in the
    ' statement.
    sql = sql & StringTable.StringTable.GetResourceString(777910) & _searchText.Replace("'", "''") & StringTable.StringTable.GetResourceString(777938)
    sql = sql & StringTable.StringTable.GetResourceString(777948) & _useFlag & StringTable.StringTable.GetResourceString(777974)
    ' From here on, each option group is prefixed with sqlComma, and sqlComma is reassigned after
    ' each group.
    sqlComma = StringTable.StringTable.GetResourceString(777984)

    sqlA = sqlA & StringTable.StringTable.GetResourceString(777994) & _mode & _searchText & _useFlag

    Dim P_C1000 As Integer = 0
    ' Each checkbox maps to 1 or 0 for the numeric options, or to one of two resource strings for
    ' the text options, before it is spliced in.
    If GetReportCheckBox.Checked = True Then
      P_C1000 = 1
    Else
      P_C1000 = 0
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778004) & P_C1000 & StringTable.StringTable.GetResourceString(778036)
    sqlComma = StringTable.StringTable.GetResourceString(778046)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778056) & P_C1000

    Dim P_Ctax As Integer = 0
    If GetShippingCheckBox.Checked = True Then
      P_Ctax = 1
    Else
      P_Ctax = 0
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778066) & P_Ctax & StringTable.StringTable.GetResourceString(778104)
    sqlComma = StringTable.StringTable.GetResourceString(778114)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778124) & P_Ctax


    Dim P_BTFEE As String = ""
    If GetExportCheckBox3.Checked = True Then
      P_BTFEE = StringTable.StringTable.GetResourceString(778134)
    Else
      P_BTFEE = StringTable.StringTable.GetResourceString(778156)
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778178) & P_BTFEE & StringTable.StringTable.GetResourceString(778204)
    sqlComma = StringTable.StringTable.GetResourceString(778214)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778224) & P_BTFEE

    Dim P_Contract As String = ""
    If GetContractCheckBox.Checked = True Then
      P_Contract = StringTable.StringTable.GetResourceString(778234)
    Else
      P_Contract = StringTable.StringTable.GetResourceString(778240)
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778246) & P_Contract & StringTable.StringTable.GetResourceString(778280)
    sqlComma = StringTable.StringTable.GetResourceString(778290)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778300) & P_Contract

    Dim P_Return As String = ""
    If GetReturnCheckBox.Checked = True Then
      P_Return = StringTable.StringTable.GetResourceString(778310)
    Else
      P_Return = StringTable.StringTable.GetResourceString(778316)
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778322) & P_Return & StringTable.StringTable.GetResourceString(778354)
    sqlComma = StringTable.StringTable.GetResourceString(778364)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778374) & P_Return

    Dim P_Tax As String = ""
    If GetTaxCheckBox2.Checked = True Then
      P_Tax = StringTable.StringTable.GetResourceString(778384)
    Else
      P_Tax = StringTable.StringTable.GetResourceString(778390)
    End If
    sql = sql & sqlComma & StringTable.StringTable.GetResourceString(778396) & P_Tax & StringTable.StringTable.GetResourceString(778444)
    sqlComma = StringTable.StringTable.GetResourceString(778454)
    sqlA = sqlA & StringTable.StringTable.GetResourceString(778464) & P_Tax


    If sqlComma = "" Then Exit Sub

    '동작
    Dim sql_QQQ As String = ""

    ' Same target rule as 기사_전체기사콜보기: the ItemName branch applies only when GetActiveCheck is
    ' checked and FailedCount is exactly 1. Otherwise DatabaseName is used.
    If GetActiveCheck.Checked = True Then

      If App.DataAccess.ReportBuilder.FailedCount = 1 Then
        sql_QQQ = StringTable.StringTable.GetResourceString(778474)
        sql_QQQ &= sql
        sql_QQQ = sql_QQQ & StringTable.StringTable.GetResourceString(778514) & App.DataAccess.ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(778670)
      Else
        sql_QQQ = StringTable.StringTable.GetResourceString(778720)
        sql_QQQ &= sql
        sql_QQQ = sql_QQQ & StringTable.StringTable.GetResourceString(778760) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(778796)
      End If

    Else
      sql_QQQ = StringTable.StringTable.GetResourceString(778804)
      sql_QQQ &= sql
      sql_QQQ = sql_QQQ & StringTable.StringTable.GetResourceString(778844) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(778880)
    End If

    ' Only a return of -1 counts as failure. Any other value publishes on a topic built from
    ' resource 778888 and BranchCode, with the current time in the message.
    If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql_QQQ) <> -1 Then

      Dim topic As String = StringTable.StringTable.GetResourceString(778888) & AppGlobals.GlobalState.BranchCode
      Dim message As String = ""
      Dim nowText As String = CStr(Now)
      message = StringTable.StringTable.GetResourceString(778910) & AppGlobals.GlobalState.BranchCode & StringTable.StringTable.GetResourceString(778936) & nowText & StringTable.StringTable.GetResourceString(778970)
      Mqtt.Bridge.MqttService.Publish(topic, message)
      DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(778982))

    Else

      MsgBox(StringTable.StringTable.GetResourceString(779144) & AppGlobals.GlobalState.g_sql & StringTable.StringTable.GetResourceString(779184), MsgBoxStyle.Critical)

    End If

  End Sub


  ''' <summary>
  ''' With GetActiveCheck cleared, later saves and view toggles take the DatabaseName branch.
  ''' </summary>
  Private Sub HideAndUncheck(sender As Object, e As EventArgs)

    GetToolbarPanel.Visible = False
    GetActiveCheck.Checked = False

  End Sub

  ''' <summary>
  ''' Runs after the box changes. On Yes the new state is kept, g_refreshYn is set to 1 or 0 to
  ''' match, and 기사_전체기사콜보기 applies it. On No both the box and g_refreshYn are put back to the
  ''' previous state.
  ''' </summary>
  Private Sub ToggleAllArticleCalls(sender As Object, e As EventArgs)

    If CheckBoxFifteen.Checked = True Then

      If MsgBox(StringTable.StringTable.GetResourceString(779260), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        CheckBoxFifteen.Checked = True
        AppGlobals.GlobalState.g_refreshYn = 1


        기사_전체기사콜보기(1)

      Else
        CheckBoxFifteen.Checked = False
        AppGlobals.GlobalState.g_refreshYn = 0


      End If
    Else

      If MsgBox(StringTable.StringTable.GetResourceString(779430), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        CheckBoxFifteen.Checked = False
        AppGlobals.GlobalState.g_refreshYn = 0

        기사_전체기사콜보기(0)


      Else
        CheckBoxFifteen.Checked = True
        AppGlobals.GlobalState.g_refreshYn = 1


      End If


    End If

  End Sub
  ''' <summary>
  ''' Builds the statement in GlobalState.g_sql in three parts: a fixed head, an on or off clause,
  ''' then a target clause. It executes that statement, writes a log entry and calls the push. Only
  ''' I_설정 = 1 takes the on branch; 0, 2 or any other value takes the off branch.
  ''' </summary>
  Public Sub 기사_전체기사콜보기(I_설정 As Integer)

    AppGlobals.GlobalState.g_sql = StringTable.StringTable.GetResourceString(779568)

    Dim txt As String
    Dim txt_DATE As String
    Dim G_hosik As Long
    Dim G_hosicalculate As String

    If I_설정 = 1 Then
      AppGlobals.GlobalState.g_sql &= StringTable.StringTable.GetResourceString(779610)
      txt_DATE = StringTable.StringTable.GetResourceString(779650)
    Else
      AppGlobals.GlobalState.g_sql &= StringTable.StringTable.GetResourceString(779656)
      txt_DATE = StringTable.StringTable.GetResourceString(779694)
    End If

    ' txt is filled only on the ItemName branch; otherwise the log entry gets an empty string.
    txt = ""


    If GetActiveCheck.Checked = True Then

      If App.DataAccess.ReportBuilder.FailedCount = 1 Then
        AppGlobals.GlobalState.g_sql = AppGlobals.GlobalState.g_sql & StringTable.StringTable.GetResourceString(779700) & App.DataAccess.ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(779860)
        txt = StringTable.StringTable.GetResourceString(779912) & App.DataAccess.ReportBuilder.ItemName & StringTable.StringTable.GetResourceString(779924)
      Else
        AppGlobals.GlobalState.g_sql = AppGlobals.GlobalState.g_sql & StringTable.StringTable.GetResourceString(779956) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(779992)
      End If

    Else

      AppGlobals.GlobalState.g_sql = AppGlobals.GlobalState.g_sql & StringTable.StringTable.GetResourceString(780002) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(780038)

    End If

    ' Only -1 counts as failure; then the log and the push are skipped.
    If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.g_sql) = -1 Then
      MsgBox(StringTable.StringTable.GetResourceString(779144) & AppGlobals.GlobalState.g_sql & StringTable.StringTable.GetResourceString(779184), MsgBoxStyle.Critical)
      Exit Sub
    End If

    ' txt_DATE holds the on or off resource text and goes into the log twice: on its own as
    ' userid2, and after resource 780068 as userid3.
    Dim userid As String = StringTable.StringTable.GetResourceString(780048)
    Dim userid2 As String = txt_DATE
    Dim userid3 As String = StringTable.StringTable.GetResourceString(780068) & txt_DATE
    Dim userid4 As String = AppGlobals.GlobalState.DatabaseName
    ' G_hosik is always 0 and G_hosicalculate a fixed resource string, so only the mode, target
    ' and txt vary between log entries.
    G_hosik = 0
    G_hosicalculate = StringTable.StringTable.GetResourceString(780082)


    App.Configuration.RecordLoader.InsertLogEntryWithPrefix(userid, userid2, userid3, userid4, G_hosik, G_hosicalculate, txt)

    기사_전체콜현황보기PUSH(I_설정)

  End Sub


#End Region


End Class
End Namespace
