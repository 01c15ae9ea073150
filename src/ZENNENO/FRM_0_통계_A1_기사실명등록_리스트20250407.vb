' Builds a statistics screen over delivery records in S_REALTIME, the driver table E_DALIVERYMAN
' and E_EMPLOYMENT_INSURANCE, all limited to a date range held in the form fields s_kkk and s_aaa.
' Those two strings are set by 일자검색하기 (at load and before the all-servers query) or by the search
' button, and every query splices them in as lower and upper bounds. Clicking a server row
' switches the active server through AppGlobals.GlobalState.s_대리점 and
' ServerLauncher.ServerSetup.Configure, writes that server's completed count into the row and
' fills AgencyGrid. Clicking an agency row picks a driver number that later queries filter on.
' Detail and daily-count results are merged by matching their first two columns, and export
' buttons write grids to dated .xlsx files through ScriptTools.Helpers.ExportGrid.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class FRM_0_통계_A1_기사실명등록_리스트20250407
    ''' <summary>
    ''' Name of the server whose data AgencyGrid currently shows; an empty value means nothing is
    ''' loaded, so the next server click reloads.
    ''' </summary>
    Dim s_서버선택 As String
    ''' <summary>
    ''' Driver number taken from AgencyGrid; when empty, 해당_배달원읽어오기 adds no driver filter and lists
    ''' every driver.
    ''' </summary>
    Dim s_기사번호_선택 As String

    ''' <summary>
    ''' Each DataTable below is paired with its adapter, and the pair is always passed together to
    ''' GetDatatable.
    ''' </summary>
    Dim DS_대리점명 As DataTable
    Dim adapt_대리점명 As SqlDataAdapter

    Dim DS_기사_배달건수 As DataTable
    Dim adapt_기사_배달건수 As SqlDataAdapter

    Dim DS_기사_상세내역 As DataTable
    Dim adapt_기사_상세내역 As SqlDataAdapter

    ''' <summary>
    ''' This pair is loaded by four handlers and bound to both CourierStatsGrid and
    ''' DriverDeliveryGrid, so whichever handler ran last decides what those grids show.
    ''' </summary>
    Dim DS_기사_배달내역 As DataTable
    Dim adapt_기사_배달내역 As SqlDataAdapter

    Dim DS_일별_배달건수 As DataTable
    Dim adapt_일별_배달건수 As SqlDataAdapter

    ''' <summary>
    ''' s_kkk is the lower and s_aaa the upper bound of the date range, kept as strings and
    ''' concatenated directly into the SQL text.
    ''' </summary>
    Dim s_kkk As String
    Dim s_aaa As String

    Dim DS_전체리스트 As DataTable
    Dim adapt_전체리스트 As SqlDataAdapter

    ''' <summary>
    ''' Every selection and range field starts as an empty string, so the first server click differs
    ''' from the stored name and triggers a load.
    ''' </summary>
    Public Sub New()
        s_서버선택 = ""
        s_기사번호_선택 = ""
        s_kkk = ""
        s_aaa = ""
        InitializeComponent()
    End Sub

    'DBG_서버명 처리
    Private Sub DBG_서버명_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServerGrid.CellClick
        ' A header click has RowIndex -1, and a row with no label has nothing to compare, so both
        ' are ignored.
        If e.RowIndex < 0 OrElse ServerGrid.Rows(e.RowIndex).Cells(0).Value Is Nothing Then Exit Sub

        ' Rows labelled "소계" or "합계" summarise other rows and have no server of their own to load.
        If Mid(ServerGrid.Rows(e.RowIndex).Cells(0).Value.ToString, 1, 2) = "소계" Then
            Exit Sub
        End If

        If Mid(ServerGrid.CurrentRow.Cells(0).Value.ToString, 1, 2) = "합계" Then
            Exit Sub
        End If
        ' The row index is passed on so the count is written back into the clicked row.
        Dim KKK = e.RowIndex

        ' Data is reloaded only when the selected server changes. Btn_검색 clears s_서버선택 after its
        ' loop, and a failed agency load clears it so the next click runs the load again.
        If s_서버선택 <> ServerGrid.CurrentRow.Cells(0).Value.ToString Then
            s_서버선택 = ServerGrid.CurrentRow.Cells(0).Value.ToString
            ' This call must run first, because it switches the global server; the agency query
            ' below then runs against the newly configured server.
            Call 해당서버_대리점읽기(KKK)
            Dim ssql = " Select *  from S_REALTIME where  S_입력자 =  '"
            ssql = ssql & "' "
            ssql = ssql & ""
            ssql = ssql & " and S_적립완료시간 >='" & s_kkk & "' and S_적립완료시간 <='" & s_aaa & " ' "
            ssql = ssql & " Order by S_적립완료시간  "
            If DataAccess2.ServerRegistry.Database.GetDatatable(ssql, adapt_대리점명, DS_대리점명) = False Then s_서버선택 = "" : Exit Sub
            AgencyGrid.DataSource = DS_대리점명
            ' Column widths are set by position, so the result must have at least two columns.
            AgencyGrid.Columns(0).Width = 180
            AgencyGrid.Columns(1).Width = 100
            AgencyGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            AgencyGrid.Columns(1).DefaultCellStyle.Format = "#,##0"
            AgencyGrid.ClearSelection()
        End If

    End Sub

    ''' <summary>
    ''' Points the global server at s_서버선택 and reconfigures, then counts completed rows (S_적립완료=1)
    ''' inside the date range and writes the count into the S_적립금액 cell of row i_대리점. Callers must
    ''' set s_서버선택 first. If the query throws, the message is shown and 0 is written, so a failed
    ''' server shows 0 instead of keeping its old value.
    ''' </summary>
    Public Sub 해당서버_대리점읽기(ByVal i_대리점 As Integer)
        ' The global must hold the new server before Configure runs, or the connection would still
        ' point at the previous server.
        AppGlobals.GlobalState.s_대리점 = s_서버선택
        ServerLauncher.ServerSetup.Configure()
        Dim My_con As SqlConnection
        Dim My_reader As SqlDataReader
        Dim sql As String = ""
        My_reader = Nothing
        My_con = New SqlConnection

        sql = " Select count(SN) as cnt FROM S_REALTIME where S_적립완료=1 "
        sql = sql & ""
        sql = sql & ""
        sql = sql & " and S_적립완료시간 >='" & s_kkk & "' and S_적립완료시간 <='" & s_aaa & "' "

        Dim i_건수 As Long
        i_건수 = 0
        Try
            DataAccess2.ServerRegistry.Database.GetReader(My_con, sql, My_reader)

            ' The count query yields a single row, so the loop reads one value; with no rows, i_건수
            ' stays 0.
            Do Until My_reader.Read = False
                i_건수 = Val(My_reader.Item("cnt"))
            Loop
            DataAccess2.ServerRegistry.Database.CloseReader(My_con, My_reader)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' The reader is closed on the error path too, so the connection is released whether or
            ' not the read succeeds.
            DataAccess2.ServerRegistry.Database.CloseReader(My_con, My_reader)
        End Try
        ServerGrid.Rows(i_대리점).Cells("S_적립금액").Value = i_건수

        ServerGrid.Columns("S_적립금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ServerGrid.Columns("S_적립금액").DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub DBG_대리점명_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AgencyGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Uses MouseUp to make the clicked cell current, then filters the driver list by that row's
    ''' S_기사번호. The agency result must contain an S_기사번호 column.
    ''' </summary>
    Private Sub DBG_대리점명_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles AgencyGrid.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        AgencyGrid.CurrentCell = AgencyGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        s_기사번호_선택 = AgencyGrid.Rows(e.RowIndex).Cells("S_기사번호").Value.ToString.Trim
        Call 해당_배달원읽어오기()
    End Sub

    ''' <summary>
    ''' Lists drivers from E_DALIVERYMAN with NAME_CODE '08', narrowed to s_기사번호_선택 only when one is
    ''' selected, and ordered by driver code.
    ''' </summary>
    Public Sub 해당_배달원읽어오기()
        Dim sql As String = " Select *  from E_DALIVERYMAN "
        sql = sql & " where NAME_CODE='08' "
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & "" & s_kkk & "" & s_aaa & ""
        If s_기사번호_선택 <> "" Then
            ' Single quotes are doubled so the driver number stays inside its string literal.
            sql = sql & " and DALIVERYMAN_CODE = '" & Replace(s_기사번호_선택, "'", "''") & "' "
        End If
        sql = sql & " Order by DALIVERYMAN_CODE "

        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_기사_배달건수, DS_기사_배달건수) = False Then Exit Sub
        DriverGrid.DataSource = DS_기사_배달건수
        DriverGrid.Columns(0).Width = 180

        ' Columns are looked up by name; Columns returns Nothing for a missing name, so these
        ' lines need 입고금액 and 차량운영비 in the result.
        DriverGrid.Columns("입고금액").Width = 180
        DriverGrid.Columns("차량운영비").Width = 100
        DriverGrid.Columns("차량운영비").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DriverGrid.Columns("차량운영비").DefaultCellStyle.Format = "#,##0" ' 양수
        DriverGrid.ClearSelection()
        ' Lets the grid repaint before control returns to the caller.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Creates 30 server rows and puts a blank label in rows 0 through 10, then sets the date range
    ''' from the start box.
    ''' </summary>
    Private Sub FRM_0_통계(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Btn_검색 reads cell 0 of rows 3 through 10 with ToString, so those cells need a value
        ' rather than Nothing; the blanks below supply one.
        ServerGrid.RowCount = 30
        ServerGrid.Rows(0).Cells(0).Value = ""
        ServerGrid.Rows(1).Cells(0).Value = ""
        ServerGrid.Rows(2).Cells(0).Value = ""
        ServerGrid.Rows(3).Cells(0).Value = ""
        ServerGrid.Rows(4).Cells(0).Value = ""
        ServerGrid.Rows(5).Cells(0).Value = ""
        ServerGrid.Rows(6).Cells(0).Value = ""
        ServerGrid.Rows(7).Cells(0).Value = ""
        ServerGrid.Rows(8).Cells(0).Value = ""
        ServerGrid.Rows(9).Cells(0).Value = ""
        ServerGrid.Rows(10).Cells(0).Value = ""
        ServerGrid.ClearSelection()
        ' Both boxes default to today, so the initial range begins on the current day.
        StartDateBox.Text = Format(Now, "yyyy/MM/dd")
        EndDateBox.Text = Format(Now, "yyyy/MM/dd")
        ' Fills s_kkk and s_aaa before any query can run; without this, the first server click
        ' would query with empty bounds.
        Call 일자검색하기()

    End Sub

    Private Sub DBG_대리점명_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub BTN_대리점합계액셀_Click(sender As Object, e As EventArgs) Handles AgencyTotalExcelButton.Click
        ' The yyyyMMdd stamp in the file name means exports made on the same day reuse the same
        ' file name.
        ScriptTools.Helpers.ExportGrid(AgencyGrid, My.Application.Info.DirectoryPath & "\기사_장부" & Format(Now, "yyyyMMdd") & ".xlsx", True)
    End Sub

    Private Sub Btn_기사정산액_Click(sender As Object, e As EventArgs) Handles DriverTotalExcelButton.Click
        ScriptTools.Helpers.ExportGrid(DriverGrid, My.Application.Info.DirectoryPath & "" & Format(Now, "") & "", True)
    End Sub

    Private Sub Btn_기사배달내역액셀_Click(sender As Object, e As EventArgs) Handles DriverDeliveryExcelButton.Click
        ScriptTools.Helpers.ExportGrid(DriverDeliveryGrid, My.Application.Info.DirectoryPath & "\기사별 상세내역" & Format(Now, "yyyyMMdd") & ".xlsx", True)
    End Sub

    Private Sub StartDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles StartDateBox.MaskInputRejected

    End Sub

    Private Sub StartDateBox_MouseClick(sender As Object, e As MouseEventArgs) Handles StartDateBox.MouseClick
        ' Clicking the box opens the shared date picker, which writes the chosen date into the
        ' masked box.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(StartDateBox, "")
    End Sub

    Private Sub EndDateBox_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles EndDateBox.MaskInputRejected

    End Sub

    Private Sub EndDateBox_MouseClick(sender As Object, e As MouseEventArgs) Handles EndDateBox.MouseClick
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(EndDateBox, "")
    End Sub

    ''' <summary>
    ''' Rebuilds the date range and recounts every server row from 3 through 10. EndDateBox is not
    ''' read: the upper bound comes from s_다음날, which is derived from the start date. The start
    ''' bound gets " 00:00" and the end bound " 23:59" appended.
    ''' </summary>
    Private Sub Btn_검색_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Dim dt_시작 As Date
        Dim dt_종료 As Date
        Dim s_시작 As String = ""
        Dim s_종료 As String = ""
        ' CDate raises an exception if StartDateBox does not hold a parsable date, and nothing
        ' here catches it.
        dt_시작 = CDate(StartDateBox.Text & "")
        Dim s_다음날 As String = Format(DateAdd("", 1, dt_시작), "")
        dt_종료 = CDate(s_다음날)
        s_시작 = Format(dt_시작, "") & " 00:00"
        s_종료 = Format(dt_종료, "") & " 23:59"
        s_kkk = s_시작
        s_aaa = s_종료

        ' Each pass overwrites s_서버선택, so the shown server's settings are restored after the loop and
        ' s_서버선택 is cleared, so the next click on any server reloads it for the new range.
        Dim s_이전서버 As String = s_서버선택
        ' Only rows 3 through 10 are counted, and subtotal rows in that span are skipped. Each
        ' pass switches the global server through 해당서버_대리점읽기.
        For i = 3 To 10
            If Mid(ServerGrid.Rows(i).Cells(0).Value.ToString, 1, 2) = "소계" Then
                Continue For
            End If
            Dim KKK = i
            s_서버선택 = ServerGrid.Rows(i).Cells(0).Value.ToString
            Call 해당서버_대리점읽기(KKK)
        Next
        If s_이전서버 <> "" Then AppGlobals.GlobalState.s_대리점 = s_이전서버 : ServerLauncher.ServerSetup.Configure()
        s_서버선택 = ""
        Application.DoEvents()
    End Sub

    Private Sub DBG_서버명을클릭시_소계(sender As Object, e As DataGridViewCellEventArgs) Handles ServerGrid.CellContentClick
    End Sub

    ''' <summary>
    ''' Computes the same start and next-day pair as Btn_검색, but without the " 00:00" and " 23:59"
    ''' suffixes, and stores the pair in s_kkk and s_aaa.
    ''' </summary>
    Public Sub 일자검색하기()
        Dim dt_시작 As Date
        Dim dt_종료 As Date
        Dim s_시작 As String = ""
        Dim s_종료 As String = ""
        dt_시작 = CDate(StartDateBox.Text & "")
        Dim s_다음날 As String = Format(DateAdd("", 1, dt_시작), "")
        dt_종료 = CDate(s_다음날)
        s_시작 = Format(dt_시작, "") & ""
        s_종료 = Format(dt_종료, "") & ""
        s_kkk = s_시작
        s_aaa = s_종료
    End Sub

    ''' <summary>
    ''' Clearing the selected driver makes 해당_배달원읽어오기 list all drivers.
    ''' </summary>
    Private Sub Btn_전체검색_Click(sender As Object, e As EventArgs) Handles SearchAllButton.Click
        s_기사번호_선택 = ""
        Call 해당_배달원읽어오기()
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles StatisticsTab.Click

    End Sub

    ''' <summary>
    ''' Loads detail rows for the selected driver into CourierStatsGrid, then that driver's daily
    ''' counts (kind 1), then merges the counts into the detail rows. The cursor is reset on every
    ''' exit path.
    ''' </summary>
    Private Sub Btn_기사배달내역전체액셀_클릭시_다음날로_Click(sender As Object, e As EventArgs) Handles DriverDetailSearchButton.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sql As String = ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & "" & s_kkk & "" & s_aaa & ""
        sql = sql & "" & Replace(s_기사번호_선택, "'", "''") & ""
        sql = sql & ""
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_기사_배달내역, DS_기사_배달내역) = False Then Me.Cursor = Cursors.Default : Exit Sub
        CourierStatsGrid.DataSource = DS_기사_배달내역
        CourierStatsGrid.Columns(3).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(4).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(6).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(7).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(8).DefaultCellStyle.Format = ""
        Application.DoEvents()
        CourierStatsGrid.ClearSelection()
        ' Daily counts must load before the merge, because 해당기사_출근_배달건수_정리하기 reads DailyCountGrid.
        Call 배달건수_배달일수_통계보기(1)
        ' With no detail rows there is nothing to match, so the merge is skipped.
        If CourierStatsGrid.RowCount <= 0 Then Me.Cursor = Cursors.Default : Exit Sub
        Call 해당기사_출근_배달건수_정리하기()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Btn_기사내역엑셀전송_Click(sender As Object, e As EventArgs) Handles DriverDetailExportButton.Click
        ScriptTools.Helpers.ExportGrid(CourierStatsGrid, My.Application.Info.DirectoryPath & "\기사_정산액" & Format(Now, "yyyyMMdd") & ".xlsx", True)
    End Sub

    ''' <summary>
    ''' Same flow as the per-driver search but for all drivers, using daily counts of kind 0, which
    ''' adds no driver filter.
    ''' </summary>
    Private Sub Btn_기사배달내역전체액셀2_Click(sender As Object, e As EventArgs) Handles AllServersButton.Click
        Me.Cursor = Cursors.WaitCursor
        ' Resets the range from StartDateBox, which replaces the time-suffixed bounds set by
        ' Btn_검색.
        Call 일자검색하기()
        Dim sql As String = ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & "" & s_kkk & "" & s_aaa & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & "" & s_kkk & "" & s_aaa & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_기사_배달내역, DS_기사_배달내역) = False Then Me.Cursor = Cursors.Default : Exit Sub
        CourierStatsGrid.DataSource = DS_기사_배달내역
        CourierStatsGrid.Columns(3).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(4).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(5).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(6).DefaultCellStyle.Format = ""
        CourierStatsGrid.Columns(7).DefaultCellStyle.Format = ""
        CourierStatsGrid.ClearSelection()
        Call 배달건수_배달일수_통계보기(0)
        If CourierStatsGrid.RowCount <= 0 Then Me.Cursor = Cursors.Default : Exit Sub
        Call 해당기사_출근_배달건수_정리하기()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads per-day counts into DailyCountGrid for the current range. I_종류 = 1 restricts them to
    ''' s_기사번호_선택, and any other value includes all drivers.
    ''' </summary>
    Public Sub 배달건수_배달일수_통계보기(ByVal I_종류 As Integer)
        Dim sql As String = ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & " and S_적립완료시간 >='" & s_kkk & "' and S_적립완료시간 <='" & s_aaa & " ' "
        If I_종류 = 1 Then
            sql = sql & " and S_기사번호 =  '" & Replace(s_기사번호_선택, "'", "''") & "' "
        End If
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_일별_배달건수, DS_일별_배달건수) = False Then Exit Sub
        DailyCountGrid.DataSource = DS_일별_배달건수
        CourierStatsGrid.ClearSelection()
    End Sub

    Private Sub Btn_일별건수_Click(sender As Object, e As EventArgs) Handles DailyCountButton.Click
        ScriptTools.Helpers.ExportGrid(DailyCountGrid, My.Application.Info.DirectoryPath & "\배달원_일별건수" & Format(Now, "yyyyMMdd") & ".xlsx", True)
    End Sub

    ''' <summary>
    ''' Merges daily counts into the detail grid. Each DailyCountGrid row is keyed by its trimmed
    ''' cells 0 and 1, and the first CourierStatsGrid row with the same trimmed pair receives cells
    ''' 2 and 3 into its cells 3 and 4 and is painted yellow. Unmatched rows stay unchanged and
    ''' unpainted. For example, 100 daily rows against 500 detail rows cost up to 50,000
    ''' comparisons.
    ''' </summary>
    Public Sub 해당기사_출근_배달건수_정리하기()

        If DailyCountGrid.RowCount <= 0 Then Exit Sub
        Dim ssd = ""
        Dim ssd2 = ""

        For aa = 0 To DailyCountGrid.RowCount - 1
            ssd = DailyCountGrid.Rows(aa).Cells(0).Value.ToString.Trim
            ssd2 = DailyCountGrid.Rows(aa).Cells(1).Value.ToString.Trim
            For ba = 0 To CourierStatsGrid.RowCount - 1
                ' Trimming both sides lets "A " match "A", so trailing spaces in either grid do
                ' not block a match.
                If CourierStatsGrid.Rows(ba).Cells(0).Value.ToString.Trim = ssd And CourierStatsGrid.Rows(ba).Cells(1).Value.ToString.Trim = ssd2 Then
                    CourierStatsGrid.Rows(ba).Cells(3).Value = DailyCountGrid.Rows(aa).Cells(2).Value
                    CourierStatsGrid.Rows(ba).Cells(4).Value = DailyCountGrid.Rows(aa).Cells(3).Value
                    For da = 0 To CourierStatsGrid.ColumnCount - 1
                        CourierStatsGrid.Rows(ba).Cells(da).Style.BackColor = Color.Yellow
                    Next
                    ' Stops at the first match, so a later detail row with the same key is not
                    ' updated.
                    Exit For
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Runs on a single click despite its name. It takes the clicked driver's S_주민번호, then loads
    ''' insurance rows for the range into DriverDetailGrid and delivery rows into
    ''' DriverDeliveryGrid.
    ''' </summary>
    Private Sub DBG_기사리스트CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverGrid.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim s_김기사_선택 As String = DriverGrid.Rows(e.RowIndex).Cells("S_주민번호").Value.ToString
        ' From here a failing statement is skipped and the next one runs, so an error in the first
        ' load or its formatting does not stop the second load.
        On Error Resume Next
        Dim sql As String = ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & " SELECT  *   FROM E_EMPLOYMENT_INSURANCE   Where  DATE_DATA >='" & s_kkk & "' and DATE_DATA <='" & s_aaa & "'"
        sql = sql & "" & Replace(s_기사번호_선택, "'", "''") & " and s_주민번호 = '" & Replace(s_김기사_선택, "'", "''") & "' "
        sql = sql & ""

        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_기사_상세내역, DS_기사_상세내역) = False Then Exit Sub
        DriverDetailGrid.DataSource = DS_기사_상세내역
        DriverDetailGrid.Columns("").DefaultCellStyle.Format = ""
        DriverDetailGrid.Columns("").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DriverDetailGrid.Columns("").Width = 180
        DriverDetailGrid.Columns("").Width = 100
        DriverDetailGrid.Columns("").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DriverDetailGrid.Columns("").DefaultCellStyle.Format = ""
        DriverDetailGrid.ClearSelection()

        ' The wait cursor covers only the delivery query; the insurance load above runs with the
        ' normal cursor.
        Me.Cursor = Cursors.WaitCursor
        Dim ssql As String = ""
        ssql = ssql & ""
        ssql = ssql & ""
        ssql = ssql & ""
        ssql = ssql & ""
        ssql = ssql & ""
        ssql = ssql & "" & s_kkk & "" & s_aaa & ""
        ssql = ssql & "" & Replace(s_김기사_선택, "'", "''") & ""
        ssql = ssql & ""
        If DataAccess2.ServerRegistry.Database.GetDatatable(ssql, adapt_기사_배달내역, DS_기사_배달내역) = False Then Me.Cursor = Cursors.Default : Exit Sub
        DriverDeliveryGrid.DataSource = DS_기사_배달내역
        DriverDeliveryGrid.Columns(0).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(6).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(7).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(8).DefaultCellStyle.Format = ""
        Application.DoEvents()
        DriverDeliveryGrid.ClearSelection()
        If DriverDeliveryGrid.RowCount <= 0 Then Me.Cursor = Cursors.Default : Exit Sub
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DBG_기사리스트_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Exports every completed record with a non-empty S_적립전화번호 in the range, after two
    ''' confirmations: one before the query and one showing the row count.
    ''' </summary>
    Private Sub Btn_기사배달내역전체액셀_Click(sender As Object, e As EventArgs) Handles DriverDeliveryAllExcelButton.Click
        If MsgBox("", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        Dim sql = " SELECT  "
        ' 순번 is numbered by S_기사번호, but the rows are sorted by S_배달원, so the numbers need not rise
        ' down the grid.
        sql = sql & " ROW_NUMBER() OVER (ORDER BY S_기사번호 ASC) as 순번,  "
        sql = sql & "  S_배달원,   S_적립번호,  S_적립금액,    "
        sql = sql & " S_적립전화번호,  "
        ' S_적립완료시간 is selected twice so the export has a second column holding the same value
        ' under the name 적립일자.
        sql = sql & " S_적립완료시간, S_적립완료시간 as 적립일자,  "
        sql = sql & "  S_이체시간,   S_지급코드,   " & " NAME_NAME, S_수신번호, S_작업시간, S_입력자, S_기사번호  " & "  FROM S_REALTIME   "
        sql = sql & " Where S_적립완료=1    and S_적립전화번호  <> ''   and S_적립완료시간 >='" & s_kkk & "' and S_적립완료시간 <='" & s_aaa & "'"
        sql = sql & " Order By S_배달원  "

        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_기사_배달내역, DS_기사_배달내역) = False Then Me.Cursor = Cursors.Default : Exit Sub
        DriverDeliveryGrid.DataSource = DS_기사_배달내역
        DriverDeliveryGrid.Columns(0).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(6).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(7).DefaultCellStyle.Format = ""
        DriverDeliveryGrid.Columns(8).DefaultCellStyle.Format = ""
        Application.DoEvents()
        DriverDeliveryGrid.ClearSelection()
        If DriverDeliveryGrid.RowCount <= 0 Then Me.Cursor = Cursors.Default : Exit Sub
        If MsgBox(DriverDeliveryGrid.RowCount & "", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub

        ' The file name matches the one used by DriverDeliveryExcelButton, so both buttons write
        ' to the same file on the same day.
        ScriptTools.Helpers.ExportGrid(DriverDeliveryGrid, My.Application.Info.DirectoryPath & "\기사별 상세내역" & Format(Now, "yyyyMMdd") & ".xlsx", True)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Btn_전체리스트엑셀_Click(sender As Object, e As EventArgs) Handles FullListExcelButton.Click
        ScriptTools.Helpers.ExportGrid(InsuranceListGrid, My.Application.Info.DirectoryPath & "\기사_리스트" & Format(Now, "yyyyMMdd") & ".xlsx", True)
    End Sub

    ''' <summary>
    ''' Builds a per-day summary of completed records grouped by entry user, driver number, day,
    ''' driver and amount, with a row count per group. Layout is suspended during the load and
    ''' resumed on both the failure and success paths.
    ''' </summary>
    Private Sub Btn_검색실행_Click(sender As System.Object, e As System.EventArgs) Handles RunSearchButton.Click
        Me.Cursor = Cursors.WaitCursor
        InsuranceListGrid.SuspendLayout()
        Dim sql As String

        sql = " SELECT  "
        sql = sql & " S_입력자,  S_기사번호, "
        ' FORMAT turns the timestamp into a day string, so times collapse; for example, two
        ' deliveries on one day with the same amount give one row with 총건수 2.
        sql = sql & " format(S_적립완료시간, 'yyyy-MM-dd') as 적립완료일시,  S_배달원, "
        ' COUNT on a column counts only rows where Fee_기본구간 is not NULL.
        sql = sql & "  S_적립금액,   count (Fee_기본구간) as 총건수 "
        sql = sql & " From S_REALTIME "
        sql = sql & " Where S_적립완료 =1 and S_입력자 =  '"
        sql = sql & "'  "
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & " and S_적립완료시간 >='" & s_kkk & "' and S_적립완료시간 <='" & s_aaa & " '"
        sql = sql & " group by  S_입력자,  S_기사번호  "
        sql = sql & ", format(S_적립완료시간, 'yyyy-MM-dd') ,     S_배달원        , S_적립금액  "
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""
        sql = sql & ""

        ' The failure path restores the cursor and layout before showing the message, so the form
        ' is not left in the wait state.
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, adapt_전체리스트, DS_전체리스트) = False Then
            Me.Cursor = Cursors.Default
            InsuranceListGrid.ResumeLayout()
            MsgBox("", MsgBoxStyle.Critical)
            Exit Sub
        End If
        InsuranceListGrid.DataSource = DS_전체리스트
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.Columns("").DefaultCellStyle.Format = ""
        InsuranceListGrid.ClearSelection()
        InsuranceListGrid.ResumeLayout()
        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
