' Loads one branch's driver rows for a date range into ChargeHistoryGrid through the shared
' BindingSource, fills a tick list of selectable rows, and loads grouped member sums into
' DriverSearchGrid. After loading, the text boxes, the tick list and a DriverSearchGrid row click
' narrow ChargeHistoryGrid by rewriting BiS2_dbg기사충전내역.Filter, so most searches run on rows
' already in memory. The exception is 기사읽기_검색, which re-runs the query text that 충전내역읽어오기 saved in
' strSearch_x_g_채널. For that reason a load must come before a row click returns the same rows. Two
' routines write the filter: 기사충전_검색내역_옮기기 joins its terms with OR, and the debounced
' TMRFILTER_TICK joins them with AND, so whichever runs last decides what is shown.
Imports System.Text
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports AppSettings
Imports DataAccess2
Imports DatePicking

Namespace ZENNENO
Public Class Frm_00_통계_기사_입출상세내역
    ''' <summary>
    ''' Query text for driver rows built by 충전내역읽어오기. It is re-run by the Server01 fallback in that
    ''' method and by 기사읽기_검색.
    ''' </summary>
    Dim strSearch_x_g_채널 As String = ""
    Dim strSearch_x_g_채널_한방향 As String = ""
    Dim dtb_x_g_채널 As System.Data.DataTable
    Dim dta_x_g_채널 As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Table of grouped member sums from the summary query. It is bound to DriverSearchGrid only
    ''' when its fill succeeds.
    ''' </summary>
    Dim DtaSource_dbg기사충전내역 As DataTable
    Dim DaBase_dbg기사충전내역 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The single BindingSource between the driver table and ChargeHistoryGrid. Every filter
    ''' routine in the form writes its Filter, and Dgb_Format recreates it if it is Nothing.
    ''' </summary>
    Dim BiS2_dbg기사충전내역 As New System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Status code shown in LoadProgressLabel: the poll attempt that matched, -1 when no rows were
    ''' bound, -2 when the Server01 fallback fill failed, and 0 after a successful fallback.
    ''' </summary>
    Dim Progress_dbg기사충전내역 As Integer = 0
    ''' <summary>
    ''' Driver rows filled by Server12 or Server01, depending on which path loaded them. They are
    ''' shared by the load, the fallback and 기사읽기_검색.
    ''' </summary>
    Dim SqlDt_dbg기사적요선택 As DataTable
    Dim SqlDa_dbg기사적요선택 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Last branch text accepted from BranchComboBox, so choosing the same branch again changes
    ''' nothing.
    ''' </summary>
    Dim sel_지사명_전 As String = ""
    ''' <summary>
    ''' Last DriverSearchBox text that was searched. KeyUp uses it to skip a search for unchanged
    ''' text.
    ''' </summary>
    Dim str_기사_기사_검색_후 As String = ""
    ''' <summary>
    ''' Cleared on every key press in either search box. KeyUp runs a search while typing only when
    ''' this is True.
    ''' </summary>
    Dim k_기사키입력_기다림중 As Boolean = False
    Dim str_키입력_중 As String = ""
    ''' <summary>
    ''' Set only by the tick-list confirm button when the ticked set changed. It tells 기사충전_검색내역_옮기기
    ''' to add the ticked rows as an IN list.
    ''' </summary>
    Dim Chk_기사_전체선택 As Boolean = False
    ''' <summary>
    ''' Ticked row texts from the last confirm, joined without separators and compared to detect a
    ''' change.
    ''' </summary>
    Dim str_기사적요선택_문자모음_전 As String = ""
    ''' <summary>
    ''' Last ReferenceSearchBox text searched on Enter.
    ''' </summary>
    Dim str_기사적요선택_문자모음_후 As String = ""
    Dim Flag_기사검색_사용 As Integer = 0
    Dim int_기사충전내역_버튼클릭 As Integer = 0
    ''' <summary>
    ''' True after 기사읽기_검색 bound at least one row; False when it found none.
    ''' </summary>
    Dim Flag_기사검색함 As Boolean = False
    Dim bool_기사검색실행중 As Boolean = False
    ''' <summary>
    ''' Branch name placed, with quotes doubled, into the WHERE clause of each branch-limited query.
    ''' </summary>
    Dim sel_지사명 As String = ""
    ''' <summary>
    ''' True after a DriverSearchGrid row click and cleared by any key press in either box. While
    ''' set, TMRFILTER_TICK uses only DriverSearchBox.
    ''' </summary>
    Dim bool_dgb기사검색_선택 As Boolean = False
    ''' <summary>
    ''' Trimmed text of the first cell of the clicked DriverSearchGrid row.
    ''' </summary>
    Dim str_선택기사 As String = ""

    ''' <summary>
    ''' The loader ends with On Error Resume Next, so it returns normally even when a step fails.
    ''' Because of that, the panel and cursor are restored after every run.
    ''' </summary>
    Private Sub btn충전내역보기_Click(sender As System.Object, e As System.EventArgs) Handles ChargeHistoryButton.Click
        Cursor.Current = Cursors.WaitCursor
        LoadingPanel.Visible = True
        충전내역읽어오기()
        LoadingPanel.Visible = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Validates the two date boxes and clamps the range. When RetryCount is 1 it polls Server12,
    ''' loads driver rows and the tick list, then formats columns. If nothing was bound it retries
    ''' the saved query on Server01, and in all cases it finishes by loading the grouped summary
    ''' into DriverSearchGrid.
    ''' </summary>
    Public Sub 충전내역읽어오기()
        ' If either box does not parse as a date, a message is shown and no grid is touched.
        If Not IsDate(ChargeStartBox.Text) OrElse Not IsDate(ChargeEndBox.Text) Then
            MsgBox("조회 날짜를 확인하세요.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Every failing statement in this method is skipped and the next one runs, so a failed
        ' query or a column name that does not exist leaves the grids as they were, with no
        ' message.
        On Error Resume Next

        Dim Startdate, enddate As Date
        Startdate = ChargeStartBox.Text
        enddate = ChargeEndBox.Text
        ' A span of exactly 366 days passes. A 400-day span shows the message and becomes a
        ' one-day span starting at Startdate.
        Dim day_무조건_366일까지만_허용 As Integer = DateDiff(DateInterval.Day, Startdate, enddate)
        If day_무조건_366일까지만_허용 > 366 Then
            MsgBox("시간범위는 1년까지만 허용합니다...", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            enddate = DateAdd("d", 1, Startdate)
        End If

        Dim SQLstr As String
        Dim sqlList_txt As String

        ' Both strings start as the start date. They are then handed to BuildSuffixedPair, and
        ' whatever they hold afterwards is compared as text against CONVERT style 120 output
        ' (yyyy-mm-dd hh:mi:ss). They must use that same layout for text order to match time
        ' order.
        Dim Today, enddate_plus24h As String
        Today = Startdate
        enddate_plus24h = Startdate

        Call RecordLoader.BuildSuffixedPair(Startdate, enddate, Today, enddate_plus24h)

        Dim str_result As String
        Dim SQL_기사모음 As String
        Dim limit_end As Integer

        ' Driver rows and the tick list are queried only in this branch. Otherwise the grids keep
        ' their earlier contents, and only formatting, the fallback check and the summary run.
        If Defaults.RetryCount = 1 Then
            ChargeHistoryGrid.VirtualMode = True
            SQLstr = ""
            ' n순서 adds six CASE tests that each give 1 or 0, depending on whether the change date
            ' falls in a fixed range. ChargeHistoryGrid later shows this column under the header
            ' 항목.
            SQLstr = "select ((case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-04-16'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-04-17' )" & " THEN 1 ELSE 0 END)+"
            SQLstr = SQLstr + "(case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-05-9'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-05-26' )" & " THEN 1 ELSE 0 END)+"

            SQLstr = SQLstr + "(case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-06-03 23:59:00.000'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-06-04 00:00:00.000' )" & " THEN 1 ELSE 0 END)+"
            SQLstr = SQLstr + "(case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-06-07 23:59:00.000'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-06-08 00:00:00.000' )" & " THEN 1 ELSE 0 END)+"

            SQLstr = SQLstr + "(case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-06-16 23:59:00.000'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-06-17 00:00:00.000' )" & " THEN 1 ELSE 0 END)+"
            SQLstr = SQLstr + "(case when( " & "CONVERT(varchar, [작업변경일],120) " & ">='2023-06-22 23:59:00.000'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'2023-06-23 00:00:00.000' )" & " THEN 1 ELSE 0 END))" & " as n순서 ,"
            SQLstr = SQLstr & "[기사번호]"
            SQLstr = SQLstr & ",[기사상태]"
            SQLstr = SQLstr & ",[지사번호]"
            SQLstr = SQLstr & ",[매장구분]"
            SQLstr = SQLstr & ",[상점대표]"
            SQLstr = SQLstr & ",[등급]"
            SQLstr = SQLstr & ",[구분]"
            SQLstr = SQLstr & ",[작업변경일]"
            SQLstr = SQLstr & ",[기사직위]"
            SQLstr = SQLstr & ",[기준금액]"
            SQLstr = SQLstr & ",[기준금액_경고1]"
            SQLstr = SQLstr & ",[기준금액_경고2]"
            SQLstr = SQLstr & ",[기준금액_경고3]"
            SQLstr = SQLstr & ",[제한금액]"
            SQLstr = SQLstr & ",[전일잔고]"
            SQLstr = SQLstr & ",[익일]"
            SQLstr = SQLstr & ",[전일매출]"
            SQLstr = SQLstr & ",[시작시간]"
            SQLstr = SQLstr & ",[종료시간]"
            SQLstr = SQLstr & ",[종료기사번호]"
            SQLstr = SQLstr & ",[지사하위대리점명]"
            SQLstr = SQLstr & ",[지사하위대리점종속ID]"
            SQLstr = SQLstr & ",[지사하위대리점소속ID]"
            SQLstr = SQLstr & ",[매장_지사소속_대리점명]"
            ' Only the branch name is quoted with doubled quotes. The date bounds are inserted as
            ' they are, and grades 2 and 99 are excluded.
            SQLstr = SQLstr & " from [TB_기사정보] where [매장_지사소속_대리점명]='" & Replace(sel_지사명, "'", "''") & "'"
            SQLstr = SQLstr & " and " & "CONVERT(varchar, [작업변경일],120) " & ">='" & Today & "'" & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'" & enddate_plus24h & "'"
            SQLstr = SQLstr & " and [등급]<>2 and [등급]<>99"
            ' Saved so that the fallback below and 기사읽기_검색 can re-run exactly this query.
            strSearch_x_g_채널 = SQLstr
            Progress_dbg기사충전내역 = 0
            ' Points Server12 at the configured server before the polling loop uses it.
            DBconnection_기사()

            str_result = ""
            limit_end = 0
            ' Sends the whole query through GetOneValue up to 16 times (limit_end 0 to 15), one
            ' second apart, and stops when the reply equals the not-found text. A match on the
            ' third call stores 2 in Progress. With no match, the loop takes about 16 seconds and
            ' Progress stays 0. DoEvents keeps the form repainting meanwhile.
            Do
                str_result = ServerRegistry.Server12.GetOneValue(SQLstr)
                If str_result = "기사번호를 찾을수 없습니다 " Then
                    Progress_dbg기사충전내역 = limit_end
                    Exit Do
                End If
                System.Threading.Thread.Sleep(1000)
                Application.DoEvents()
                limit_end = limit_end + 1
            Loop While limit_end <= 15

            ' The rows are rebound through the BindingSource with the filter cleared, so a filter
            ' left from an earlier search cannot hide the new rows.
            ServerRegistry.Server12.GetDatatable(strSearch_x_g_채널, SqlDa_dbg기사적요선택, SqlDt_dbg기사적요선택)
            BiS2_dbg기사충전내역.DataSource = SqlDt_dbg기사적요선택
            BiS2_dbg기사충전내역.Filter = ""
            ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역
            System.Windows.Forms.Application.DoEvents()

            ' An empty grid sets Progress to -1, which sends the load into the Server01 retry
            ' further down.
            If ChargeHistoryGrid.RowCount > 0 Then
            Else
                Progress_dbg기사충전내역 = -1
            End If

            ' Tick-list query: rows from TB_기사적요선택 for the same branch and date bounds, numbered
            ' by ROW_NUMBER as [순번].
            SQL_기사모음 = ""

            SQL_기사모음 = "select " & "[순번]"
            SQL_기사모음 = SQL_기사모음 & ",[기사번호]"
            SQL_기사모음 = SQL_기사모음 & ",[매장_지사소속_대리점명]"
            SQL_기사모음 = SQL_기사모음 & ",[지사하위대리점명]"
            SQL_기사모음 = SQL_기사모음 & ",[적요]"
            SQL_기사모음 = SQL_기사모음 & " from"
            SQL_기사모음 = SQL_기사모음 & "(SELECT DISTINCT ROW_NUMBER() OVER(ORDER BY [매장_지사소속_대리점명]) AS [순번]"
            SQL_기사모음 = SQL_기사모음 & ",[기사번호]"
            SQL_기사모음 = SQL_기사모음 & ",[매장_지사소속_대리점명]"
            SQL_기사모음 = SQL_기사모음 & ",[지사하위대리점명]"
            SQL_기사모음 = SQL_기사모음 & ",[적요]"
            SQL_기사모음 = SQL_기사모음 & " from [TB_기사적요선택]" + " Where ([매장_지사소속_대리점명]='" + Replace(sel_지사명, "'", "''") + "')"
            SQL_기사모음 = SQL_기사모음 & " and " & "CONVERT(varchar, [작업변경일],120) " & ">='" & Today & "'" & " and " & "CONVERT(varchar, [작업변경일],120)" & "<'" & enddate_plus24h & "'"
            SQL_기사모음 = SQL_기사모음 & ") AS a "
            SQL_기사모음 = SQL_기사모음 & " order by [순번] "
            strSearch_x_g_채널_한방향 = SQL_기사모음

            ServerRegistry.Server01.GetDatatable(strSearch_x_g_채널_한방향, dta_x_g_채널, dtb_x_g_채널)
            ReferenceSelectSourceGrid.DataSource = dtb_x_g_채널
            ' Every checkbox starts unticked. The text column takes Cells(0) of
            ' ReferenceSelectSourceGrid, the first selected column, [순번].
            If ReferenceSelectSourceGrid.RowCount > 0 Then
                ' ReferenceSelectGrid is unbound and sized to match, so its row i pairs with row i
                ' of ReferenceSelectSourceGrid. 기사충전_검색내역_옮기기 reads 기사번호 by that same index, so
                ' the two grids must keep the same row order.
                ReferenceSelectGrid.RowCount = ReferenceSelectSourceGrid.RowCount
                For i As Integer = 0 To ReferenceSelectSourceGrid.RowCount - 1 Step 1
                    ReferenceSelectGrid.Rows(i).Cells(0).Value = False
                    ReferenceSelectGrid.Rows(i).Cells(1).Value = ReferenceSelectSourceGrid.Rows(i).Cells(0).Value
                Next
            Else
                ReferenceSelectGrid.RowCount = 0
            End If

            LoadingPanel.Visible = False
        End If

        ' Columns are looked up by name. Under Resume Next, a name that is not in the bound table
        ' skips just that line.
        If ChargeHistoryGrid.RowCount > 0 Then
            ChargeHistoryGrid.Columns("시작시간").Width = 80
            ChargeHistoryGrid.Columns("종료시간").Width = 80
            ChargeHistoryGrid.Columns("종료기사번호").Width = 150
            ChargeHistoryGrid.Columns("매장_지사소속_대리점명").Width = 350
            ChargeHistoryGrid.Columns("n순서").HeaderText = "항목"
            ChargeHistoryGrid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            ' A numeric custom format: 12345 shows as 12-345. Text values are shown unchanged.
            ChargeHistoryGrid.Columns("기사번호").DefaultCellStyle.Format = "00-000"
            ChargeHistoryGrid.Columns("지사번호").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ChargeHistoryGrid.Columns("상점대표").DefaultCellStyle.Format = "@"
            ChargeHistoryGrid.Columns("상점대표").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ChargeHistoryGrid.Columns("등급").DefaultCellStyle.Format = "000"
            ChargeHistoryGrid.Columns("등급").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ChargeHistoryGrid.Columns("구분").DefaultCellStyle.Format = "0"
            ChargeHistoryGrid.Columns("구분").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If

        LoadProgressLabel.Text = Progress_dbg기사충전내역
        ' Progress is below zero after an empty load, or still negative from an earlier run when
        ' the query branch was skipped. The saved query is then re-run on Server01, giving -2 on
        ' failure and 0 on success, and the grid is rebound either way.
        If Progress_dbg기사충전내역 < 0 Then
            If ServerRegistry.Server01.GetDatatable(strSearch_x_g_채널, SqlDa_dbg기사적요선택, SqlDt_dbg기사적요선택) = False Then
                Progress_dbg기사충전내역 = -2
            Else
                Progress_dbg기사충전내역 = 0
            End If
            BiS2_dbg기사충전내역.DataSource = SqlDt_dbg기사적요선택
            BiS2_dbg기사충전내역.Filter = ""
            ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역
            System.Windows.Forms.Application.DoEvents()
        End If

        ' Summary query. The inner part groups TB_회원현황 rows of drivers listed for the branch by
        ' whether 시작시간 is after the start bound and at or before the end bound, which gives n순서 0
        ' or 1, and sums the counts.
        sqlList_txt = ""

        sqlList_txt = "select " & " [순번]"
        sqlList_txt = sqlList_txt & ",[기사번호]"
        sqlList_txt = sqlList_txt & ",[매장_지사소속_대리점명]"
        sqlList_txt = sqlList_txt & ",[지사하위대리점명]"
        sqlList_txt = sqlList_txt & ",[회원수]"
        sqlList_txt = sqlList_txt & ",[정상]"
        sqlList_txt = sqlList_txt & ",[경고1]"
        sqlList_txt = sqlList_txt & ",[경고2]"
        sqlList_txt = sqlList_txt & ",[경고3]"

        sqlList_txt = sqlList_txt + " from (select (case when (" + " [시작시간] > '" + Today + "'" + " and " + "[시작시간] <= '" + enddate_plus24h + "' THEN 1 ELSE 0 END) AS n순서,"
        sqlList_txt = sqlList_txt + " SUM([회원수]) AS 회원수,"
        sqlList_txt = sqlList_txt + " SUM([정상]) AS 정상,"
        sqlList_txt = sqlList_txt + " SUM([경고1]) AS 경고1,"
        sqlList_txt = sqlList_txt + " SUM([경고2]) AS 경고2,"
        sqlList_txt = sqlList_txt + " SUM([경고3]) AS 경고3"
        sqlList_txt = sqlList_txt + " FROM [TB_회원현황]" + " WHERE ([기사번호] IN (SELECT [기사번호]"
        sqlList_txt = sqlList_txt + " FROM [TB_기사적요선택]"
        sqlList_txt = sqlList_txt + " Where ([매장_지사소속_대리점명]='" + Replace(sel_지사명, "'", "''") + "')"

        sqlList_txt = sqlList_txt + ")" + ")"

        sqlList_txt = sqlList_txt + " GROUP BY (case when (" + " [시작시간] > '" + Today + "'" + " and " + "[시작시간] <= '" + enddate_plus24h + "' THEN 1 ELSE 0 END)"
        ' The groups join all numbered TB_기사적요선택 rows, without a branch condition, on n순서 = 순번.
        ' ROW_NUMBER starts at 1, so only the in-range group can join, and only to the row
        ' numbered 1.
        sqlList_txt = sqlList_txt & ") a inner join"
        sqlList_txt = sqlList_txt & "("
        sqlList_txt = sqlList_txt & "select DISTINCT ROW_NUMBER() OVER(ORDER BY [매장_지사소속_대리점명]) AS [순번]"
        sqlList_txt = sqlList_txt & ",[기사번호]"
        sqlList_txt = sqlList_txt & ",[매장_지사소속_대리점명]"
        sqlList_txt = sqlList_txt & ",[지사하위대리점명]"
        sqlList_txt = sqlList_txt & " from [TB_기사적요선택]"
        sqlList_txt = sqlList_txt & ") b"
        sqlList_txt = sqlList_txt & " on a.n순서=b.순번"

        ' The grid is rebound only when the fill succeeds. The formatting lines after it run
        ' either way.
        If ServerRegistry.Server01.GetDatatable(sqlList_txt, DaBase_dbg기사충전내역, DtaSource_dbg기사충전내역) = True Then
            DriverSearchGrid.DataSource = DtaSource_dbg기사충전내역
        End If
        DriverSearchGrid.ClearSelection()
        DriverSearchGrid.Columns("기사번호").DefaultCellStyle.Format = "00-000"
        DriverSearchGrid.Columns("지사번호").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DriverSearchGrid.Columns("기사번역").Width = 100
        DriverSearchGrid.Columns("매장_지사소속_대리점명").DefaultCellStyle.Format = "@"
        DriverSearchGrid.Columns("매장_지사소속_대리점명").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DriverSearchGrid.Columns("회원수").Width = 80
        DriverSearchGrid.Columns("지사하위대리점명").DefaultCellStyle.Format = "@"
        DriverSearchGrid.Columns("지사하위대리점명").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The warning totals are loaded but hidden. Only 회원수 and 정상 of the sums stay visible.
        DriverSearchGrid.Columns("경고1").Visible = False
        DriverSearchGrid.Columns("경고2").Visible = False
        DriverSearchGrid.Columns("경고3").Visible = False
        DriverSearchGrid.Columns("기사번호").Width = 200
        DriverSearchGrid.Columns("시작시간").Width = 70
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Changing the branch only records the name. It takes effect on the next 충전내역읽어오기.
    ''' </summary>
    Private Sub P_지사산하_기본대리점_검색명_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BranchComboBox.SelectedIndexChanged
        Dim sel_지사명_값 As String = BranchComboBox.Text
        If sel_지사명_값 = sel_지사명_전 Then
            Exit Sub
        End If
        sel_지사명_전 = sel_지사명_값
        sel_지사명 = sel_지사명_값
    End Sub

    ''' <summary>
    ''' KeyDown fires before the key changes the text, so str_키입력_중 holds the text from before this
    ''' key. Restarting KeyInputTimer delays its tick until typing pauses.
    ''' </summary>
    Private Sub Txt_기사_기사검색_KeyDown(sender As Object, e As KeyEventArgs) Handles DriverSearchBox.KeyDown
        bool_dgb기사검색_선택 = False
        str_키입력_중 = sender.Text
        k_기사키입력_기다림중 = False
        KeyInputTimer.Stop()
        KeyInputTimer.Start()
    End Sub

    Private Sub Txt_기사_기사검색_KeyUp(sender As Object, e As KeyEventArgs) Handles DriverSearchBox.KeyUp
        ' Keys.ProcessKey arrives while an IME is composing, for example during Korean input, so
        ' half-composed text never starts a search.
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        ' Enter searches every time. Other keys search only when the text is longer than one
        ' character, the wait flag is set and the text differs from the last search.
        If e.KeyCode = Keys.Enter Then
            str_기사_기사_검색_후 = DriverSearchBox.Text.Trim
            기사충전_검색내역_옮기기()
        ElseIf DriverSearchBox.Text.Length > 1 Then
            If k_기사키입력_기다림중 = True Or e.KeyCode = Keys.Enter Then
                If str_기사_기사_검색_후 <> DriverSearchBox.Text.Trim Then
                    str_기사_기사_검색_후 = DriverSearchBox.Text.Trim
                    기사충전_검색내역_옮기기()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a filter from up to three terms joined by OR. For example, "abc" in DriverSearchBox
    ''' and "x" in ReferenceSearchBox give "[매장_지사소속_대리점명] like '%abc%'OR [지사하위대리점명] like '%x%'".
    ''' </summary>
    Public Sub 기사충전_검색내역_옮기기()

        LoadingPanel.Visible = True
        Application.DoEvents()

        ChargeHistoryGrid.VirtualMode = True
        ChargeHistoryGrid.ClearSelection()

        Dim sSQL_기사_전체2 As String
        Dim sSQL_기사_전체 As String = ""
        Dim sql_key As String = ""
        Dim sterT1y As String
        Dim ij_기사번호 As Integer

        ' When nothing is entered or ticked, the filter string stays empty and the filter is
        ' cleared below, so every loaded row shows again.
        If DriverSearchBox.Text.Trim = "" And ReferenceSearchBox.Text.Trim = "" And Chk_기사_전체선택 = False Then
            sSQL_기사_전체 = ""
        Else
            If DriverSearchBox.Text.Trim <> "" Then
                sSQL_기사_전체 = " [매장_지사소속_대리점명] like " & "'%" & Replace_SQL_Text(DriverSearchBox.Text) & "%'"
                sql_key = "OR"
            End If

            If ReferenceSearchBox.Text.Trim <> "" Then
                sSQL_기사_전체 = sSQL_기사_전체 & sql_key & " [지사하위대리점명] like " & "'%" & Replace_SQL_Text(ReferenceSearchBox.Text) & "%'"
                sql_key = "OR"
            End If

            If Chk_기사_전체선택 = True Then
                sterT1y = ""
                sSQL_기사_전체2 = ""
                ' For each ticked row, 기사번호 is read from the source grid at the same index, quoted
                ' and joined with commas. Ticks on rows 0 and 2 holding 101 and 305 give "[기사번호]
                ' IN ('101','305')".
                For ij_기사번호 = 0 To ReferenceSelectGrid.RowCount - 1 Step 1
                    If ReferenceSelectGrid.Rows(ij_기사번호).Cells(0).Value = True Then
                        sterT1y = sterT1y & sSQL_기사_전체2 & "'" & ReferenceSelectSourceGrid.Rows(ij_기사번호).Cells("기사번호").Value.ToString.Trim & "'"
                        sSQL_기사_전체2 = ","
                    End If
                Next

                If sterT1y <> "" Then
                    sSQL_기사_전체 = sSQL_기사_전체 + sql_key & " [기사번호]" & " IN " + "(" & sterT1y & ")"
                    sql_key = "OR"
                End If
            End If
        End If

        If sSQL_기사_전체 <> "" Then
            BiS2_dbg기사충전내역.Filter = sSQL_기사_전체
            ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역

            ' Columns are picked by position here. With the load query's column order, index 2 is
            ' [기사상태] and index 4 is [매장구분]. The second alignment set on Columns(4) replaces the
            ' first.
            ChargeHistoryGrid.Columns(2).DefaultCellStyle.Format = "00-000"

            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Format = "\" & ","

            ChargeHistoryGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Else
            ' An empty filter shows every loaded row.
            BiS2_dbg기사충전내역.Filter = ""
        End If
        LoadingPanel.Visible = False

    End Sub

    Private Sub Txt_기사_적요검색_KeyDown(sender As Object, e As KeyEventArgs) Handles ReferenceSearchBox.KeyDown
        bool_dgb기사검색_선택 = False
        str_키입력_중 = sender.Text
        k_기사키입력_기다림중 = False
        KeyInputTimer.Stop()
        KeyInputTimer.Start()
    End Sub

    ''' <summary>
    ''' The reference box searches only on Enter, and only when the text is longer than one
    ''' character, the wait flag is set and the text differs from the last search.
    ''' </summary>
    Private Sub Txt_기사_적요검색_KeyUp(sender As Object, e As KeyEventArgs) Handles ReferenceSearchBox.KeyUp
        If e.KeyCode = Keys.ProcessKey Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If ReferenceSearchBox.Text.Length > 1 Then
                If k_기사키입력_기다림중 = True Then
                    If str_기사적요선택_문자모음_후 <> ReferenceSearchBox.Text.Trim Then
                        str_기사적요선택_문자모음_후 = ReferenceSearchBox.Text.Trim
                        기사충전_검색내역_옮기기()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Btn_기사적요_선택_Click(sender As Object, e As EventArgs) Handles ReferenceToggleButton.Click
        If ReferenceSelectPanel.Visible Then
            ReferenceSelectPanel.Visible = False
        Else
            ReferenceSelectPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clears both boxes and every tick, then refilters with nothing, which shows all rows.
    ''' str_기사적요선택_문자모음_전 is kept, so confirming the same ticks as before the reset counts as no
    ''' change.
    ''' </summary>
    Private Sub Btn_기사검색초기화_Click(sender As Object, e As EventArgs) Handles SearchResetButton.Click
        DriverSearchBox.Text = ""
        ReferenceSearchBox.Text = ""
        Chk_기사_전체선택 = False
        If ReferenceSelectGrid.RowCount > 0 Then
            For i As Integer = 0 To ReferenceSelectGrid.RowCount - 1 Step 1
                ReferenceSelectGrid.Rows(i).Cells(0).Value = False
            Next
        End If
        기사충전_검색내역_옮기기()
    End Sub

    ''' <summary>
    ''' Chk_기사_전체선택 is reset first. If the joined ticked texts match the previous confirm, no
    ''' refilter happens and the flag stays False, so later filters from 기사충전_검색내역_옮기기 leave out the
    ''' ticked rows.
    ''' </summary>
    Private Sub Btn_기사_적요선택_확인_Click(sender As Object, e As EventArgs) Handles ReferenceSelectConfirmButton.Click
        ReferenceSelectPanel.Visible = False
        Chk_기사_전체선택 = False
        Dim sterT1y As String = ""
        Dim ij_기사번호 As Integer
        For ij_기사번호 = 0 To ReferenceSelectGrid.RowCount - 1 Step 1
            If ReferenceSelectGrid.Rows(ij_기사번호).Cells(0).Value = True Then sterT1y = sterT1y + ReferenceSelectGrid.Rows(ij_기사번호).Cells(1).Value.ToString.Trim
        Next
        'DBG_기사_적요선택_원본에 있는 자료를 본 화면 DBG_기사_적요선택에 옮긴다.

        If str_기사적요선택_문자모음_전 <> sterT1y Then
            str_기사적요선택_문자모음_전 = sterT1y
            Chk_기사_전체선택 = True
            기사충전_검색내역_옮기기()
        End If

    End Sub

    ''' <summary>
    ''' Exports ChargeHistoryGrid, as currently filtered and shown, to the application folder.
    ''' </summary>
    Private Sub btn기사충전내역_Click(sender As Object, e As EventArgs) Handles ChargeDetailButton.Click
        Call RecordLoader.ExportGridToExcel(ChargeHistoryGrid, My.Application.Info.DirectoryPath & "\", True)
    End Sub

    ''' <summary>
    ''' Sets the global port, address and ADO text, then registers them with Server12. It runs
    ''' before each poll in 충전내역읽어오기 and 기사읽기_검색.
    ''' </summary>
    Public Sub DBconnection_기사()
        GlobalState.sqlconnect_port = 1433
        GlobalState.sqlconnect_address = ""

        Dim str서버1 As Object = "db"
        Dim str서버2 As Object = "server"
        Dim str서버3 As Object = ".example"
        GlobalState.sqlconnect_address = str서버1 & str서버2 & str서버3

        Dim str접속1 As Object = "Provider=SQLOLEDB;"
        Dim str접속2 As Object = "Data Source=dbserver.example;"
        Dim str접속3 As Object = "User Id=<user>;"
        Dim str접속4 As Object = "Password=<password>;"
        GlobalState.sql_ADO_information = str접속1 & str접속2 & str접속3 & str접속4
        ' The relative file name is checked against the process's current directory, not the
        ' executable's folder. When the file exists, the port changes.
        If System.IO.File.Exists("UDL_SQL.txt") Then
            GlobalState.sqlconnect_port = 5606
        End If

        ' The id and password come from GlobalState as they stand; this method does not set them.
        ServerRegistry.Server12.SetServer(GlobalState.sqlconnect_address, GlobalState.sql_ADO_information, GlobalState.sqlconnect_id, GlobalState.sqlconnect_pass, GlobalState.sqlconnect_port)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above
    End Sub

    ''' <summary>
    ''' The picked date goes into the masked box as text. 충전내역읽어오기 then checks that text with
    ''' IsDate.
    ''' </summary>
    Private Sub msk시작시간_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChargeStartBox.Click
        DatePickerHelper.PickDateIntoMaskedBox(ChargeStartBox, "시작일")
    End Sub

    Private Sub msk종료시간_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChargeEndBox.Click
        DatePickerHelper.PickDateIntoMaskedBox(ChargeEndBox, "종료일")
    End Sub

    Private Sub dgb기사검색_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverSearchGrid.CellContentClick

    End Sub

    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub Btn_엑셀체크_Click(sender As Object, e As EventArgs) Handles DriverSummaryButton.Click
        Call RecordLoader.ExportGridToExcel(DriverSearchGrid, My.Application.Info.DirectoryPath & "\", True)
    End Sub

    ''' <summary>
    ''' Worked example: "  a'b 5%  " becomes "a''b 5[%]". Quotes are doubled before the trim, and %
    ''' * [ ] are each wrapped in brackets.
    ''' </summary>
    Private Function Replace_SQL_Text(ByVal s As String) As String

        If s Is Nothing Then
            Return ""
        End If

        ' Doubling quotes keeps the text inside a quoted literal in a filter or SQL string, and
        ' bracketing wildcard and bracket characters matches them literally in a filter's like.
        ' Nothing returns "".
        Return System.Text.RegularExpressions.Regex.Replace(s.Replace("'", "''").Trim, "[\[\]*%]", "[$0]")

    End Function

    ''' <summary>
    ''' Both date boxes get the first ten characters of the current timestamp, so the first load
    ''' covers one day. sel_지사명 starts as the database name. The branch picker is shown only when
    ''' FailedCount is 1, filled from the grid of another form.
    ''' </summary>
    Private Sub Frm_00_통계_기사_입출상세내역_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Today As String
        Today = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        ChargeStartBox.Text = Today
        ChargeEndBox.Text = Today
        sel_지사명 = GlobalState.DatabaseName
        If ReportBuilder.FailedCount = 1 Then
            RecordLoader.FillComboFromGrid(BranchComboBox, My.Forms.frm_0_0대리점관리자용.DBG_대리점검색)

            BranchComboBox.Text = sel_지사명
            BranchPanel.Visible = True
        Else
            BranchPanel.Visible = False
        End If

        Dgb_Format()

    End Sub

    ''' <summary>
    ''' AutoGenerateColumns lets the grid build its columns from whatever table is bound later. The
    ''' column names used by the formatting routines therefore depend on the query.
    ''' </summary>
    Private Sub Dgb_Format()
        If BiS2_dbg기사충전내역 Is Nothing Then BiS2_dbg기사충전내역 = New System.Windows.Forms.BindingSource
        With ChargeHistoryGrid
            .VirtualMode = False
            .AutoGenerateColumns = True '강제로 칼럼을 만들어도 된다.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect '한줄 모두 선택되게 한다.
            .MultiSelect = False '멀티 선택 해제
            .ReadOnly = True
            .AllowUserToAddRows = False '행 추가 선택
            .AllowUserToDeleteRows = False '행 삭제
            .DataSource = BiS2_dbg기사충전내역
        End With
    End Sub

    ''' <summary>
    ''' Called only from 기사읽기_검색 inside its Try. An exception here goes to that method's Catch,
    ''' which shows a message and unbinds the grid.
    ''' </summary>
    Private Sub Dgb기사충전내역_Format()
        If ChargeHistoryGrid.Columns.Count < 1 Then Exit Sub
        ChargeHistoryGrid.Columns("작업변경일").DefaultCellStyle.Format = "MM-dd HH:mm"
        ChargeHistoryGrid.Columns("순번").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ChargeHistoryGrid.Columns("변경_기사").DefaultCellStyle.Format = "00-000"
        ChargeHistoryGrid.Columns("회원수").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ChargeHistoryGrid.Columns("정상").DefaultCellStyle.Format = "MM-dd HH:mm"
        ChargeHistoryGrid.Columns("정상").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Any change in either box restarts SearchDelayTimer, so TMRFILTER_TICK runs once, one
    ''' interval after the last change.
    ''' </summary>
    Private Sub txt_검색_TextChanged(sender As Object, e As EventArgs) Handles DriverSearchBox.TextChanged, ReferenceSearchBox.TextChanged
        SearchDelayTimer.Stop()
        SearchDelayTimer.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer first makes each pause in typing produce exactly one filter pass.
    ''' </summary>
    Private Sub tmrFilter_Tick(sender As Object, e As EventArgs) Handles SearchDelayTimer.Tick
        SearchDelayTimer.Stop()
        TMRFILTER_TICK()
    End Sub

    ''' <summary>
    ''' Exits when nothing is bound. Typing "abc" and "x" gives "[매장_지사소속_대리점명] like '%abc%' and
    ''' [지사하위대리점명] like '%x%'", and two empty boxes clear the filter. Because every text change
    ''' restarts the timer, this filter replaces one set earlier by 기사충전_검색내역_옮기기, including its
    ''' ticked IN list.
    ''' </summary>
    Private Sub TMRFILTER_TICK()
        If BiS2_dbg기사충전내역 Is Nothing OrElse
            BiS2_dbg기사충전내역.DataSource Is Nothing Then Exit Sub

        Dim strKey, sb2 As String
        Dim sb As StringBuilder
        Dim blnChk As Boolean

        sb = New StringBuilder

        blnChk = False

        strKey = Replace_SQL_Text(DriverSearchBox.Text)
        sb2 = Replace_SQL_Text(ReferenceSearchBox.Text)

        ' After a row is picked in DriverSearchGrid, only the first box filters and the second is
        ' ignored. Terms are ANDed here, unlike the OR in 기사충전_검색내역_옮기기.
        If bool_dgb기사검색_선택 And str_선택기사.Trim <> "" Then
            If strKey <> "" Then
                sb.AppendFormat("[{0}] like '%{1}%'", "매장_지사소속_대리점명", strKey)
                blnChk = True
            End If
        Else
            If strKey <> "" Then
                sb.AppendFormat("[{0}] like '%{1}%'", "매장_지사소속_대리점명", strKey)
                blnChk = True
            End If
            If sb2 <> "" Then
                If blnChk Then sb.Append(" and ")
                sb.AppendFormat("[{0}] like '%{1}%'", "지사하위대리점명", sb2)
                blnChk = True
            End If

        End If

        BiS2_dbg기사충전내역.Filter = sb.ToString

    End Sub

    ''' <summary>
    ''' Header cells, non-left buttons, out-of-range rows and empty or DBNull first cells are
    ''' ignored. With the summary query's column order, Cells(0) is [순번].
    ''' </summary>
    Private Sub dgb기사검색_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DriverSearchGrid.CellMouseUp

        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        If e.RowIndex >= DriverSearchGrid.Rows.Count Then Exit Sub

        If DriverSearchGrid.Columns.Count = 0 Then Exit Sub

        Dim objValue As Object = DriverSearchGrid.Rows(e.RowIndex).Cells(0).Value

        If objValue Is Nothing OrElse IsDBNull(objValue) Then Exit Sub

        ' The flag is set before the boxes change, so the TMRFILTER_TICK that their TextChanged
        ' schedules uses only DriverSearchBox. 기사읽기_검색 also runs the filter once right away.
        str_선택기사 = objValue.ToString.Trim
        bool_dgb기사검색_선택 = True
        If str_선택기사.Trim <> "" Then
            DriverSearchBox.Text = str_선택기사
            ReferenceSearchBox.Text = ""
        Else
            DriverSearchBox.Text = ""
            ReferenceSearchBox.Text = ""
        End If
        기사읽기_검색()
    End Sub

    ''' <summary>
    ''' Reconnects, polls Server12, then re-runs the saved driver query. With no rows or a failed
    ''' fill, it unbinds the grid and sets Progress to -1. Otherwise it binds, formats and applies
    ''' the AND filter. The Finally block restores the panel, cursor and busy flag on every exit
    ''' path, including the early Exit Sub.
    ''' </summary>
    Public Sub 기사읽기_검색()
        bool_기사검색실행중 = True
        LoadingPanel.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim Flag1 As Boolean

            DBconnection_기사()

            Dim 가져오기 As String
            Dim str_가져온값 As String = ""
            ' Polls GetOneValue up to eleven times (0 to 10), 200 ms apart, until the reply is
            ' "20". A match on the first call stores 0 in Progress, and eleven misses take about
            ' 2.2 seconds. The fill below runs whether or not a match came.
            For Rety_Prgs As Integer = 0 To 10 Step 1
                가져오기 = "구분"
                str_가져온값 = ServerRegistry.Server12.GetOneValue(가져오기)
                If str_가져온값 = "20" Then
                    Progress_dbg기사충전내역 = Rety_Prgs
                    Exit For
                End If

                System.Threading.Thread.Sleep(200)
                Application.DoEvents()
            Next

            Flag1 = ServerRegistry.Server12.GetDatatable(strSearch_x_g_채널, SqlDa_dbg기사적요선택, SqlDt_dbg기사적요선택)

            If Flag1 = False OrElse SqlDt_dbg기사적요선택 Is Nothing OrElse SqlDt_dbg기사적요선택.Rows.Count = 0 Then
                Progress_dbg기사충전내역 = -1
                BiS2_dbg기사충전내역.DataSource = Nothing
                ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역

                Flag_기사검색함 = False
                Exit Sub
            End If

            BiS2_dbg기사충전내역.DataSource = SqlDt_dbg기사적요선택
            ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역

            Dgb기사충전내역_Format()

            Flag_기사검색함 = True

            TMRFILTER_TICK()

        Catch ex As Exception
            MessageBox.Show("작업 중 오류가 발생하였습니다. : " & ex.Message)
            Progress_dbg기사충전내역 = -1
            BiS2_dbg기사충전내역.DataSource = Nothing
            ChargeHistoryGrid.DataSource = BiS2_dbg기사충전내역

        Finally
            LoadingPanel.Visible = False
            Me.Cursor = Cursors.Default
            bool_기사검색실행중 = False
        End Try
    End Sub
End Class

End Namespace
