' Builds a per-date statement report from the `dc_won_log` table and shows it in
' `AgencyStatsGrid`, which the Excel button can export. `자료확인` runs a grouped query, binds the
' result to `AgencyGridServer5` and copies its first 13 columns into `AgencyStatsGrid` with fixed
' column names and formats. `통계보기_20250403` reads the same `AgencyGridServer5` rows into a
' 16-column layout and inserts subtotal rows whenever the date changes, so `AgencyGridServer5`
' must already be filled before it runs. Closing the form only hides it, so its fields and grid
' contents remain until the application exits.
Namespace ZENNENO
Public Class Frm_02_통계_상점_통계_계산서
    ''' <summary>
    ''' Each adapter/table pair is handed to `GetDatatable` as a pair. In the code here only
    ''' `dc5report_da` and `dc5report_Datatable` receive data, in `자료확인`.
    ''' </summary>
    Dim dc자료구분1_da As SqlClient.SqlDataAdapter
    Dim dc자료구분1_Datatable As DataTable

    Dim dc자료구분2_da As SqlClient.SqlDataAdapter
    Dim dc자료구분2_Datatable As DataTable

    Dim sbData_da As SqlClient.SqlDataAdapter
    Dim sbData_Datatable As DataTable

    Dim dc출금자료_da As SqlClient.SqlDataAdapter
    Dim dc출금자료_Datatable As DataTable

    Dim dc입금자료_da As SqlClient.SqlDataAdapter
    Dim dc입금자료_Datatable As DataTable

    Dim dc투입기_da As SqlClient.SqlDataAdapter
    Dim dc투입기_Datatable As DataTable

    Dim HP고객S_da As SqlClient.SqlDataAdapter
    Dim HP고객S_Datatable As DataTable

    Dim dc대리점_da As SqlClient.SqlDataAdapter
    Dim dc대리점_Datatable As DataTable

    Dim Pmtubsu_da As SqlClient.SqlDataAdapter
    Dim Pmtubsu_Datatable As DataTable

    Dim dc5report_da As SqlClient.SqlDataAdapter
    Dim dc5report_Datatable As DataTable

    Dim dc4REPORT_da As SqlClient.SqlDataAdapter
    Dim dc4report_Datatable As DataTable

    Dim dcREPORT_da As SqlClient.SqlDataAdapter
    Dim dcREPORT_Datatable As DataTable


    Dim HP계산서_da As SqlClient.SqlDataAdapter
    Dim HP계산서_Datatable As DataTable

    Dim PG서버_da As SqlClient.SqlDataAdapter
    Dim PG서버_Datatable As DataTable

    Dim PG서버_da2 As SqlClient.SqlDataAdapter
    Dim PG서버_Datatable2 As DataTable

    Dim PG서버입금_da As SqlClient.SqlDataAdapter
    Dim PG서버입금_Datatable As DataTable

    Dim PGDC자료구분_da As SqlClient.SqlDataAdapter
    Dim PGDC자료구분_Datatable As DataTable

    Dim PG시재금_da As SqlClient.SqlDataAdapter
    Dim PG시재금_Datatable As DataTable

    Dim PG에러카운트_da As SqlClient.SqlDataAdapter
    Dim PG에러카운트_Datatable As DataTable

    Dim PG자료구분_da As SqlClient.SqlDataAdapter
    Dim PG자료구분_Datatable As DataTable

    Dim PG지급예약_da As SqlClient.SqlDataAdapter
    Dim PG지급예약_Datatable As DataTable

    Dim PG출금데이터_da As SqlClient.SqlDataAdapter
    Dim PG출금데이터_Datatable As DataTable

    Dim 환급내역1_da As SqlClient.SqlDataAdapter
    Dim 환급내역1_Datatable As DataTable

    Dim 환급내역2_da As SqlClient.SqlDataAdapter
    Dim 환급내역2_Datatable As DataTable

    Dim 환급대행수정데이터_da As SqlClient.SqlDataAdapter
    Dim 환급대행수정데이터_Datatable As DataTable


    Dim PG입금_da As SqlClient.SqlDataAdapter
    Dim PG입금_Datatable As DataTable

    Dim PG입금2_da As SqlClient.SqlDataAdapter
    Dim PG입금2_Datatable As DataTable

    Dim PG_LOG_da As SqlClient.SqlDataAdapter
    Dim PG_LOG_Datatable As DataTable

    Dim d_call_da As SqlClient.SqlDataAdapter
    Dim d_call_Datatable As DataTable

    Dim dc출금_da As SqlClient.SqlDataAdapter
    Dim dc출금_Datatable As DataTable


    Dim PG출금데이터2_da As SqlClient.SqlDataAdapter
    Dim PG출금데이터2_Datatable As DataTable

    ''' <summary>
    ''' The `gsIngUse_*` fields hold form-wide state. Of these, only `gsIngUse_refresh` is read or
    ''' written in the code here, by `Frm_Load`.
    ''' </summary>
    Dim gsIngUse As Boolean
    Dim gsIngUse_chkday As String
    Dim gsIngUse_ckno As String
    Dim gsIngUse_machine_id As Long
    Dim gsIngUse_로봇번호 As Long
    Dim gsIngUse_refresh As Boolean = False
    Dim g계산 As Boolean = True
    Dim gsIngUse_NowRow As Long
    Dim gsIngUse_bankname As String
    Const col실행날짜 As Integer = 10
    Dim bl통계중단 As Boolean

    Const col_준비금 As Integer = 9
    ''' <summary>
    ''' `New Integer(10)` creates 11 elements (indexes 0 to 10), because the VB bound is the upper
    ''' index, not the length.
    ''' </summary>
    Dim col_신권 As Integer() = New Integer(10) {}
    Const col_거래일시 As Integer = 22
    Dim col_구권 As Integer() = New Integer(23) {}
    Const col_대리점id As Integer = 26

    Dim page_sum_ok As Long

    ''' <summary>
    ''' Sized by `col_대리점id`, so each array has 27 slots (indexes 0 to 26), one per column constant
    ''' up to the agency id column.
    ''' </summary>
    Dim g거래일시() As String = New String(col_대리점id) {}
    Dim g시작일시() As String = New String(col_대리점id) {}
    Dim g종료일시() As String = New String(col_대리점id) {}

    Dim 기존걸럼금 As Boolean = False

    Dim 자료1 As Long
    Dim 자료2 As Long
    Dim 자료3 As Long
    Dim 자료4 As Long
    Dim 자료5 As Long
    Dim 자료6 As Long
    Dim 자료7 As Long

    Dim gsIngUse_DB종류 As Integer
    Dim gsIngUse_code As Long
    Dim 결과 As Integer = 0
    Dim gsIngUse_감시날짜 As Date

    ''' <summary>
    ''' Queries the statistics, fills `AgencyGridServer5`, then builds `AgencyStatsGrid` from it.
    ''' The wait cursor and warning panel stay up until the copy and formatting at the end are done.
    ''' </summary>
    Public Sub 자료확인()
        Dim 대리점5번DB숫자 As Integer
        Dim 대리점6번DB숫자 As Integer
        Dim 대리점7번DB숫자 As Integer
        Dim 대리점8번DB숫자 As Integer
        Dim 대리점9번DB숫자 As Integer
        Dim 대리점10번DB숫자 As Integer
        Dim ss1 As Integer

        ' Turns on double buffering before thousands of cell writes, so the grid does not flicker
        ' while it is filled cell by cell.
        SetDoubleBuffered(Me.AgencyStatsGrid)
        Me.Cursor = Cursors.WaitCursor

        Dim nowdatadate = Format(Now, "yyyy-MM-dd")

        ' `DoEvents` lets the warning panel paint before the blocking query runs on the UI thread.
        Me.WarningPanel.Visible = True
        System.Windows.Forms.Application.DoEvents()

        Dim s날짜 As String
        Dim e날짜 As String
        ' Assigning the masked text to a `Date` relies on VB's implicit string-to-date conversion.
        ' Text that cannot be parsed throws here, before any query runs.
        Dim start As Date = Me.StartDateMask.Text
        Dim endd As Date = Me.EndDateMask.Text

        ' Both bounds come from the start date. The date is converted back to a string in the
        ' current culture's format and then concatenated into the SQL text.
        s날짜 = start
        e날짜 = start & ""

        Dim query As String = ""
        Dim ii As Integer

        query += ""
        ' The inner SELECT reads `dc_won_log` and takes `Left(거래일시,10)` as `조회날짜`. For a value
        ' such as "2024-05-01 13:22:05", that gives "2024-05-01", so the outer GROUP BY produces
        ' one row per calendar day.
        query = "SELECT"
        query += " 조회날짜,"
        query += " sum(dc입금 + dc출금 + DCV출금) as 출금건수,"
        query += " 전체합,"
        query += " 신권,"
        query += " 구권,"
        query += " 불량권,"
        query += " 원권_체크번호,"
        query += " 투입기_구권,"
        query += " 충전기_구권,"
        query += " 계수기_구권,"
        query += " 신권_체크번호,"
        query += " 투입기_신권,"
        query += " 충전기_신권,"
        query += " 계수기_신권,"
        query += " SUM(입금) AS 입금,"
        query += " SUM(출금) AS 출금,"
        query += " SUM(DCV출금) AS DCV출금,"
        query += " 분배금,"
        query += " 입금액 as '재활용입금금액',"
        query += " 출금액 as '재활용출금금액',"
        query += " DCV출금액,"
        query += " 입금건수,"
        query += " 출금건수,"
        query += " DCV출금건수,"
        query += " 거래일시,"
        query += " 대리점id"
        query += " FROM"
        query += " (SELECT"
        query += " Left(거래일시,10) 조회날짜,"
        query += " WHERE 거래일시 between '" & s날짜 & "' and '" & e날짜 & "영업'"
        query += "" & AppGlobals.GlobalState.DatabaseName & ""
        ' `전체합` is computed per source row as the money-in columns minus `출금` and `DCV출금`.
        ' Example: 신권 100, 구권 50, others 0, 입금 30, 출금 40, DCV출금 10 gives 180 − 50 = 130.
        query += " (신권 + 구권 + 불량권 + 투입기_구권 +  투입기_신권 + 입금) - (출금 + DCV출금) 전체합,"
        query += " 신권, 구권, 불량권,"
        query += " 원권_체크번호,"
        query += " 투입기_구권,"
        query += " 충전기_구권,"
        query += " 계수기_구권,"
        query += " 신권_체크번호,"
        query += " 투입기_신권,"
        query += " 충전기_신권,"
        query += " 계수기_신권,"
        query += " 입금,"
        query += " 출금,"
        query += " DCV출금,"
        query += " 분배금,"
        query += " 입금액,"
        query += " 출금액,"
        query += " DCV출금액,"
        query += " 입금건수,"
        query += " 출금건수,"
        query += " DCV출금건수,"
        query += " 거래일시,"
        query += " 대리점id"
        query += " FROM dc_won_log"
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += "" & s날짜 & "" & e날짜 & ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += ""
        query += " ) t"
        query += " Group BY 조회날짜"
        query += " order by 조회날짜, 대리점ID asc"

        ' The loop counts servers 5 to 10, but only the server 5 branch fetches rows. The counts
        ' for servers 6 to 10 keep their default of 0.
        Dim 서버번호 As Integer = 0
        For 서버번호 = 5 To 10
            If 서버번호 = 5 Then AppGlobals.GlobalState.ServerName = ""
            ' Shows the current server number in the progress label, and `DoEvents` repaints it
            ' before the next step.
            Me.ProgressLabel.Text = "" & 서버번호 & ""
            System.Windows.Forms.Application.DoEvents()

            If 서버번호 = 5 Then
                ' Uses `Server01` for server number 5. The grid is bound and its row count taken
                ' only when `GetDatatable` reports success, so a failed query leaves the count at
                ' 0 and the copy loop below does nothing.
                If DataAccess2.ServerRegistry.Server01.GetDatatable(query, dc5report_da, dc5report_Datatable) Then
                    '보이기
                    AgencyGridServer5.DataSource = dc5report_Datatable

                    대리점5번DB숫자 = AgencyGridServer5.RowCount
                End If
            End If
        Next

        ' The display grid is sized to the sum of all server counts. Because only server 5 is
        ' filled, this equals server 5's row count.
        AgencyStatsGrid.RowCount = 대리점5번DB숫자 + 대리점6번DB숫자 + 대리점7번DB숫자 + 대리점8번DB숫자 + 대리점9번DB숫자 + 대리점10번DB숫자

        ' `ss1` is the row offset where server 5's rows begin in `AgencyStatsGrid`. At 0, the rows
        ' line up one-to-one.
        ss1 = 0

        ' Column count and names are set after `RowCount`, so each existing row gains the 13 cells
        ' before the copy loop indexes them.
        AgencyStatsGrid.ColumnCount = 13
        AgencyStatsGrid.Columns.Item(0).Name = "조회날짜"
        AgencyStatsGrid.Columns.Item(1).Name = "계산서번호"
        AgencyStatsGrid.Columns.Item(2).Name = "대리점명"
        AgencyStatsGrid.Columns.Item(3).Name = "계산서명"
        AgencyStatsGrid.Columns.Item(4).Name = "합계"
        AgencyStatsGrid.Columns.Item(5).Name = "현구권"
        AgencyStatsGrid.Columns.Item(6).Name = "신권"
        AgencyStatsGrid.Columns.Item(7).Name = "출금기투입"
        AgencyStatsGrid.Columns.Item(8).Name = "사원권"
        AgencyStatsGrid.Columns.Item(9).Name = "출금액"
        AgencyStatsGrid.Columns.Item(10).Name = "입금액"
        AgencyStatsGrid.Columns.Item(11).Name = "지급예약"
        AgencyStatsGrid.Columns.Item(12).Name = "계산번호"

        Dim nn2 As Integer = 0

        Dim sql_취합 As String = ""

        Dim allsum As Long = 0
        Dim sql거래일시 As String = ""
        ' Copies row by row. The date read into `sql거래일시` is not used later in this loop.
        For yy As Integer = 0 To 대리점5번DB숫자 - 1

            If AgencyGridServer5.Rows(yy).Cells(0).Value Is Nothing Then
                sql거래일시 = ""
            Else
                sql거래일시 = AgencyGridServer5.Rows(yy).Cells(0).Value.ToString
            End If


            ' Copies cells 0 to 12 by position, so the display columns take whatever the query's
            ' first 13 columns are, regardless of the names given above. Null cells become an
            ' empty string.
            For ii = 0 To 12
                If AgencyGridServer5.Rows(yy).Cells(ii).Value Is Nothing Then
                    AgencyStatsGrid.Rows(yy + ss1).Cells(ii).Value = ""
                Else
                    ' Columns 9 to 11 are run through `Fix`, which parses the text as a number and
                    ' drops the fraction. For example, "1234567.8" becomes 1234567, which the
                    ' `#,###` format below shows as "1,234,567".
                    If ii > 8 And ii < 12 Then
                        AgencyStatsGrid.Rows(yy + ss1).Cells(ii).Value = Fix(AgencyGridServer5.Rows(yy).Cells(ii).Value.ToString)
                    Else
                        AgencyStatsGrid.Rows(yy + ss1).Cells(ii).Value = AgencyGridServer5.Rows(yy).Cells(ii).Value.ToString
                    End If


                End If

            Next
        Next

        ' 계산 컬럼 정령
        AgencyStatsGrid.Columns.Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        AgencyStatsGrid.Columns.Item(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        AgencyStatsGrid.Columns.Item(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' With `#,###`, a value of 0 is displayed as an empty cell, because the pattern has no
        ' required digit.
        AgencyStatsGrid.Columns.Item(9).DefaultCellStyle.Format = "#,###"
        AgencyStatsGrid.Columns.Item(10).DefaultCellStyle.Format = "#,###"
        AgencyStatsGrid.Columns.Item(11).DefaultCellStyle.Format = "#,###"


        AgencyStatsGrid.Columns.Item(2).Width = 150
        AgencyStatsGrid.Columns.Item(3).Width = 200
        AgencyStatsGrid.Columns.Item(4).Width = 200

        ' `ResumeLayout` is called even though no matching `SuspendLayout` appears in this method.
        Me.AgencyStatsGrid.ResumeLayout()
        Me.Cursor = Cursors.Default
        Me.WarningPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds `AgencyStatsGrid` from `AgencyGridServer5` with a subtotal block each time the date
    ''' in column 0 changes. Only the first parameter is read. It is an `Object`, so it is
    ''' implicitly converted wherever it is used as a row count or loop bound.
    ''' </summary>
    Public Sub 통계보기_20250403(ByVal i_대리점5번DB숫자 As Object, ByVal i_대리점6번DB숫자 As Object, ByVal i_대리점7번DB숫자 As Object, ByVal i_대리점8번DB숫자 As Object, ByVal i_대리점9번DB숫자 As Object, ByVal i_대리점10번DB숫자 As Object)
        Dim k As Integer

        Dim dajum_sum As Long

        ' Starts with one display row per source row. Each date change adds three more rows, and
        ' the end of the method adds one.
        Me.AgencyStatsGrid.RowCount = i_대리점5번DB숫자
        k = 0
        Me.AgencyStatsGrid.ColumnCount = 16
        AgencyStatsGrid.Columns.Item(0).Name = "조회날짜"
        AgencyStatsGrid.Columns.Item(1).Name = "계산서번호"
        AgencyStatsGrid.Columns.Item(2).Name = "대리점명"
        AgencyStatsGrid.Columns.Item(3).Name = "계산서명"
        AgencyStatsGrid.Columns.Item(4).Name = "합계"
        AgencyStatsGrid.Columns.Item(5).Name = "현구권"
        AgencyStatsGrid.Columns.Item(6).Name = "신권"
        AgencyStatsGrid.Columns.Item(7).Name = "출금기투입"
        AgencyStatsGrid.Columns.Item(8).Name = "사원권"
        AgencyStatsGrid.Columns.Item(9).Name = "출금액"
        AgencyStatsGrid.Columns.Item(10).Name = "입금액"
        AgencyStatsGrid.Columns.Item(11).Name = "지급예약"
        AgencyStatsGrid.Columns.Item(12).Name = "계산번호"
        AgencyStatsGrid.Columns.Item(13).Name = "선입금"
        AgencyStatsGrid.Columns.Item(14).Name = "출금건수"
        AgencyStatsGrid.Columns.Item(15).Name = "계산서구분"

        Dim 이전대리점날짜 As String = ""

        ' 날짜별 계산

        dajum_sum = 0

        Dim dae_name As String = ""

        ' Reads row 0 to seed the previous date, so `AgencyGridServer5` needs at least one row.
        ' With no rows, this line throws.
        If AgencyGridServer5.Rows(0).Cells(0).Value Is Nothing Then
            이전대리점날짜 = ""
        Else
            이전대리점날짜 = AgencyGridServer5.Rows(0).Cells(0).Value.ToString
        End If

        For jj As Integer = 0 To i_대리점5번DB숫자 - 1 Step +1

            If AgencyGridServer5.Rows(jj).Cells(0).Value Is Nothing Then
                dae_name = ""
            Else
                dae_name = AgencyGridServer5.Rows(jj).Cells(0).Value.ToString
            End If

            ' On a date change, writes a subtotal row for the previous date and then skips two
            ' rows. Example with dates A, A, B: rows 0 and 1 hold the A data. Row 2 stays empty.
            ' Row 3 is the A subtotal with `소계` in column 1. Row 4 is empty. B lands at row 5,
            ' because `jj + k` = 2 + 3.
            If 이전대리점날짜 <> dae_name Then

                k = k + 1

                AgencyStatsGrid.RowCount = AgencyStatsGrid.RowCount + 1
                AgencyStatsGrid.Rows(jj + k).Cells(0).Value = 이전대리점날짜
                AgencyStatsGrid.Rows(jj + k).Cells(1).Value = "소계"
                ' The subtotal goes in column 7. The running total is built from each row's column
                ' 7 value and written into column 6 of each data row.
                AgencyStatsGrid.Rows(jj + k).Cells(7).Value = dajum_sum


                이전대리점날짜 = dae_name
                ' The running total restarts for the new date, so each subtotal covers only one
                ' date's rows.
                dajum_sum = 0


                k = k + 1
                k = k + 1


                AgencyStatsGrid.RowCount = AgencyStatsGrid.RowCount + 1
                AgencyStatsGrid.RowCount = AgencyStatsGrid.RowCount + 1
            End If


            ' Copies source cells 0 to 14 as text. Column 15 is set to `통계` on each pass, marking
            ' the row as a data row rather than a subtotal.
            For m = 0 To 14

                If AgencyGridServer5.Rows(jj).Cells(m).Value Is Nothing Then
                    AgencyStatsGrid.Rows(jj + k).Cells(m).Value = ""
                Else
                    AgencyStatsGrid.Rows(jj + k).Cells(m).Value = AgencyGridServer5.Rows(jj).Cells(m).Value.ToString
                End If
                AgencyStatsGrid.Rows(jj + k).Cells(15).Value = "통계"
            Next
            ' `Fix` on the text of cell 7 adds its whole-number part to the running total.
            ' Example: 500 then 250.9 gives 500 and then 750.
            dajum_sum = dajum_sum + Fix(AgencyGridServer5.Rows(jj).Cells(7).Value.ToString)
            AgencyStatsGrid.Rows(jj + k).Cells(6).Value = dajum_sum

        Next

        System.Windows.Forms.Application.DoEvents()

        ' After the loop, no subtotal is written for the last date. The total is reset and one
        ' more empty row is appended.
        dajum_sum = 0

        k = k + 1
        AgencyStatsGrid.RowCount = AgencyStatsGrid.RowCount + 1
    End Sub

    ''' <summary>
    ''' Clicking either date box opens the shared picker, which writes the chosen date into that
    ''' masked box.
    ''' </summary>
    Private Sub EndDateMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateMask.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(EndDateMask, "")
    End Sub

    Private Sub StartDateMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateMask.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDateMask, "")
    End Sub

    ''' <summary>
    ''' Hides the form and cancels the close unless the application is exiting or Windows is
    ''' shutting down. This keeps the same instance and its loaded grid for the next time it is
    ''' shown.
    ''' </summary>
    Private Sub Frm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' `On Error Resume Next` makes any failure while setting the default dates skip to the
        ' next statement instead of aborting the load.
        On Error Resume Next
        ' `gsIngUse_refresh` is false while the date boxes are filled programmatically and set to
        ' true only after both hold today's date in `yyyy-MM-dd` form.
        gsIngUse_refresh = False
        Dim npnowdate = Format(Now, "yyyy-MM-dd")

        Me.StartDateMask.Text = npnowdate
        Me.EndDateMask.Text = npnowdate

        gsIngUse_refresh = True
    End Sub

    Public Sub 감시상태변경()


    End Sub

    Private Sub CheckStatsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStatsButton.Click
        자료확인()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    Private Sub ExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelButton.Click
        ' Exports the display grid, not the query grid. The file name is built from the
        ' application directory, "통계\", today's date as `yyyyMMdd` and "_계산서.xlsx", so a second
        ' export on the same day uses the same name.
        ScriptTools.Helpers.ExportGrid(Me.AgencyStatsGrid, My.Application.Info.DirectoryPath & "통계\" & Format(Now, "yyyyMMdd") & "_계산서" & ".xlsx", True)
    End Sub


    Private Sub StartDateMask_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles StartDateMask.MaskInputRejected

    End Sub

    ''' <summary>
    ''' `DoubleBuffered` is a protected property of `Control`, so it is reached through reflection
    ''' with the `NonPublic` and `Instance` flags. `GetProperty` returning `Nothing` would make
    ''' `SetValue` throw.
    ''' </summary>
    Private Sub SetDoubleBuffered(grid As DataGridView)
        Dim dgvType As Type = grid.[GetType]()
        Dim pi As Reflection.PropertyInfo = dgvType.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(grid, True, Nothing)
    End Sub

End Class
End Namespace
