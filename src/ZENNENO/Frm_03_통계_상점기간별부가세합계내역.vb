' Shows the charge and transaction rows of stores under one agency for a date range, and merges
' per-store fee and VAT-excluded deposit totals into them. 충전내역읽어오기 runs the main path. It checks
' the range, builds chargeSql, points Server13 at the store database through DBconnection_상점,
' polls the server, and binds chargeTable through chargeBinding to ChargeHistoryGrid. It then
' retries on Server01 when nothing came back, fills AgencyFeeGrid through
' 해당상점_본사_총판_지사_대리점_수수료구하기1 and loads the store list. StoreDataWorker repeats the polling and load
' in the background. currentAgency scopes every query, and readState carries load outcomes between
' steps.
Imports System.IO

Namespace ZENNENO
Public Class Frm_03_통계_상점기간별부가세합계내역
    Dim spareText1 As String = ""
    Dim spareText2 As String = ""
    Dim spareTable1 As DataTable
    Dim spareAdapter1 As SqlClient.SqlDataAdapter
    Dim spareTable2 As DataTable
    Dim spareAdapter2 As SqlClient.SqlDataAdapter
    Dim spareTable3 As DataTable
    Dim spareAdapter3 As SqlClient.SqlDataAdapter
    Dim spareTable4 As DataTable
    Dim spareAdapter4 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' previousAgency remembers the last combo selection so that choosing the same agency again
    ''' does nothing. currentAgency is the agency value placed into the 대리점코드 or 대리점명 filter of the
    ''' queries.
    ''' </summary>
    Dim previousAgency As String = ""
    Dim currentAgency As String = ""
    ''' <summary>
    ''' chargeBinding sits between chargeTable and ChargeHistoryGrid, so the store-name search can
    ''' filter rows in memory through its Filter property without another query.
    ''' </summary>
    Dim chargeBinding As New BindingSource

    Private Sub Frm_03_통계_상점기간별부가세합계내역_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both date boxes start on the same value, the first ten characters of the current
        ' timestamp, so the first load covers a single day.
        Dim 검색시작일자 As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        StartDateBox.Text = 검색시작일자
        EndDateBox.Text = 검색시작일자

        ' The agency defaults to the current database name; the combo may replace it later.
        currentAgency = AppGlobals.GlobalState.DatabaseName

        ' When FailedCount is 1 the user may pick another agency. The combo is filled from the
        ' administrator form's agency grid and preselected with the current agency. Otherwise the
        ' panel stays hidden and currentAgency keeps its load-time value.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            App.Configuration.RecordLoader.FillComboFromGrid(DefaultAgencyCombo, My.Forms.frm_0_0대리점관리자용.AgencyListGrid)
            DefaultAgencyCombo.Text = currentAgency

            AgencySelectPanel.Visible = True
        Else
            AgencySelectPanel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Background form of the load in 충전내역읽어오기. It needs chargeSql to have been built beforehand
    ''' and leaves binding the result to RunWorkerCompleted.
    ''' </summary>
    Private Sub StoreDataWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles StoreDataWorker.DoWork
        DBconnection_상점()

        Dim Temp As String = ""
        Dim 대기시간 As Integer

        ' Polls the server clock once a second, up to 16 tries, since the counter runs from 0
        ' through 15 before the loop ends. When the reply is the literal $$0$$, the seconds waited
        ' go into readState and polling stops; a match on the fourth try stores 3.
        Do
            AppGlobals.GlobalState.FullSql = "SELECT CONVERT(VARCHAR,GETDATE(),20)"
            Temp = DataAccess2.ServerRegistry.Server13.GetOneValue(AppGlobals.GlobalState.FullSql)
            If Temp = "$$0$$" Then
                readState = 대기시간
                Exit Do
            End If
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
            대기시간 += 1
        Loop Until 대기시간 > 15

        ' The query runs whether or not the polling matched. On failure the worker just ends and
        ' chargeTable keeps what it held.
        If Not DataAccess2.ServerRegistry.Server13.GetDatatable(chargeSql, chargeAdapter, chargeTable) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Points Server13 at the store database. The address string always ends in ",1433", while the
    ''' separate ServerPort argument becomes 5606 when PrimeModule.dll exists in the current
    ''' directory; SetServer receives both values.
    ''' </summary>
    Sub DBconnection_상점()
        AppGlobals.GlobalState.ServerPort = 1433
        AppGlobals.GlobalState.ServerAddress = ""

        Dim IP = ServerLauncher.ServerSetup.DatabaseHost()
        Dim Port = ","
        Dim PortNumber = "1433"

        AppGlobals.GlobalState.ServerAddress = IP & Port & PortNumber

        Dim CatalogName = "Hosting_Rt"
        Dim LoginID = "<DB_LOGIN_ID>"
        Dim PassWord = "<DB_PASSWORD>"
        Dim Options = ""
        ' The catalog info is the plain concatenation of the four parts, with no separator between
        ' them.
        AppGlobals.GlobalState.CatalogInfo = CatalogName & LoginID & PassWord & Options

        '고성능 DB서버 사용
        If File.Exists("PrimeModule.dll") Then AppGlobals.GlobalState.ServerPort = 5606
        ' The login for this call comes from the global DbUserId and DbPassword, not from the
        ' local values above.
        DataAccess2.ServerRegistry.Server13.SetServer(AppGlobals.GlobalState.ServerAddress, AppGlobals.GlobalState.CatalogInfo, AppGlobals.GlobalState.DbUserId, AppGlobals.GlobalState.DbPassword, _
                             AppGlobals.GlobalState.ServerPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub

    Private Sub StoreDataWorker_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles StoreDataWorker.RunWorkerCompleted
        ' Runs on the UI thread after DoWork, so this is where the grid first shows the worker's
        ' rows. The filter is cleared so that earlier search text no longer hides rows.
        chargeBinding.DataSource = chargeTable
        chargeBinding.Filter = ""

        ChargeHistoryGrid.DataSource = chargeBinding
        ' An empty result sets readState to -1, which 충전내역읽어오기 treats as the signal to retry on
        ' Server01.
        If ChargeHistoryGrid.RowCount > 0 Then
        Else
            ''  조회된 데이타가 없음
            readState = -1
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Applies the store-name search to rows already held in chargeBinding instead of querying
    ''' again. The waiting-time panel is shown only while the loading panel is hidden.
    ''' </summary>
    Public Sub 상점충전_검색내역_옮기기_XX()
        Dim Sort_String As String
        Dim filter_string As String

        ''  순서대로 검색..
        If WaitingPanel.Visible = True Then
        Else
            SearchTimePanel.Visible = True
        End If
        Application.DoEvents()

        ChargeHistoryGrid.VirtualMode = True
        ChargeHistoryGrid.SuspendLayout()

        ''  txt검색값 입력 받았으면 필터 실행..
        filter_string = ""

        Sort_String = ""

        If StoreSearchBox.Text.Trim = "" Then
            filter_string = ""
        ElseIf StoreSearchBox.Text.Trim <> "" Then
            ' Wraps [, ], * and % in brackets so they match literally in the DataView LIKE
            ' expression. Typing A%B gives the filter (상점명 LIKE '%A[%]B%').
            filter_string = "(상점명 LIKE '%" & System.Text.RegularExpressions.Regex.Replace(StoreSearchBox.Text.Trim, "[\[\]*%]", "[$0]") & "%')"
            Sort_String = "상점명 ASC"
        Else
        End If

        ' With an empty grid, nothing is formatted or filtered; resuming layout and hiding the
        ' time panel happen only in the branch below.
        If ChargeHistoryGrid.RowCount = 0 Then
        Else
            ' Column 2 is shown as a date and column 4 as a date and time, both centred.
            ChargeHistoryGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ChargeHistoryGrid.Columns(2).DefaultCellStyle.Format = "yyyy-MM-dd"
            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss"
            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            chargeBinding.Filter = filter_string

            ChargeHistoryGrid.DataSource = chargeBinding
            ChargeHistoryGrid.ResumeLayout()
            ChargeHistoryGrid.ClearSelection()

            SearchTimePanel.Visible = False
        End If
    End Sub

    Private Sub EmptyEventHandler(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' chargeSql is written by 충전내역읽어오기 and read by StoreDataWorker_DoWork, so the worker reruns
    ''' the last query that was built.
    ''' </summary>
    Dim chargeSql As String = ""
    Dim spareText3 As String = ""

    Dim chargeTable As DataTable

    Dim chargeAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' readState is 0 before a load and holds the polling wait in seconds once the server replies
    ''' with $$0$$. It is -1 when a load gave no rows and -2 when the Server01 retry failed.
    ''' </summary>
    Dim readState As Integer = 0
    ''' <summary>
    ''' lastSearchText holds the last text searched, so key releases that leave the text unchanged
    ''' do not reload.
    ''' </summary>
    Dim lastSearchText As String = ""
    Dim keyIdle As Boolean = False
    Dim typedText As String = ""
    Dim spareFlag As Boolean = False
    Dim spareText4 As String = ""
    Dim spareText5 As String = ""
    Dim spareTable5 As DataTable
    Dim spareAdapter5 As SqlClient.SqlDataAdapter
    Dim storeListTable As DataTable
    Dim storeListAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Each key press clears keyIdle and restarts KeyInputTimer from zero. KeyUp searches on
    ''' ordinary keys only when keyIdle is true.
    ''' </summary>
    Private Sub SearchInput_KeyDown(sender As Object, e As KeyEventArgs) Handles StoreSearchBox.KeyDown
        typedText = sender.Text
        keyIdle = False
        KeyInputTimer.Stop()
        KeyInputTimer.Start()
    End Sub

    Private Sub StoreSearchBox_KeyUp(sender As Object, e As KeyEventArgs) Handles StoreSearchBox.KeyUp
        ' ProcessKey arrives while an input method is still composing a character, so those
        ' releases are ignored until the character is committed.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        ' Enter always reloads, even with unchanged text. Other keys reload only when the box
        ' holds at least two characters, keyIdle is set and the trimmed text differs from
        ' lastSearchText.
        If e.KeyCode = Keys.Enter Then
            lastSearchText = StoreSearchBox.Text.Trim
            충전내역읽어오기(lastSearchText)
        ElseIf StoreSearchBox.Text.Length > 1 Then
            If keyIdle = True Or e.KeyCode = Keys.Enter Then
                If lastSearchText <> StoreSearchBox.Text.Trim Then
                    lastSearchText = StoreSearchBox.Text.Trim
                    충전내역읽어오기(lastSearchText)
                End If
            End If
        End If
    End Sub

    Private Sub RemarkSelectButton_Click(sender As Object, e As EventArgs) Handles RemarkSelectButton.Click
        If RemarkSelectPanel.Visible = True Then
            RemarkSelectPanel.Visible = False
        Else
            RemarkSelectPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the charge rows for currentAgency in the date range, optionally for one store name,
    ''' then fills in fee totals and the store list. On Error Resume Next means a failing statement,
    ''' such as CDate on unparsable box text, is skipped and execution continues with the next one.
    ''' </summary>
    Public Sub 충전내역읽어오기(ByVal S_상점명 As String)
        On Error Resume Next
        On Error Resume Next

        Dim 시작일자 As Date = CDate(StartDateBox.Text)
        Dim 종료일자 As Date = CDate(EndDateBox.Text)
        Dim 조회시작일 As String
        Dim 조회종료일 As String

        ' Ranges over 366 days bring up a warning and are cut to end one day after the start. A
        ' 400-day span becomes a 1-day span, while exactly 366 days passes unchanged.
        Dim Temp As Integer = DateDiff(DateInterval.Day, 시작일자, 종료일자)
        If Temp > 366 Then
            MsgBox("거래일자는 1년 까지만 조회 가능합니다!!" & vbCrLf & _
                   " 읽어오기 시간이 길어질 수 있습니다.", MsgBoxStyle.Critical)

            '1년 이상은 축소
            종료일자 = DateAdd("d", 1, 시작일자)
        End If

        조회시작일 = 시작일자
        조회종료일 = 시작일자
        ' The date strings 조회시작일 and 조회종료일 used in every query below come from BuildSuffixedPair,
        ' which receives the two dates.
        App.Configuration.RecordLoader.BuildSuffixedPair(시작일자, 종료일자, 조회시작일, 조회종료일)

        ' The query is built and run on Server13 only when RetryCount is 1. Otherwise readState
        ' keeps its earlier value and only the Server01 branch below can load rows.
        If AppSettings.Defaults.RetryCount = 1 Then

            WaitingPanel.Visible = True
            SearchTimePanel.Visible = False
            App.Configuration.RecordLoader.SetGridInternalProperty(ChargeHistoryGrid, True)
            ChargeHistoryGrid.VirtualMode = True
            Application.DoEvents()

            ' The store filter and date range are applied inside the derived table and again on
            ' the outer query. The LEFT JOINs keep view rows that have no matching ledger or
            ' partner row, leaving 비UID, 제휴점입금액 and 제휴점 null.
            Dim SQL As String
            SQL = "SELECT "
            SQL = SQL & "     v.상점명, v.후납구분, v.거래일자, v.거래처코드, v.거래처명,"
            SQL = SQL & " v.거래구분, v.취소유무, "
            SQL = SQL & "v.입금금액, v.부가세, 입금액부가세제외 = v.입금금액 - v.부가세,"
            SQL = SQL & "		v.출금금액, v.누계금액, v.상점단가, v.수수료1, v.수수료2, v.거래적요,  v.순번,"
            SQL = SQL & "		비UID = 거래원장.UID,"
            SQL = SQL & "		v.P_UID"
            SQL = SQL & ", 거래원장.제휴점입금액"
            SQL = SQL & ", 제휴점 = 가맹점.사업자명"
            SQL = SQL & " FROM (SELECT * FROM v_상점입출내역 "
            ' Single quotes are doubled so a name containing an apostrophe stays inside the SQL
            ' string literal.
            SQL = SQL & " WHERE 대리점코드 = '" & Replace(currentAgency, "'", "''") & "'"
            If S_상점명.Trim <> "" Then
                SQL = SQL & " AND 상점명 = '" & Replace(S_상점명, "'", "''") & "'"
            End If
            SQL = SQL & " AND 거래일자 >= '" & 조회시작일 & "' AND 거래일자 <= '" & 조회종료일 & "'"
            SQL = SQL & ") AS v "
            SQL = SQL & " LEFT JOIN 거래원장 ON v.P_UID = 거래원장.UID"
            SQL = SQL & " LEFT JOIN 가맹점 ON 가맹점.UID = 거래원장.제휴점UID"
            SQL = SQL & " WHERE v.거래일자 >= '" & 조회시작일 & "' AND v.거래일자 <= '" & 조회종료일 & "'"
            If S_상점명.Trim <> "" Then
                SQL = SQL & " AND v.상점명 = '" & Replace(S_상점명, "'", "''") & "'"
            End If
            ' Rows are sorted by date ascending and, within a date, by 순번 descending. The fee
            ' merge below writes totals into the first row of each store in this order.
            SQL = SQL & " ORDER BY v.거래일자,"
            SQL = SQL & " v.순번 DESC"
            ' Stored in chargeSql so that StoreDataWorker_DoWork and the Server01 retry below use
            ' the same query text.
            chargeSql = SQL
            readState = 0
            DBconnection_상점()

            '2. 비동기화로 데이타 읽어온다.
            Dim 서버응답 As String = ""
            Dim 대기시간 As Integer
            Dim 시간조회SQL As String

            ' Same polling as in StoreDataWorker_DoWork, but run on the UI thread with DoEvents
            ' keeping the form painted. If the marker never arrives, it holds the form for about
            ' 16 seconds.
            Do
                시간조회SQL = "SELECT CONVERT(VARCHAR,GETDATE(),20)"
                서버응답 = DataAccess2.ServerRegistry.Server13.GetOneValue(시간조회SQL)
                If 서버응답 = "$$0$$" Then
                    readState = 대기시간
                    Exit Do
                End If
                Threading.Thread.Sleep(1000)
                Application.DoEvents()
                대기시간 += 1
            Loop Until 대기시간 > 15

            ChargeHistoryGrid.SuspendLayout()

            ' A failed load is not handled here. chargeTable keeps its earlier contents or stays
            ' Nothing, and an empty grid then leads to the retry below.
            If Not DataAccess2.ServerRegistry.Server13.GetDatatable(chargeSql, chargeAdapter, chargeTable) Then
            End If

            chargeBinding.DataSource = chargeTable
            chargeBinding.Filter = ""

            ChargeHistoryGrid.DataSource = chargeBinding
            If ChargeHistoryGrid.RowCount > 0 Then
            Else
                ''  조회된 데이타가 없음
                readState = -1
            End If

            WaitingPanel.Visible = False
        Else
        End If

        ' Retries on Server01 with the same SQL whenever readState is negative, including a -1
        ' left by StoreDataWorker_RunWorkerCompleted.
        If readState < 0 Then
            If Not DataAccess2.ServerRegistry.Server01.GetDatatable(chargeSql, chargeAdapter, chargeTable) Then
                readState = -2
            Else
                readState = 0
            End If
            chargeBinding.DataSource = chargeTable
            chargeBinding.Filter = ""

            ChargeHistoryGrid.DataSource = chargeBinding
            Application.DoEvents()
        End If

        On Error Resume Next
        ' Formats columns by position, which follows the SELECT list order. On Error Resume Next
        ' makes an index that is out of range skip only that line.
        If ChargeHistoryGrid.RowCount > 0 Then
            ChargeHistoryGrid.Columns(1).DefaultCellStyle.Format = "yyyy-MM-dd"
            ChargeHistoryGrid.Columns(2).DefaultCellStyle.Format = "yyyy-MM-dd"
            ChargeHistoryGrid.Columns(3).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(5).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(6).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(7).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(8).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(9).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(10).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(11).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(12).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(13).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(14).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(15).DefaultCellStyle.Format = "#,##0"
            ChargeHistoryGrid.Columns(16).DefaultCellStyle.Format = "#,##0"

            ChargeHistoryGrid.Columns(0).Visible = False
            ChargeHistoryGrid.Columns(1).Width = 250

            ' The two UID columns are hidden by name, so they stay hidden wherever they sit.
            ChargeHistoryGrid.Columns("비UID").Visible = False
            ChargeHistoryGrid.Columns("P_UID").Visible = False
        End If
        ChargeHistoryGrid.ClearSelection()
        ' With no rows, layout resumes and the method ends here, skipping the fee totals and the
        ' store list.
        If ChargeHistoryGrid.RowCount > 0 Then
        Else
            ChargeHistoryGrid.ResumeLayout()
            Exit Sub
        End If

        ' The fee query is scoped by agency and date range; the empty S_본사명 is passed as the first
        ' argument.
        Dim S_본사명 As String = ""
        Dim s_대리점명 As String = currentAgency
        해당상점_본사_총판_지사_대리점_수수료구하기1(S_본사명, s_대리점명, 조회시작일, 조회종료일)

        ''  s_상점명은 지사 총판 본사의 수수료 구하는데 사용됨.

        If AgencyFeeGrid.RowCount > 0 Then
            ' For each aggregated store, the first charge row with the same trimmed store name
            ' receives that store's totals in 수수료1, 수수료2, 입금액부가세제외 and 출금금액, formatted with
            ' thousands separators. Later rows of the same store keep their own values, so a store
            ' with three rows shows its period totals on its earliest row only.
            For Each row As DataGridViewRow In AgencyFeeGrid.Rows
                If row.IsNewRow Then Continue For
                ' Appending "" turns an empty cell into an empty string before Trim.
                Dim 대행지불상점명 As String = Trim(row.Cells("대행지불상점명").Value & "")

                For Each row_2 As DataGridViewRow In ChargeHistoryGrid.Rows
                    If row_2.IsNewRow Then Continue For
                    Dim 상점명 As String = Trim(row_2.Cells("상점명").Value & "")

                    If 대행지불상점명 = 상점명 Then
                        row_2.Cells("수수료1").Value = Format(row.Cells("지사수수료").Value, "#,##0")
                        row_2.Cells("수수료2").Value = Format(row.Cells("대리점수수료").Value, "#,##0")
                        row_2.Cells("입금액부가세제외").Value = Format(row.Cells("입금금액부가세제외").Value, "#,##0")
                        row_2.Cells("출금금액").Value = Format(row.Cells("출금금액").Value, "#,##0")
                        Exit For
                    End If

                Next
            Next
        End If
        ChargeHistoryGrid.ResumeLayout()
        Application.DoEvents()

        ' The store list for the search grid covers every store of the agency with rows in the
        ' range, whatever the name filter. It holds one row per name, sorted alphabetically.
        Dim 상점목록SQL As String = ""

        상점목록SQL = "SELECT v.상점명 FROM v_상점입출내역 AS v "
        상점목록SQL = 상점목록SQL & " WHERE v.대리점코드 = '" & Replace(currentAgency, "'", "''") & "' AND v.거래일자 >= '" & 조회시작일 & "' AND v.거래일자 <= '" & 조회종료일 & "'"
        상점목록SQL = 상점목록SQL & " GROUP BY v.상점명 "
        상점목록SQL = 상점목록SQL & " ORDER BY v.상점명 "

        ' If the query fails, StoreSearchGrid keeps its previous data source.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(상점목록SQL, storeListAdapter, storeListTable) Then
        Else
            StoreSearchGrid.DataSource = storeListTable
        End If

        StoreSearchGrid.Columns(0).Width = 250
        StoreSearchGrid.ClearSelection()

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same setup as DBconnection_상점, but aimed at Server24 with ",5604" in the address. ServerPort
    ''' still starts at 1433 and becomes 5606 when PrimeModule.dll exists.
    ''' </summary>
    Sub DBconnection_통계()
        AppGlobals.GlobalState.ServerPort = 1433
        AppGlobals.GlobalState.ServerAddress = ""

        Dim IP = ServerLauncher.ServerSetup.DatabaseHost()
        Dim Port = ","
        Dim PortNumber = "5604"

        AppGlobals.GlobalState.ServerAddress = IP & Port & PortNumber

        Dim CatalogName = "Hosting_Rt"
        Dim LoginID = "<DB_LOGIN_ID>"
        Dim PassWord = "<DB_PASSWORD>"
        Dim Options = ""
        AppGlobals.GlobalState.CatalogInfo = CatalogName & LoginID & PassWord & Options

        '고성능 DB서버 사용
        If File.Exists("PrimeModule.dll") Then AppGlobals.GlobalState.ServerPort = 5606
        DataAccess2.ServerRegistry.Server24.SetServer(AppGlobals.GlobalState.ServerAddress, AppGlobals.GlobalState.CatalogInfo, AppGlobals.GlobalState.DbUserId, AppGlobals.GlobalState.DbPassword, _
                                    AppGlobals.GlobalState.ServerPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub

    ''' <summary>
    ''' Totals filled by 해당상점_본사_총판_지사_대리점_수수료구하기 from its one-row result. Both fee methods reset
    ''' them to zero first.
    ''' </summary>
    Dim depositExVat As Decimal = 0
    Dim branchFee As Decimal = 0
    Dim agencyFee As Decimal = 0
    Dim withdrawAmount As Decimal = 0
    Dim withdrawCount As Decimal = 0
    Dim agentAmount As Decimal = 0
    Dim feeTable As DataTable
    Dim feeAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Builds one row per store, with VAT-excluded deposits, the two fee sums, withdrawal sum and
    ''' count, and agent amounts. It covers view rows flagged 1 or 0 whose P_상점명 is a
    ''' terminal-client code of the agency, whose store name is not empty and whose date lies in the
    ''' range. The result reaches the merge loop in 충전내역읽어오기 through AgencyFeeGrid.
    ''' </summary>
    Public Sub 해당상점_본사_총판_지사_대리점_수수료구하기1(ByVal s_상점명 As String, ByVal s_대리점명 As String,
                                   ByVal 시작일자 As String, ByVal 종료일자 As String)

        depositExVat = 0
        branchFee = 0
        agencyFee = 0
        withdrawAmount = 0
        withdrawCount = 0
        agentAmount = 0

        '' 해당상점 총판수수료 구하기

        Dim SQLcommand As New System.Text.StringBuilder
        SQLcommand.AppendLine("Select v.대행지불상점명 ")
        ' ISNULL around each SUM makes a group whose values are all null yield 0, so the
        ' subtraction does not turn null.
        SQLcommand.AppendLine(", isnull(sum(v.입금금액),0)-isnull(sum(v.부가세),0) As 입금금액부가세제외 ")  '' 충전
        SQLcommand.AppendLine(", isnull(sum(v.수수료1),0) As 지사수수료 ")  '' 지사수수료
        SQLcommand.AppendLine(", isnull(sum(v.수수료2),0) As 대리점수수료 ") '' 대리점수수료
        SQLcommand.AppendLine(", isnull(sum(v.출금금액),0) As 출금금액 ")   '' 출금액
        ' COUNT of a column counts only non-null withdrawal amounts, so rows without a withdrawal
        ' are left out of the count.
        SQLcommand.AppendLine(", count(v.출금금액) As 출금건수 ")   '' 출금건수

        SQLcommand.AppendLine(", isnull(sum(v.매출액),0) - isnull(sum(v.수수료),0)  As 대행금액")  ''  대행금액

        SQLcommand.AppendLine(", isnull(sum(v.매출건수),0)  As 대행건수 ")
        SQLcommand.AppendLine(", isnull(sum(v.매출액),0) As 대행승인금액 ")
        SQLcommand.AppendLine(", isnull(sum(v.수수료),0) As 대행수수료 ")

        SQLcommand.AppendLine(" FROM ")
        SQLcommand.AppendLine("(Select 상점명 As 대행지불상점명, P_상점명, 거래일자, ")
        SQLcommand.AppendLine(" 입금금액, 부가세, 수수료1, 수수료2, 출금금액, ")
        SQLcommand.AppendLine(" 상점대행수수료 As 수수료, 매입단가 As 매출액, 매출건수 ")

        SQLcommand.AppendLine(" FROM v_상점입출내역_제휴점입금추가 ")  ''충전조회
        SQLcommand.AppendLine(" where makWa_out0_in1 = 1 ")

        SQLcommand.AppendLine(" UNION ALL ")  '''    상점 입출 조회
        SQLcommand.AppendLine(" Select 상점명 As 대행지불상점명, P_상점명, 거래일자, ")
        SQLcommand.AppendLine(" 입금금액, 부가세, 수수료1, 수수료2, 출금금액, ")
        SQLcommand.AppendLine(" 상점대행수수료 As 수수료, 매입단가 As 매출액, 매출건수 ")

        SQLcommand.AppendLine(" FROM v_상점입출내역_제휴점입금추가 ")  ''입출금조회
        SQLcommand.AppendLine(" where makWa_out0_in1 = 0 ")
        SQLcommand.AppendLine(")  As v ")

        ' The agency value has its quotes doubled before it enters the subquery on 단말거래처.
        SQLcommand.AppendLine(" where v.P_상점명 In (Select d.업체코드 from 단말거래처 as d where d.대리점코드 = '" & Replace(s_대리점명, "'", "''") & "')")  ''매출내역 상점 필터
        SQLcommand.AppendLine(" and isnull(v.대행지불상점명, '') <> '' ")
        SQLcommand.AppendLine(" and v.거래일자 >= '" & 시작일자 & "' and v.거래일자 <= '" & 종료일자 & "' ")
        SQLcommand.AppendLine(" Group By v.대행지불상점명 ")
        SQLcommand.AppendLine(" Order By v.대행지불상점명 ")

        Dim S_SQL As String = SQLcommand.ToString

        ' On failure AgencyFeeGrid is cleared.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(SQLcommand.ToString, feeAdapter, feeTable) Then
            AgencyFeeGrid.DataSource = Nothing
            Exit Sub
        End If

        AgencyFeeGrid.DataSource = feeTable

    End Sub

    Public Sub 해당상점_본사_총판_지사_대리점_수수료구하기(ByVal s_상점명 As String, ByVal s_대리점명 As String,
                                   ByVal 시작일자 As String, ByVal 종료일자 As String)

        depositExVat = 0
        branchFee = 0
        agencyFee = 0
        withdrawAmount = 0
        withdrawCount = 0
        agentAmount = 0

        '' 해당상점 총판수수료 구하기
        DBconnection_통계()

        Dim SQLcommand As New System.Text.StringBuilder
        SQLcommand.AppendLine("Declare @대행지불상점명 VarChar(50) ")
        SQLcommand.AppendLine(" Set @대행지불상점명 = '' ")

        SQLcommand.AppendLine(" Select ")
        SQLcommand.AppendLine(" @대행지불상점명 = 대행지불상점명 ")
        SQLcommand.AppendLine(" FROM 대리점_대행지불상점_충전수수료input ")
        SQLcommand.AppendLine(" WHERE 1 = 1 ")

        SQLcommand.AppendLine(" AND 거래일자 >= '" & 시작일자 & "' AND 거래일자 <= '" & 종료일자 & "' ")
        SQLcommand.AppendLine(" And 대행지불상점명 = '" & s_상점명.Replace("'", "''") & "'")
        SQLcommand.AppendLine(" And 대리점명 = '" & s_대리점명.Replace("'", "''") & "'")
        SQLcommand.AppendLine(" Order By 거래일자 DESC ")

        SQLcommand.AppendLine(" Select isnull(sum(v.입금금액),0)-isnull(sum(v.부가세),0) As 입금금액부가세제외 ")

        SQLcommand.AppendLine(" , isnull(sum(v.수수료1),0) As 지사수수료 ")  '수수료1 : 제휴수수료1 이다.
        SQLcommand.AppendLine(" , isnull(sum(v.수수료2),0) As 대리점수수료 ")  '수수료2 : 제휴수수료2 이다.
        SQLcommand.AppendLine(" , isnull(sum(v.출금금액),0) As 출금금액 ")
        SQLcommand.AppendLine(" , count(v.출금금액) As 출금건수 ")   '' 출금건수
        SQLcommand.AppendLine(" , isnull(sum(v.매출액),0) - isnull(sum(v.수수료),0)  As 대행금액")  ''  대행금액

        SQLcommand.AppendLine(" From (Select *, 상점대행수수료 As 수수료, 매입단가 As 매출액 from v_상점입출내역_제휴점입금추가 WHERE makWa_out0_in1 = 1 ")  '' 매출조회
        SQLcommand.AppendLine(" AND 거래일자 >= '" & 시작일자 & "' AND 거래일자 <= '" & 종료일자 & "' ")
        SQLcommand.AppendLine(" AND 상점명 = '" & s_상점명.Replace("'", "''") & "' ")  ''매출내역 상점 필터
        SQLcommand.AppendLine(" AND 대리점명 = '" & s_대리점명.Replace("'", "''") & "' ")

        SQLcommand.AppendLine(" And 거래상대_거래원장테이블명 = '대리점_대행지불상점_충전수수료input' ")
        SQLcommand.AppendLine(" AND P_상점명 = @대행지불상점명 ")  ''매출내역 상점 필터

        SQLcommand.AppendLine(" UNION ALL ")  '''    상점 입출 조회
        SQLcommand.AppendLine(" Select *, 상점대행수수료 As 수수료, 매입단가 As 매출액 ")
        SQLcommand.AppendLine(" FROM v_상점입출내역_제휴점입금추가 ")  ''입출금조회
        SQLcommand.AppendLine(" WHERE makWa_out0_in1 = 0 ")

        SQLcommand.AppendLine(" AND 상점명 = @대행지불상점명 ")  ''매출내역 상점 필터
        ' NOT LIKE with a trailing % drops rows whose memo begins with the given text.
        SQLcommand.AppendLine(" AND 거래적요 NOT LIKE '지점수수료입금%' ")
        SQLcommand.AppendLine(" AND 거래상대_거래원장테이블명 = '대리점_대행지불상점_충전수수료input' ")

        SQLcommand.AppendLine(" AND 사업자명 <> '본사' ")
        SQLcommand.AppendLine(" AND P_거래적요 NOT LIKE '대행료%' ")

        SQLcommand.AppendLine(")  As v ")

        ' GetReader fills conn and reader. Finally passes both to CloseReader even when reading
        ' throws, and the catch only shows the message, leaving the fields at the values set so
        ' far.
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Dim conn As New SqlClient.SqlConnection
        Dim temp As String = SQLcommand.ToString
        Try
            DataAccess2.ServerRegistry.Server01.GetReader(conn, SQLcommand.ToString, reader)
            If Not reader Is Nothing Then
                ' Only the first row is read, and an aggregate SELECT without GROUP BY returns
                ' exactly one. Each column is converted only when it is not null, so a null leaves
                ' its field at 0.
                If reader.Read Then
                    If Not IsDBNull(reader("입금금액부가세제외")) Then depositExVat = Convert.ToDecimal(reader("입금금액부가세제외"))
                    If Not IsDBNull(reader("지사수수료")) Then branchFee = Convert.ToDecimal(reader("지사수수료"))
                    If Not IsDBNull(reader("대리점수수료")) Then agencyFee = Convert.ToDecimal(reader("대리점수수료"))
                    If Not IsDBNull(reader("출금금액")) Then withdrawAmount = Convert.ToDecimal(reader("출금금액"))
                    If Not IsDBNull(reader("출금건수")) Then withdrawCount = Convert.ToDecimal(reader("출금건수"))

                    If Not IsDBNull(reader("대행금액")) Then agentAmount = Convert.ToDecimal(reader("대행금액"))
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("프로그램 실행후 다시 시도해 보세요. 오류2" & ex.Message)
        Finally
            DataAccess2.ServerRegistry.Server01.CloseReader(conn, reader)
        End Try

    End Sub

    Private Sub StoreSearchBox_TextChanged(sender As Object, e As EventArgs) Handles StoreSearchBox.TextChanged
    End Sub


    Private Sub StoreSearchGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles StoreSearchGrid.CellContentClick
    End Sub

    Private Sub StoreSearchGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) _
        Handles StoreSearchGrid.CellMouseUp
        ' Clicks on the column header or row header give negative indexes and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' The clicked row's first column fills the search box, and the charge list reloads for
        ' that store alone.
        StoreSearchBox.Text = StoreSearchGrid.Rows(e.RowIndex).Cells(0).Value.ToString.Trim

        충전내역읽어오기(StoreSearchBox.Text)
    End Sub


    Private Sub StartDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected
    End Sub

    Private Sub StartDateBox_Click(sender As Object, e As EventArgs) Handles StartDateBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "0000-00-00")
    End Sub

    Private Sub EndDateBox_Click(sender As Object, e As EventArgs) Handles EndDateBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "0000-00-00")
    End Sub


    Private Sub ViewHistoryButton_Click(sender As Object, e As EventArgs) Handles ViewHistoryButton.Click
        ' Loads every store of the agency for the range, with the waiting-time panel shown during
        ' the load.
        SearchTimePanel.Visible = True
        충전내역읽어오기("")
        SearchTimePanel.Visible = False

    End Sub

    Private Sub StoreHistoryButton_Click(sender As Object, e As EventArgs) Handles StoreHistoryButton.Click
        ' Writes the charge grid to a fixed file name in the application directory.
        App.Configuration.RecordLoader.PrintGridToPdf(ChargeHistoryGrid,
                               My.Application.Info.DirectoryPath & "\" & "상점충전내역Print.pdf", True)
    End Sub

    ''' <summary>
    ''' Changing the agency only updates currentAgency; the rows already shown stay until the next
    ''' load.
    ''' </summary>
    Private Sub DefaultAgencyCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DefaultAgencyCombo.SelectedIndexChanged
        Dim selected_지사소속상점 As String = DefaultAgencyCombo.Text

        ' Choosing the same agency again is ignored.
        If selected_지사소속상점 = previousAgency Then Exit Sub
        previousAgency = selected_지사소속상점

        currentAgency = selected_지사소속상점
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()

    End Sub
End Class
End Namespace
