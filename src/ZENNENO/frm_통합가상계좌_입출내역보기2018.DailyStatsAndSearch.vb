' A partial form class for virtual-account deposit and withdrawal history. Grid clicks and buttons
' route into query and display routines, and 검색하기 picks which routine runs from the selected tab
' of MainTabs. The handlers talk to each other through shared form fields such as AccountFilter
' and StatusFilter and through the global SqlQuery text, so those values must be set before the
' routine that reads them is called. On load, the form fills the date boxes and the month combo
' and then runs a first search, so the grids start out populated.
Imports System.Reflection

Namespace ZENNENO
    Partial Public Class frm_통합가상계좌_입출내역보기2018
        Inherits Form

        ''' <summary>
        ''' Builds the daily-statistics grid for the month chosen in MonthCombo. It makes one row
        ''' per day with zero counts and amounts, and puts the latest day in the top row.
        ''' </summary>
        Public Sub 가상계좌_통계_일별통계_한달일자_기본세팅하기()
            Dim 변수_오늘 As Boolean = False
            Dim 변수_기본날짜 As Date
            Dim 변수_종료날짜 As Date
            Dim 시작_일자 As Integer = 0

            ' Emptying the grid first drops rows from a previously selected month before it is
            ' resized.
            DailyStatsGrid().RowCount = 0
            Dim 연도, i列, 월, 주차, 일자, 증가_일자개수 As Integer
            Dim 전체_건수, 전체_금액 As Long
            Dim START_YMD, END_YMD As String

            Dim 금일 As String = Format(Now, "yyyyMMdd")
            연도 = Format(Now, "yyyy")
            i列 = 0
            전체_건수 = 0
            주차 = 0
            일자 = 0
            증가_일자개수 = 0
            전체_금액 = 0
            START_YMD = ""
            END_YMD = ""

            변수_기본날짜 = MonthCombo().Text & "-01"
            ' The month's last day is the first of the next month minus one day, so a 30-day month
            ' gives 30 and a 31-day month gives 31.
            Dim S_일자 As String = Format(DateAdd(DateInterval.Month, 1, 변수_기본날짜), "yyyy-MM-dd")
            변수_종료날짜 = Format(DateAdd(DateInterval.Day, -1, CDate(S_일자)), "yyyy-MM-dd")

            START_YMD = Format(변수_기본날짜, "yyyy-MM-dd") & " 00:00:00"
            END_YMD = Format(변수_종료날짜, "yyyy-MM-dd") & " 23:59:59"

            월 = 1

            If 금일 = MonthCombo().Text.Trim() Then
                변수_오늘 = True
                시작_일자 = 연도
            Else
                변수_오늘 = False
                시작_일자 = Format(변수_종료날짜, "dd")
            End If

            ' The grid gets exactly one row per day in the selected range.
            DailyStatsGrid().RowCount = 시작_일자

            DailyStatsGrid().ClearSelection()
            Dim K As Integer

            Dim 대상_날짜 As String
            For K = 0 To 시작_일자 - 1
                대상_날짜 = MonthCombo().Text & "-" & Mid(Trim(Str(100 + K + 1)), 2, 2)
                ' The rows are written in reverse, so day 01 (K=0) lands in the last row and the
                ' final day of the month lands in row 0.
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(0).Value = 대상_날짜
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(1).Value = 0
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(2).Value = 0
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(3).Value = 0

                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(0).Style.BackColor = Color.White
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(1).Style.BackColor = Color.White
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(2).Style.BackColor = Color.White
                ' Column 3 gets a different background from columns 0 to 2, so it is set to
                ' WhiteSmoke on every row.
                DailyStatsGrid().Rows(시작_일자 - 1 - K).Cells(3).Style.BackColor = Color.WhiteSmoke
            Next


        End Sub
        ''' <summary>
        ''' Clears both grids before searching again, so rows from the old results are never mixed
        ''' with new ones.
        ''' </summary>
        Private Sub OnResetGridsAndSearch(sender As Object, e As EventArgs)

            PageGrid().Rows.Clear
            GetDepositGrid().Rows.Clear

            검색하기()

        End Sub
        Private Sub OnStartDateValidated(sender As Object, e As EventArgs) Handles StartDateMaskBox.Validated
            Dim 날짜_입력칸 As MaskedTextBox = StartDateMaskBox()
            ' The masked box goes to the date-picker helper together with a resource-string
            ' argument. The box object is then handed back through SetStartDateMaskBox.
            DatePicking.DatePickerHelper.PickDateIntoMaskedBox(날짜_입력칸, StringTable.StringTable.GetResourceString(972732))
            SetStartDateMaskBox(날짜_입력칸)
        End Sub

        Private Sub OnEndDateValidated(sender As Object, e As EventArgs) Handles EndDateMaskBox.Validated
            Dim 날짜_입력칸 As MaskedTextBox = EndDateMaskBox()
            DatePicking.DatePickerHelper.PickDateIntoMaskedBox(날짜_입력칸, StringTable.StringTable.GetResourceString(972746))
            SetEndDateMaskBox(날짜_입력칸)
        End Sub

        ''' <summary>
        ''' Sums virtual-account fees between the start and end date boxes and returns the total
        ''' through the ByRef argument.
        ''' </summary>
        Public Sub 가상계좌_수수료합계(ByRef L_수수료합계 As Long)
            ' With On Error Resume Next, a failing statement is skipped. If the query or the parse
            ' fails, L_수수료합계 keeps the 0 assigned before the query runs.
            On Error Resume Next
            Dim 변수_기본날짜, 변수_종료날짜 As Date
            Dim i_일수 As Integer

            변수_기본날짜 = StartDateMaskBox().Text
            변수_종료날짜 = EndDateMaskBox().Text

            i_일수 = DateDiff(DateInterval.Day, 변수_기본날짜, 변수_종료날짜)

            ' A range longer than 31 days is cut to one calendar month from the start, and the end
            ' box is updated so the screen matches the query. For example, a 40-day span ends on
            ' the same day number in the following month.
            If i_일수 > 31 Then
                MsgBox("조회기간은 1개월을 넘을 수 없습니다. 조정합니다.", vbCritical)
                변수_종료날짜 = DateAdd(DateInterval.Month, 1, 변수_기본날짜)
                Me.EndDateMaskBox().Text = 변수_종료날짜
            End If
            Dim START_YMD, END_YMD As String

            START_YMD = StartDateMaskBox().Text
            END_YMD = EndDateMaskBox().Text

            ' START_YMD and END_YMD first hold the raw box texts and are then passed with those
            ' texts to BuildSuffixedPair. Whatever they hold afterwards is what the WHERE clause
            ' uses.
            App.Configuration.RecordLoader.BuildSuffixedPair(StartDateMaskBox().Text, EndDateMaskBox().Text, START_YMD, END_YMD)

            ' SqlQuery is shared global state, so it is reset before this query is appended piece
            ' by piece.
            AppGlobals.GlobalState.SqlQuery = ""

            ' The inner query groups by account number and vehicle number and sums a signed fee
            ' per group. The outer SELECT adds up those group sums.
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " SELECT SUM(수수료) FROM ( SELECT 가상계좌번호,  "
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " 차량번호,  "

            L_수수료합계 = 0


            ' Code '04' with 수령여부 '1' counts as negative and code '01' with 수령여부 '1' counts as
            ' positive. Any other row adds 0 through the ELSE.
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "  SUM(CASE WHEN (거래코드='04' AND 수령여부='1' )  THEN 수수료*-1     "
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHEN (거래코드='01' AND 수령여부='1' ) THEN 수수료     "
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHEN (거래코드='09' AND 수령여부='0' AND 정산여부='0' ) THEN 수수료- 수수료     ELSE 0 END) AS 수수료 "
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " FROM " + AppGlobals.GlobalState.DatabaseName + ".dbo.tbl_CARD_TRANS_LOG " & vbLf

            ' Single quotes are doubled so the dates stay inside their SQL string literals.
            ' Appending 00:00:00 and 23:59:59 makes both end days count in full.
            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " WHERE  거래일시>='" & Replace(START_YMD, "'", "''") & " 00:00:00" & "' AND 거래일시<='" & Replace(END_YMD, "'", "''") & " 23:59:59" & "' " & vbLf

            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & "  AND (거래코드='04' OR 거래코드='01'  OR    거래코드='09'  )"

            AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " GROUP BY 가상계좌번호, 차량번호 ) AS 계좌별 "

            ' Prefixing "0" lets an empty result parse as 0, while a value such as "1500" becomes
            ' "01500", which still parses as 1500.
            L_수수료합계 = Long.Parse("0" & DataAccess2.ServerRegistry.Server01.GetOneValue(AppGlobals.GlobalState.SqlQuery))

        End Sub
        Public Sub 가상계좌_기사상점_내역보기_20181010(S확인_내용 As String, s_종류 As String)

        End Sub

        Private Sub OnShopGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

        End Sub

        Private Sub OnSearchClick(sender As Object, e As EventArgs) Handles SearchButton.Click

            검색하기()

        End Sub


        ''' <summary>
        ''' Clicking a detail-grid cell opens the detail view for that row's S항목 value. Header
        ''' clicks have a negative index and are ignored.
        ''' </summary>
        Private Sub OnShopGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DetailGrid.CellMouseDown

            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            ' CurrentCell is moved to the clicked cell first, so CurrentRow on the following lines
            ' refers to the row under the mouse, not the previous selection.
            DetailGrid().CurrentCell = DetailGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)


            Dim s_항목 As String
            s_항목 = DetailGrid().CurrentRow.Cells("S항목").Value.ToString.Trim

            가상계좌_기사상점_입출_상세내역보기_20181010(s_항목, "")

        End Sub
        Private Sub OnAgentGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)


        End Sub

        Private Sub OnAgentGridCellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs)


        End Sub

        Private Sub OnDailyDepositButtonClick(sender As Object, e As EventArgs) Handles DailyDepositButton.Click
            가상계좌_대리점일별_입금내역보기()

        End Sub

        ''' <summary>
        ''' Clicking a day row passes its column-0 text, the month from MonthCombo plus "-dd", to
        ''' the per-date detail view.
        ''' </summary>
        Private Sub OnDailyGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DailyStatsGrid.CellMouseDown

            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            DailyStatsGrid().CurrentCell = DailyStatsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)

            Dim s_기준_날짜 As String
            s_기준_날짜 = DailyStatsGrid().CurrentRow.Cells(0).Value.ToString.Trim

            가상계좌_일자별_기사상점_상세내역보기_20181010(s_기준_날짜)
        End Sub
        Private Sub OnItemGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles RowGrid.CellMouseDown

            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            RowGrid().CurrentCell = RowGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)

            ' The account number and status are stored in form fields rather than passed as
            ' arguments, so they must be set before the detail routine below runs.
            AccountFilter = RowGrid().CurrentRow.Cells(0).Value.ToString.Trim
            StatusFilter = RowGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(973226)).Value.ToString.Trim


            항목별_DBG_입출내역_상세내역보기20240813()

        End Sub
        Public Sub 가상계좌_대리점일별_입금내역보기()

            If MsgBox("공사중... 확인하십시요", vbOKCancel) = vbOK Then Exit Sub

        End Sub
        Private Sub OnItemGridCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

            Exit Sub

        End Sub

        ''' <summary>
        ''' AutoGenerateColumns is turned off so that binding data does not add columns beyond the
        ''' ones already defined on PageGrid.
        ''' </summary>
        Private Sub OnFormLoad2(sender As Object, e As EventArgs) Handles Me.Load
            PageGrid().AutoGenerateColumns = False
            EnableDoubleBuffering(PageGrid())
            Dim s_년월 As String
            ' The first 10 characters of the formatted timestamp become the initial start and end
            ' dates, so the form opens showing a single day.
            Dim s_오늘 As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
            StartDateMaskBox().Text = s_오늘
            EndDateMaskBox().Text = s_오늘
            s_년월 = ""
            s_년월 = Format(Now, StringTable.StringTable.GetResourceString(973234))
            ' The combo gets, in order, the month two back, the month one back and the current
            ' month. Each is offset from s_년월 with DateAdd using the interval named by the
            ' resource string.
            MonthCombo().Items.Add(Format(DateAdd(StringTable.StringTable.GetResourceString(973252), -2, s_년월), StringTable.StringTable.GetResourceString(973258)))
            MonthCombo().Items.Add(Format(DateAdd(StringTable.StringTable.GetResourceString(973276), -1, s_년월), StringTable.StringTable.GetResourceString(973282)))
            MonthCombo().Items.Add(s_년월)
            MonthCombo().Text = s_년월
            검색하기()
            ' DoEvents lets pending paint and input messages run after the first search, before
            ' the load handler returns.
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' Turns on a non-public instance property of the grid by reflection. The property name
        ''' comes from the string table, and the value True is written to that grid instance.
        ''' </summary>
        Private Sub EnableDoubleBuffering(ByVal 그리드 As DataGridView)
            Dim 그리드_형식 As Type = 그리드.GetType()
            Dim 속성 As PropertyInfo = 그리드_형식.GetProperty(StringTable.StringTable.GetResourceString(973300), BindingFlags.Instance Or BindingFlags.NonPublic)
            속성.SetValue(그리드, True, Nothing)
        End Sub

        Public Sub 검색하기()
            ' Tab indexes 0 to 4 each run their own loaders, and index 5 does nothing. Tab 0 runs
            ' two loaders, and only tab 3 resets the shared filter fields first.
            Select Case MainTabs().SelectedIndex
                Case 5
                Case 0
                    가상계좌_상점_기사_별입출내역201810(StringTable.StringTable.GetResourceString(973332))
                    가상계좌_기사상점_입출_상세내역보기_20181010("", StringTable.StringTable.GetResourceString(973340))
                Case 1
                    가상계좌_상점_기사_별입출내역201810(StringTable.StringTable.GetResourceString(973348))
                Case 2
                    가상계좌_대리점일별_입금내역보기()
                Case 3
                    ' The filter fields are shared with other handlers. Clearing them here makes
                    ' the tab-3 views load without leftover selections from earlier clicks.
                    ExtraFilter = ""
                    _exportFileName = ""
                    StatusFilter = ""
                    _driverSearchFilter = ""
                    _agencySearchFilter = ""
                    SelectedItemCodes = ""
                    _agencySearchFilter = ""
                    SelectedItemCodes = ""
                    _driverFilter = ""
                    _agencyFilter = ""
                    _filterDriverName = ""
                    _filterEndDate = ""
                    DepositType = ""
                    AccountFilter = ""
                    _balanceDateFilter = ""
                    가상계좌_분류별_내용보기()
                    검색_항목분류하기()
                    ' The sort column's mode is set to Programmatic before the grid is sorted
                    ' ascending in code.
                    TotalGrid().Columns(StringTable.StringTable.GetResourceString(973356)).SortMode = DataGridViewColumnSortMode.Programmatic
                    TotalGrid().Sort(TotalGrid().Columns(StringTable.StringTable.GetResourceString(973378)), System.ComponentModel.ListSortDirection.Ascending)
                    TotalGrid().ClearSelection()
                Case 4
                    가상계좌_입출상세_내역보기_20190805()
            End Select
        End Sub

        ''' <summary>
        ''' Loads the history with empty agency and item filters, then mirrors CategoryGrid into
        ''' GetAccountGrid2. Each row gets an unchecked column 0 and copies of category columns 0
        ''' and 1.
        ''' </summary>
        Public Sub 검색_항목분류하기()
            _agencySearchFilter = ""
            SelectedItemCodes = ""
            입출내역_표시하기(_agencySearchFilter, SelectedItemCodes)
            If CategoryGrid().RowCount > 0 Then
                GetAccountGrid2().Rows.Clear()
                ' RowCount is set to match CategoryGrid, so the loop below can index the same row
                ' numbers in both grids.
                GetAccountGrid2().RowCount = CategoryGrid().RowCount
                Dim i As Integer
                For i = 0 To CategoryGrid().RowCount - 1
                    GetAccountGrid2().Rows(i).Cells(0).Value = False
                    GetAccountGrid2().Rows(i).Cells(1).Value = CategoryGrid().Rows(i).Cells(0).Value.ToString.Trim
                    GetAccountGrid2().Rows(i).Cells(2).Value = CategoryGrid().Rows(i).Cells(1).Value.ToString.Trim
                Next
            End If
        End Sub

        Public Sub 가상계좌_입출상세_내역보기_20190805()
            Dim 변수_기본날짜 As Date = StartDateMaskBox().Text
            Dim 변수_종료날짜 As Date = EndDateMaskBox().Text
            Dim i_일수 As Integer
            Dim s_쿼리 As String
            ' The Date values are turned back into strings in the current culture's format before
            ' being put into the query text.
            Dim START_YMD As String = 변수_기본날짜
            Dim END_YMD As String = 변수_종료날짜

            i_일수 = DateDiff(DateInterval.Day, 변수_기본날짜, 변수_종료날짜)

            ' This view allows at most 7 days; the end box and the query's end are set to start plus 7.
            If i_일수 > 7 Then
                MsgBox(StringTable.StringTable.GetResourceString(973400), vbCritical)
                변수_종료날짜 = DateAdd(StringTable.StringTable.GetResourceString(973448), 7, 변수_기본날짜)
                EndDateMaskBox().Text = 변수_종료날짜
                END_YMD = 변수_종료날짜
            End If

            s_쿼리 = ""
            ' The query is assembled from string-table fragments, with the database name and both
            ' date strings inserted between them.
            s_쿼리 = StringTable.StringTable.GetResourceString(973454)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973476)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973524)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973640)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973688) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(973724)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973750) & START_YMD & StringTable.StringTable.GetResourceString(973776) & END_YMD & StringTable.StringTable.GetResourceString(973820)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973846)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(973880)

            ' The grid is rebound only when GetDatatable reports success. Otherwise it keeps its
            ' previous source.
            If DataAccess2.ServerRegistry.Server01.GetDatatable(s_쿼리, _dataAdapter2, _memoTable) Then
                GetHistoryGrid().DataSource = _memoTable
            End If

            ' The formatting below addresses columns 0 to 4 by position, so it depends on the
            ' query returning at least five columns in that order.
            GetHistoryGrid().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GetHistoryGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GetHistoryGrid().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GetHistoryGrid().Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GetHistoryGrid().Columns(0).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(973928)
            GetHistoryGrid().Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(973962)
            GetHistoryGrid().Columns(3).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(973992)
            GetHistoryGrid().Columns(0).Width = 100
            GetHistoryGrid().Columns(1).Width = 60
            GetHistoryGrid().Columns(2).Width = 60
            GetHistoryGrid().Columns(3).Width = 80
            GetHistoryGrid().Columns(4).Width = 250
            GetHistoryGrid().ClearSelection()
        End Sub

        ''' <summary>
        ''' The statistics button calls 가상계좌_통계_일별통계_한달일자_작성하기, which is a different routine from
        ''' the grid-preparation method at the top of this class.
        ''' </summary>
        Private Sub OnStatisticsButtonClick(sender As Object, e As EventArgs) Handles DailyStatsButton.Click

            가상계좌_통계_일별통계_한달일자_작성하기()

        End Sub


    End Class
End Namespace
