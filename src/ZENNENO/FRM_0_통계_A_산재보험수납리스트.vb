' Windows Forms screen that totals 산재보험수납 delivery records for one month and drills down from
' servers to drivers to per-day counts. Every query embeds the shared period strings Str_읽을_기간1/2.
' Load (through 일자검색하기), Btn_검색 and Btn_서버전체내역 recompute them from the start-date box, so that
' step must come before grids are filled. Clicking a server row stores its name, pushes it into
' the global server setting and writes its S_적립금액 total into that row, then lists drivers with
' their counts; clicking a driver stores the name without its "▶ " prefix in Str_현재기사, which the
' detail queries filter on. The detail buttons fill DBG_배달원_통계 and DBG_배달원_일별건수, then
' 해당기사_출근_배달건수_정리하기 copies daily totals into matching statistics rows and highlights them.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class FRM_0_통계_A_산재보험수납리스트
    ''' <summary>
    ''' Name of the server row last loaded; comparing against it lets a repeated click on the same
    ''' row skip re-querying.
    ''' </summary>
    Dim Str_현재서버 As String = ""
    ''' <summary>
    ''' Driver name without the "▶ " prefix, set by clicking a driver row and cleared by Btn_전체검색;
    ''' only 해당_배달원읽어오기 treats an empty value as no filter, while the other detail queries embed it
    ''' as it stands.
    ''' </summary>
    Dim Str_현재기사 As String = ""

    Dim Dt_대리점 As DataTable
    Dim Da_대리점 As SqlDataAdapter

    Dim Dt_거래처 As DataTable
    Dim Da_거래처 As SqlDataAdapter

    Dim Dt_상세내역 As DataTable
    Dim Da_상세내역 As SqlDataAdapter

    Dim Dt_배달원 As DataTable
    Dim da_배달원 As SqlDataAdapter

    Dim Dt_일별건수 As DataTable
    Dim Da_일별건수 As SqlDataAdapter

    ''' <summary>
    ''' Period bounds as yyyy-MM-dd followed by a space, from the first to the last day of the
    ''' chosen month; every query concatenates them into its date filters.
    ''' </summary>
    Dim Str_읽을_기간1 As String = ""
    Dim Str_읽을_기간2 As String = ""

    Private Sub DBG_서버명_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_서버명.CellClick
        ' Header clicks (negative RowIndex) are ignored, as are rows whose first two characters
        ' equal a marker symbol; the first test looks at the clicked row, the second at
        ' CurrentRow.
        If e.RowIndex < 0 OrElse Mid(DBG_서버명.Rows(e.RowIndex).Cells(0).Value.ToString(), 1, 2) = "□" Then Exit Sub
        If (Mid(DBG_서버명.CurrentRow.Cells(0).Value.ToString(), 1, 2) = "■") Then
            Exit Sub
        End If
        Dim i_대리점 As Integer = e.RowIndex

        ' Str_현재서버 is updated before the query runs. If the read fails, it is cleared so another
        ' click on the same row repeats it.
        If Str_현재서버 <> DBG_서버명.CurrentRow.Cells(0).Value.ToString() Then
            ' Reading the server total first also sets the global server name and runs
            ' ServerSetup.Configure, so that step precedes the driver query below.
            Str_현재서버 = DBG_서버명.CurrentRow.Cells(0).Value.ToString()
            해당서버_대리점읽기(i_대리점)

            ' Driver names get a "▶ " prefix here, and DBG_대리점명_CellMouseUp drops the first two
            ' characters to recover the plain name, so both must change together. The 배달건수 join is
            ' limited to 출근일자 inside the period, while 배달완료 rows are not date-filtered here.
            Dim strSelect As String = "SELECT   '▶ ' + C.기사명 1 , sum(b.배달건수)   "
            strSelect += " FROM 배달완료 as a left JOIN   "
            strSelect += " 배달건수 as B on a.관리번호 = b.관리번호 and a.배달구분 = b.배달구분 and b.출근일자 >= '" & Str_읽을_기간1 & "' And b.출근일자 <= '" & Str_읽을_기간2 & "' inner  join "
            strSelect += " 배달원원장 as c on a.배달완료_배달원ID = c.ID "
            strSelect += " where  A.배달구분 = '산재보험수납' group by  c.기사명"

            If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, Da_대리점, Dt_대리점) = False Then
                Str_현재서버 = ""
                Exit Sub
            End If

            ' Columns are addressed by position: 0 is the prefixed driver name, 1 the summed
            ' count, right-aligned with thousands separators (12345 shows as 12,345).
            DBG_대리점명.DataSource = Dt_대리점
            DBG_대리점명.Columns(0).Width = 180
            DBG_대리점명.Columns(1).Width = 100
            DBG_대리점명.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DBG_대리점명.Columns(1).DefaultCellStyle.Format = "#,##0"
            DBG_대리점명.ClearSelection()

        End If

    End Sub

    ''' <summary>
    ''' Sums S_적립금액 of 산재보험수납 records received within the period and writes the total into the
    ''' S_적립금액 column of the given DBG_서버명 row, so that grid must have a column by that name. Called
    ''' from the server click and, per eligible row, from Btn_검색.
    ''' </summary>
    Public Sub 해당서버_대리점읽기(ByVal i_대리점 As Integer)

        ' The global server name comes from Str_현재서버, so callers assign that field before calling.
        AppGlobals.GlobalState.gstr_현재서버명 = Str_현재서버
        ServerLauncher.ServerSetup.Configure()

        Dim sqlConn As SqlConnection
        Dim Dr As SqlDataReader = Nothing

        Dim strSelect As String = ""
        sqlConn = New SqlConnection()

        strSelect = "select sum(A.S_적립금액)S_적립금액"
        strSelect += " FROM 배달완료 as a"
        strSelect += " where A.배달구분 = '산재보험수납'"
        strSelect += " and a.접수일자 BETWEEN '" + Str_읽을_기간1 + "' and  '" + Str_읽을_기간2 + "'"

        Dim 합계금액 As Int64 = 0

        Try
            DataAccess2.ServerRegistry.Server01.GetReader(sqlConn, strSelect, Dr)

            ' The SUM query has no GROUP BY and yields one row; the loop keeps the last value
            ' read.
            Do Until Dr.Read = False
                합계금액 = Val(Dr("S_적립금액"))

            Loop
            DataAccess2.ServerRegistry.Server01.CloseReader(sqlConn, Dr)

        Catch ex As Exception
            ' On error the message is shown and the reader closed; 합계금액 stays 0, so 0 is still
            ' written into the row below.
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Server01.CloseReader(sqlConn, Dr)
        End Try

        DBG_서버명.Rows(i_대리점).Cells("S_적립금액").Value = 합계금액
        DBG_서버명.Columns("S_적립금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_서버명.Columns("S_적립금액").DefaultCellStyle.Format = "#,##0"

    End Sub


    Private Sub DBG_거래처_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_대리점명.CellContentClick

    End Sub

    Private Sub DBG_대리점명_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DBG_대리점명.CellMouseUp
        ' Header row and row-header clicks have index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        DBG_대리점명.CurrentCell = DBG_대리점명.Rows(e.RowIndex).Cells(e.ColumnIndex)

        ' Mid from position 3 drops the two-character "▶ " prefix added by the server-click query,
        ' leaving only the name.
        Str_현재기사 = Mid(DBG_대리점명.Rows(e.RowIndex).Cells(0).Value.ToString(), 3).Trim()
        해당_배달원읽어오기()
    End Sub


    ''' <summary>
    ''' Lists each driver with the total 배달건수 of 산재보험수납 records received in the period and binds the
    ''' result to DBG_기사리스트. Unlike the server-click query, the 배달건수 join here has no 출근일자 limit.
    ''' </summary>
    Public Sub 해당_배달원읽어오기()


        Dim strSelect As String = "SELECT   c.기사명 , sum(b.배달건수)배달건수   FROM "
        strSelect += " 배달완료 as a   left JOIN   배달건수 as B  on a.관리번호 = b.관리번호 and a.배달구분 = b.배달구분 "
        strSelect += " inner  join   배달원원장 as c on a.배달완료_배달원ID = c.ID  "
        strSelect += " where  A.배달구분 = '산재보험수납'  And a.접수일자 BETWEEN '" + Str_읽을_기간1 + "' and  '" + Str_읽을_기간2 + "' "

        ' An empty Str_현재기사, as left by Btn_전체검색, lists all drivers; single quotes are doubled so
        ' a name containing one stays inside the SQL literal.
        If Str_현재기사 <> "" Then
            strSelect += " and  C.기사명 = '" & Replace(Str_현재기사, "'", "''") & "' "
        End If

        strSelect += " group by c.기사명  "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, Da_거래처, Dt_거래처) = False Then
            Exit Sub
        End If

        DBG_기사리스트.DataSource = Dt_거래처
        DBG_기사리스트.Columns(0).Width = 180
        DBG_기사리스트.Columns(1).Width = 180
        DBG_기사리스트.Columns(1).Width = 100
        DBG_기사리스트.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_기사리스트.Columns(1).DefaultCellStyle.Format = "#,##0"
        DBG_기사리스트.ClearSelection()
        ' DoEvents lets the grid repaint before the handler returns.
        Application.DoEvents()

    End Sub

    Private Sub FRM_0_통계_A_산재보험수납리스트_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Startup gives the server grid a single "■조회" row, sets the date boxes to the first of
        ' this month and today, then computes the period from the start box.
        DBG_서버명.RowCount = 1
        DBG_서버명.Rows(0).Cells(0).Value = "■조회"

        DBG_서버명.ClearSelection()

        msk검색시작일자.Text = Format(Now, "yyyy/MM/01")
        msk검색종료일자.Text = Format(Now, "yyyy/MM/dd")

        일자검색하기()

    End Sub

    ''' <summary>
    ''' Filters the period's 산재보험수납 records to the current driver and to a 배달일자 equal to column 0 of
    ''' the DBG_기사리스트 row with the clicked index, and shows them in DBG_기사_상세내역.
    ''' </summary>
    Private Sub DBG_기사_상세내역_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_기사_상세내역.CellContentClick

        Dim i_row = e.RowIndex

        If i_row < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim 거래처 = DBG_기사리스트.Rows(i_row).Cells(0).Value.ToString()

        ' From here on, an exception in any statement is skipped and execution continues with the
        ' next line, so formatting a column the result lacks raises no error.
        On Error Resume Next


        ' The inner query joins 배달건수 by 관리번호 and 출근일자 in the period; the outer WHERE then filters
        ' the derived table by driver and date column names.
        Dim strSelect As String = "select * FROM (SELECT C.기사명, B.배달일자, B.배달건수  FROM  배달완료 as a left JOIN   배달건수 as B on a.관리번호 = b.관리번호 and b.출근일자 >= '" & Str_읽을_기간1 & "'  And b.출근일자 <= '" & Str_읽을_기간2 & "' "
        strSelect += " inner join   배달원원장 as c on a.배달완료_배달원ID = c.ID  where  A.배달구분 = '산재보험수납'  and a.접수일자 BETWEEN   '" & Str_읽을_기간1 & "' and  '" & Str_읽을_기간2 & "') as  tempTable  "
        strSelect += " where 기사명 = '" & Replace(Str_현재기사, "'", "''") & "' and     배달일자 =  '" & Replace(거래처, "'", "''") & "' "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, Da_상세내역, Dt_상세내역) = False Then Exit Sub

        DBG_기사_상세내역.DataSource = Dt_상세내역

        DBG_기사_상세내역.Columns(3).DefaultCellStyle.Format = "#,##0"
        DBG_기사_상세내역.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DBG_기사_상세내역.Columns(0).Width = 180

        DBG_기사_상세내역.Columns(1).Width = 180
        DBG_기사_상세내역.Columns(2).Width = 100
        DBG_기사_상세내역.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DBG_기사_상세내역.Columns(2).DefaultCellStyle.Format = "#,##0"


        DBG_기사_상세내역.ClearSelection()


    End Sub

    Private Sub DBG_거래처_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Export paths are the application folder's ExcelSave plus today as yyyyMMdd and a fixed
    ''' suffix, so a second export on the same day reuses the same file name.
    ''' </summary>
    Private Sub Btn_대리점합계액셀_Click(sender As Object, e As EventArgs) Handles Btn_대리점합계액셀.Click
        ScriptTools.Helpers.ExportGrid(DBG_대리점명, My.Application.Info.DirectoryPath + "\ExcelSave\" + Format(Now, "yyyyMMdd") + "산재보험수납대리점합계.xls", True)
    End Sub

    Private Sub Btn_기사합계액셀_Click(sender As Object, e As EventArgs) Handles Btn_기사합계액셀.Click
        ScriptTools.Helpers.ExportGrid(DBG_기사리스트, My.Application.Info.DirectoryPath + "\ExcelSave\" + Format(Now, "yyyyMMdd") + "산재보험수납전체조회.xls", True)
    End Sub

    Private Sub msk검색시작일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk검색시작일자.MaskInputRejected

    End Sub

    Private Sub msk검색시작일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk검색시작일자.MouseClick
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색시작일자, "All")
    End Sub

    Private Sub msk검색종료일자_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk검색종료일자.MaskInputRejected

    End Sub

    Private Sub msk검색종료일자_MouseClick(sender As Object, e As MouseEventArgs) Handles msk검색종료일자.MouseClick
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(msk검색종료일자, "All")
    End Sub

    ''' <summary>
    ''' Recomputes the period with the same steps as 일자검색하기, then reloads the server total for each
    ''' eligible row.
    ''' </summary>
    Private Sub Btn_검색_Click(sender As Object, e As EventArgs) Handles Btn_검색.Click
        Dim Str_읽을_내용1 As String
        Dim Str_읽을_내용2 As String
        Str_읽을_내용1 = ""
        Str_읽을_내용2 = ""


        Dim strD_전체날짜 As Date = msk검색시작일자.Text & "/01"
        Dim strDate_당월1 As String = Format(DateAdd("m", 1, strD_전체날짜), "yyyy-MM-dd")
        Dim strDate_당월2 As Date = Format(DateAdd("d", -1, strDate_당월1), "yyyy-MM-dd")

        Str_읽을_내용1 = Format(strD_전체날짜, "yyyy-MM-dd") & " "
        Str_읽을_내용2 = Format(strDate_당월2, "yyyy-MM-dd") & " "

        Str_읽을_기간1 = Str_읽을_내용1
        Str_읽을_기간2 = Str_읽을_내용2

        Dim iRow As Integer
        ' Only rows 3 through 10 are read, capped at the last existing row; with the single row
        ' created by Load the range 3 To 0 is empty and nothing is read.
        For iRow = 3 To Math.Min(10, DBG_서버명.RowCount - 1)

            If Mid(DBG_서버명.Rows(iRow).Cells(0).Value.ToString(), 1, 2) = "□" Then
            Else
                Dim i_대리점 As Integer = iRow
                ' Set per row because 해당서버_대리점읽기 reads it for the global server name; after the
                ' loop it holds the last row read.
                Str_현재서버 = DBG_서버명.Rows(iRow).Cells(0).Value.ToString()
                해당서버_대리점읽기(i_대리점)

            End If
        Next

        Application.DoEvents()

    End Sub

    Private Sub DBG_서버명_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBG_서버명.CellContentClick

    End Sub

    ''' <summary>
    ''' Derives Str_읽을_기간1/2 from the start-date box as the first and last day of that month; the
    ''' end-date box is not read.
    ''' </summary>
    Public Sub 일자검색하기()

        Dim Str_읽을_내용1 As String
        Dim Str_읽을_내용2 As String
        Str_읽을_내용1 = ""
        Str_읽을_내용2 = ""


        ' The start text plus "/01" is parsed as a date; adding one month and then subtracting one
        ' day gives the month's last day, so for a 30-day month the first of the next month minus
        ' a day is day 30.
        Dim strD_전체날짜 As Date = msk검색시작일자.Text & "/01"
        Dim strDate_당월1 As String = Format(DateAdd("m", 1, strD_전체날짜), "yyyy-MM-dd")
        Dim strDate_당월2 As Date = Format(DateAdd("d", -1, strDate_당월1), "yyyy-MM-dd")

        ' The trailing space ends up inside the quoted SQL literals, as in BETWEEN 'yyyy-MM-01 '
        ' and 'yyyy-MM-30 '.
        Str_읽을_내용1 = Format(strD_전체날짜, "yyyy-MM-dd") & " "
        Str_읽을_내용2 = Format(strDate_당월2, "yyyy-MM-dd") & " "

        Str_읽을_기간1 = Str_읽을_내용1
        Str_읽을_기간2 = Str_읽을_내용2
    End Sub

    ''' <summary>
    ''' Clearing the driver filter makes 해당_배달원읽어오기 list every driver.
    ''' </summary>
    Private Sub Btn_전체검색_Click(sender As Object, e As EventArgs) Handles Btn_전체검색.Click
        Str_현재기사 = ""
        해당_배달원읽어오기()
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Loads the current driver's per-day records into DBG_배달원_통계, then that driver's daily
    ''' summary, then merges the two; the wait cursor is reset on each exit path.
    ''' </summary>
    Private Sub 색Btn_기사내역검_Click(sender As Object, e As EventArgs) Handles 색Btn_기사내역검.Click
        Me.Cursor = Cursors.WaitCursor

        Dim strSelect As String = "SELECT   c.기사명 , b.배달일자, b.배달건수  "
        ' 관리번호 ranges compare as strings, so '1500' falls in '1000'-'1999' and also in the 일반
        ' range '0000'-'6999', adding its 배달건수 to both 대면 and 일반.
        strSelect += " ,SUM(CASE WHEN (관리번호 >= '1000' And 관리번호 <= '1999')   THEN   배달건수 ELSE  0 END) 대면   "
        strSelect += " ,SUM(CASE WHEN (관리번호 >= '0000' And 관리번호 <= '6999') or (관리번호 >= '8000' And 관리번호 <= '8999')   THEN   배달건수 ELSE  0 END) 일반    FROM "
        strSelect += " 배달완료 as a   left JOIN   배달건수 as B  on a.관리번호 = b.관리번호"
        strSelect += " inner  join   배달원원장 as c on a.배달완료_배달원ID = c.ID  "
        strSelect += " where  A.배달구분 = '산재보험수납'  and a.접수일자 BETWEEN '" & Str_읽을_기간1 & "'   and  '" & Str_읽을_기간2 & "' "

        strSelect += " and  C.기사명 = '" & Replace(Str_현재기사, "'", "''") & "'"
        ' Grouping includes 배달건수 itself, so rows are per driver, day and count, newest 배달일자 first.
        strSelect += " group by c.기사명 , b.배달일자, b.배달건수 ORDER BY 배달일자 DESC"

        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, da_배달원, Dt_배달원) = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        DBG_배달원_통계.DataSource = Dt_배달원

        DBG_배달원_통계.Columns(3).DefaultCellStyle.Format = "#,##0"
        DBG_배달원_통계.Columns(4).DefaultCellStyle.Format = "#,##0"
        ' Optional formatting runs only when the result has that many columns.
        If DBG_배달원_통계.ColumnCount > 6 Then DBG_배달원_통계.Columns(6).DefaultCellStyle.Format = "#,##0"
        If DBG_배달원_통계.ColumnCount > 7 Then DBG_배달원_통계.Columns(7).DefaultCellStyle.Format = "#,##0"
        If DBG_배달원_통계.ColumnCount > 8 Then DBG_배달원_통계.Columns(8).DefaultCellStyle.Format = "#,##0"
        Application.DoEvents()
        DBG_배달원_통계.ClearSelection()

        '목록 읽어옴==================================================================
        배달건수_배달일수_통계보기(1)

        ' With no statistics rows there is nothing to merge into, so it stops here.
        If DBG_배달원_통계.RowCount > 0 Then
        Else
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        해당기사_출근_배달건수_정리하기()

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub Btn_기사내역엑셀전송_Click(sender As Object, e As EventArgs) Handles Btn_기사내역엑셀전송.Click
        ScriptTools.Helpers.ExportGrid(DBG_배달원_통계, My.Application.Info.DirectoryPath + "\ExcelSave\" + Format(Now, "yyyyMMdd") + "산재보험수납기사별배달건수.xls", True)
    End Sub

    ''' <summary>
    ''' Same flow as the driver detail but for all drivers: recompute the period, load every
    ''' driver's per-day rows, the unfiltered daily summary (kind 0), then merge.
    ''' </summary>
    Private Sub Btn_서버전체내역_Click(sender As Object, e As EventArgs) Handles Btn_서버전체내역.Click
        Me.Cursor = Cursors.WaitCursor

        일자검색하기()

        Dim strSelect As String = ""
        strSelect += "SELECT   c.기사명 , b.배달일자, b.배달건수 , "
        ' A range with equal bounds matches one 관리번호 exactly, as '9999' to '9999' only matches
        ' '9999'; matching rows' 배달건수 are summed into 주간, and likewise into 우편 below.
        strSelect += "   SUM(CASE WHEN (관리번호 >= '9999' And 관리번호 <= '9999')"
        strSelect += "   OR (관리번호 >= '0100' And 관리번호 <= '0110')"
        strSelect += "   OR (관리번호 >= '0010' And 관리번호 <= '0011')"
        strSelect += "   OR (관리번호 >= '0000' And 관리번호 <= '0000')"
        strSelect += "THEN   배달건수 ELSE  0 END) 주간 ,"
        strSelect += "SUM(CASE WHEN (관리번호 >= '8999' And 관리번호 <= '8999') OR"
        strSelect += "    (관리번호 >= '8000' And 관리번호 <= '8000') OR"
        strSelect += "    (관리번호 >= '8500' And 관리번호 <= '8550') OR"
        strSelect += "    (관리번호 >= '8540' And 관리번호 <= '8540')"
        strSelect += "    THEN   배달건수 ELSE 0 END) 우편  "
        ' 구역수 counts one per row whose 접수일자 lies in a fixed range written into the query,
        ' independent of the chosen period.
        strSelect += "    , SUM(CASE WHEN (접수일자 >= '2011-01-01' And 접수일자 < '2011-04-01') THEN 1 ELSE 0 END) 구역수 FROM "
        strSelect += "    배달완료 as a "
        strSelect += "   left JOIN  "
        strSelect += "    배달건수 as B  "
        ' Only 배달건수 rows with 출근일자 inside the period are joined; other 배달완료 rows get NULLs from
        ' the left join.
        strSelect += "    on a.관리번호 = b.관리번호 and  b.출근일자 >= '" & Str_읽을_기간1 & "' and  b.출근일자 <= '" & Str_읽을_기간2 & "'   "
        strSelect += "   inner  join   배달원원장 as c on a.배달완료_배달원ID = c.ID  "
        strSelect += "    where    A.배달구분 = '산재보험수납' and"
        strSelect += "     a.접수일자 BETWEEN '" & Str_읽을_기간1 & "' and  '" & Str_읽을_기간2 & "' "

        strSelect += " group by c.기사명 , b.배달일자 , b.배달건수 "
        strSelect += " ORDER BY 배달일자 "

        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, da_배달원, Dt_배달원) = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        DBG_배달원_통계.DataSource = Dt_배달원

        DBG_배달원_통계.Columns(3).DefaultCellStyle.Format = "#,##0"
        DBG_배달원_통계.Columns(4).DefaultCellStyle.Format = "#,##0"
        DBG_배달원_통계.Columns(5).DefaultCellStyle.Format = "#,##0"
        If DBG_배달원_통계.ColumnCount > 6 Then DBG_배달원_통계.Columns(6).DefaultCellStyle.Format = "#,##0"
        If DBG_배달원_통계.ColumnCount > 7 Then DBG_배달원_통계.Columns(7).DefaultCellStyle.Format = "#,##0"

        DBG_배달원_통계.ClearSelection()

        '목록 읽어옴==================================================================
        배달건수_배달일수_통계보기(0)

        If DBG_배달원_통계.RowCount > 0 Then
        Else
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        '해당기사 출근_배달건수 정리하기======================================================================
        해당기사_출근_배달건수_정리하기()

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Fills DBG_배달원_일별건수 with one row per 출근일자: how many count rows there are, their sum, and that
    ''' sum split into weekdays, Sunday and Saturday. I_종류 = 1 limits it to Str_현재기사; any other
    ''' value covers all drivers.
    ''' </summary>
    Public Sub 배달건수_배달일수_통계보기(ByVal I_종류 As Integer)
        ' strftime('%w') gives the weekday as 0 (Sunday) to 6 (Saturday): 1-5 add to 평일건수, 0 to
        ' 일요일건수, 6 to 휴일건수, so a day numbered 6 counts only in 휴일건수.
        Dim strSelect As String = "SELECT   B.출근일자, count(b.배달건수) 배달건수, sum(b.배달건수) 배달건수합계,  sum( CASE WHEN strftime('%w',b.출근일자) >0 and  strftime('%w',b.출근일자) <6 THEN b.배달건수 ELSE 0 End) as 평일건수  , sum( CASE WHEN strftime('%w',b.출근일자) = 0 THEN b.배달건수 Else  0 End ) as 일요일건수,   sum( CASE WHEN strftime('%w',b.출근일자) =6 Then  b.배달건수   Else  0  END )  as 휴일건수 "
        strSelect += " FROM  배달산재보험수납 as a "
        strSelect += "   left JOIN   배달건수 as B   on a.관리번호 = b.관리번호   "
        strSelect += " where a.배달구분 = '산재보험수납' " + " and a.접수일자 BETWEEN '" & Str_읽을_기간1 & "' and  '" & Str_읽을_기간2 & "'"

        If I_종류 = 1 Then
            strSelect += " and a.배달완료_배달원ID IN (SELECT ID FROM 배달원원장 WHERE 기사명 = '" & Replace(Str_현재기사, "'", "''") & "')"
        End If

        strSelect += " group by  B.출근일자 "

        ' On a failed read the daily grid keeps its previous data.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSelect, Da_일별건수, Dt_일별건수) = False Then
        Else
            DBG_배달원_일별건수.DataSource = Dt_일별건수
            DBG_배달원_일별건수.ClearSelection()
        End If


    End Sub

    Private Sub Btn_일별건수보기_Click(sender As Object, e As EventArgs) Handles Btn_일별건수보기.Click
        ScriptTools.Helpers.ExportGrid(DBG_배달원_일별건수, My.Application.Info.DirectoryPath + "\ExcelSave\" + Format(Now, "yyyyMMdd") + "기사별근무일수배달건수.xls", True)
    End Sub

    ''' <summary>
    ''' For each daily-count row, finds the first DBG_배달원_통계 row whose trimmed columns 0 and 1 equal
    ''' the daily row's columns 0 and 1, copies daily columns 2 and 3 into its columns 3 and 4, and
    ''' paints that whole row yellow. With n daily rows and m statistics rows this makes up to n×m
    ''' comparisons.
    ''' </summary>
    Public Sub 해당기사_출근_배달건수_정리하기()

        Dim i_row As Integer

        ' Nothing to merge when the daily grid is empty.
        If DBG_배달원_일별건수.RowCount > 0 Then
        Else
            Exit Sub
        End If

        Dim strDate As String = ""
        Dim strgisa As String = ""

        Dim irow As Integer
        For irow = 0 To DBG_배달원_일별건수.RowCount - 1

            strDate = DBG_배달원_일별건수.Rows(irow).Cells(0).Value.ToString.Trim()
            strgisa = DBG_배달원_일별건수.Rows(irow).Cells(1).Value.ToString.Trim()

            '출근일자는 . 배달건수 1도 없을수있고   2월2일이면 25개 2월 1일 1도 없을수도있고.   출근일수 = 전체로우. 배달건수합계 = 배달건수합계

            For i_row = 0 To DBG_배달원_통계.RowCount - 1
                If DBG_배달원_통계.Rows(i_row).Cells(0).Value.ToString.Trim() = strDate And DBG_배달원_통계.Rows(i_row).Cells(1).Value.ToString.Trim() = strgisa Then

                    DBG_배달원_통계.Rows(i_row).Cells(3).Value = DBG_배달원_일별건수.Rows(irow).Cells(2).Value
                    DBG_배달원_통계.Rows(i_row).Cells(4).Value = DBG_배달원_일별건수.Rows(irow).Cells(3).Value

                    Dim i_col As Integer
                    For i_col = 0 To DBG_배달원_통계.ColumnCount - 1
                        DBG_배달원_통계.Rows(i_row).Cells(i_col).Style.BackColor = Color.Yellow
                    Next

                    ' Only the first matching statistics row is updated; later duplicates keep
                    ' their values and color.
                    Exit For
                End If
            Next
        Next


    End Sub
End Class
End Namespace
