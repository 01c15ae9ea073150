' Runs a Windows Forms screen that shows driver balances and point history read from SQL Server.
' On load it reads saved column widths, sets both date boxes to the server's date and runs 기본내용읽기
' to fill the grids. Clicking a DriverGrid row stores that row's 가맹비/전합 value in _lastFilterText,
' which the balance and advance queries then embed as a filter. The date pickers, the refresh
' button and the refresh tick all rerun 포인트내역보기 and then 기사잔액읽어오기. The shared _columnWidths array
' is loaded from and saved to a .dat file beside the executable. AppSettings.Defaults.RetryCount
' equal to 1 both disables ChargePanel and switches fragments in the balance queries.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Hide keeps the form instance and its loaded data alive, so the form can be shown again
        ' without reloading.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Refreshes the point history first and then the balance label, in the same order used after
    ''' every date change.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        포인트내역보기()
        기사잔액읽어오기()
    End Sub

    Private Sub OnReloadTrigger(ByVal sender As System.Object, ByVal e As System.EventArgs)
        기본내용읽기()
    End Sub

    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DriverGrid.CellMouseClick
        ' A click on a row or column header reports index -1, and that would fail when indexing
        ' Rows or Cells.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Exit Sub
        End If

        ' Moving the current cell makes CurrentRow the clicked row, which the next lines read.
        DriverGrid.CurrentCell = DriverGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)


        ' From here on, any error skips to the next statement, so a missing column or a null cell
        ' leaves the labels unchanged instead of aborting the click.
        On Error Resume Next
        ' The value saved here is the filter that 기사잔액읽어오기 and 가불_내역보기 put into their SQL, so it
        ' must be set before they run below.
        _lastFilterText = DriverGrid.CurrentRow.Cells("가맹비/전합").Value.ToString

        DriverIdLabel.Text = _lastFilterText
        DriverIdLabel2.Text = _lastFilterText

        NameLabel.Text = AppGlobals.GlobalState.DatabaseName
        PeriodComboBox.Text = StringTable.StringTable.GetResourceString(1246774)

        ' Clearing the amount fires UpdateSecondHighlight, and the explicit white below then
        ' resets any highlight left by the combo change above.
        AmountInput.Text = ""
        AmountInput.BackColor = Color.White


        포인트내역보기()


        ' Column 2 of the clicked row is shown with thousands separators, e.g. 1234567 becomes
        ' "1,234,567".
        EndDateLabel.Text = Format(DriverGrid.Rows(e.RowIndex).Cells(2).Value, "#,##0")

        기사잔액읽어오기()

    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim serverDateTime As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime
        ' Only the first ten characters of the server's date-time text are kept, so both date
        ' boxes start on the server's current date rather than the client clock.
        Dim today As String = Strings.Left(serverDateTime, 10)
        StartDateBox.Text = today

        EndDateBox.Text = today
        DriverIdLabel.Text = ""
        DriverIdLabel2.Text = ""
        PeriodComboBox.Text = "기사"
        ChargeReasonBox.Text = ""

        ' Column widths are read before 기본내용읽기 because 가불_내역보기 applies _columnWidths once its grid
        ' is bound.
        GridSize읽어오기()

        ' The same RetryCount flag also picks which SQL fragments 기사잔액읽어오기 and 기사_충전_잔액_원본_읽어오기
        ' use.
        If AppSettings.Defaults.RetryCount = 1 Then
            ChargePanel.Enabled = False
        Else

        End If

        기본내용읽기()

        ' Data binding selects a first cell by default, and clearing it leaves no row highlighted
        ' until the user clicks one.
        DriverGrid.ClearSelection()
        SummaryGrid.ClearSelection()


    End Sub

    Private Sub OnDateFieldValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateBox.Click


        ' The helper writes the picked date into StartDateBox, and the history and balance are
        ' then reloaded with it.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateBox, "기사 입출금")

        포인트내역보기()

        기사잔액읽어오기()


    End Sub

    Private Sub OnDateMaskRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnDateFieldMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

    Private Sub OnPaymentFieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateBox.Click
        ' Same flow as the start-date box, but for EndDateBox.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateBox, "기사 잔액")

        포인트내역보기()

        기사잔액읽어오기()


    End Sub

    Private Sub OnEmptyEventA(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnPaymentMaskRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)


    End Sub

    Private Sub OnPaymentFieldMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub OnEmptyEventB(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnRefreshTick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        포인트내역보기()
        기사잔액읽어오기()

    End Sub

    Private Sub OnEmptyEventC(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnReloadButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        기본내용읽기()
    End Sub

    Private Sub OnColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles SummaryGrid.ColumnWidthChanged


        ' The column's index is also its slot in _columnWidths, and every change is written to
        ' disk at once.
        _columnWidths(e.Column.Index) = SummaryGrid.Columns(e.Column.Index).Width

        ' Setting widths in dbg충전내역size조정 raises this event for each SummaryGrid column whose
        ' width changes, so the file is rewritten once per changed column.
        GridSize저장하기()
    End Sub


    ''' <summary>
    ''' Applies _columnWidths slots 0 to 9 to both SummaryGrid and ChargeGrid, so both grids share
    ''' one layout.
    ''' </summary>
    Public Sub dbg충전내역size조정()


        ' If a grid has fewer than ten columns, the failing assignment is skipped and the loop
        ' continues.
        On Error Resume Next

        Dim i As Integer

        For i = 0 To 9

            ' Widths below 20 are treated as unusable, e.g. a stored 5 becomes 100 before it is
            ' applied.
            If _columnWidths(i) < 20 Then
                _columnWidths(i) = 100
            End If
            SummaryGrid.Columns(i).Width = _columnWidths(i)

            ChargeGrid.Columns(i).Width = _columnWidths(i)
        Next


    End Sub


    Public Sub GridSize읽어오기()


        On Error Resume Next


        Dim i As Integer

        ' If the file is missing or short, the failed reads are skipped and the affected slots
        ' keep their current values.
        FileOpen(1, My.Application.Info.DirectoryPath & "\FORM기사포인트관리.dat", OpenMode.Input)

        For i = 0 To 11
            Input(1, _columnWidths(i))
        Next
        FileClose(1)


        ' Slot 11 acts as a marker for a valid saved layout: unless it reads 1000, slots 0 to 9
        ' are reset to the built-in widths below. Slot 10 is neither reset nor used by
        ' dbg충전내역size조정.
        If _columnWidths(11) = 1000 Then
        Else
            _columnWidths(11) = 1000
            _columnWidths(0) = 86
            _columnWidths(1) = 121
            _columnWidths(2) = 130

            _columnWidths(3) = 54
            _columnWidths(4) = 51
            _columnWidths(5) = 78
            _columnWidths(6) = 300
            _columnWidths(7) = 54

            _columnWidths(8) = 90

            _columnWidths(9) = 78

        End If

        FileClose(1)

        ' Saving right after loading creates the file on first run, so the next load finds the
        ' marker.
        GridSize저장하기()

    End Sub

    Public Sub GridSize저장하기()

        On Error Resume Next
        Dim i As Integer

        ' Output mode replaces the whole file, and Write stores each of the 12 slots in a form
        ' that Input in GridSize읽어오기 reads back.
        FileOpen(1, My.Application.Info.DirectoryPath & "\FORM기사포인트관리.dat", OpenMode.Output)

        For i = 0 To 11

            Write(1, _columnWidths(i))

        Next

        FileClose(1)


    End Sub

    Private Sub OnExportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click

        ' The file is written to the application folder under a fixed name, so each export
        ' replaces the previous one.
        App.Configuration.RecordLoader.ExportGridToExcel(SummaryGrid, My.Application.Info.DirectoryPath & "\포인트내역.xls", True)

    End Sub


    ''' <summary>
    ''' Reads one balance for the current database and _lastFilterText, and shows it in both balance
    ''' labels.
    ''' </summary>
    Public Sub 기사잔액읽어오기()

        Dim reader As SqlDataReader = Nothing
        Dim conn As SqlConnection = New SqlConnection
        Dim rowCount As Integer

        rowCount = 0

        ' The query is built from resource fragments. The database name and filter value have
        ' single quotes doubled so they stay inside their SQL string literals.
        Dim sql As String = StringTable.StringTable.GetResourceString(1246948)

        If AppSettings.Defaults.RetryCount = 1 Then
            sql &= StringTable.StringTable.GetResourceString(1247002)
        Else
            sql &= StringTable.StringTable.GetResourceString(1247076)
        End If

        sql = sql & StringTable.StringTable.GetResourceString(1247142) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1247176)
        sql = sql & Replace(_lastFilterText, "'", "''") & StringTable.StringTable.GetResourceString(1247204)
        sql &= StringTable.StringTable.GetResourceString(1247212)


        ' Labels and _balance are cleared before the query, so when it returns no row the screen
        ' shows blank rather than a previous driver's balance.
        DriverBalanceLabel.Text = ""
        DriverBalanceLabel2.Text = ""


        _balance = 0

        DataAccess2.ServerRegistry.Database.GetReader(conn, sql, reader)

        Try
        If reader.Read Then
            ' Val reads the leading number and CLng rounds it, e.g. "12345.6" becomes 12346.
            _balance = CLng(Val(reader("기사잔액")))
            DriverBalanceLabel.Text = Format(_balance, "#,##0")
            DriverBalanceLabel2.Text = Format(_balance, "#,##0")

        End If

        Finally
        ' The Finally block closes the reader and connection even when reading throws. There is no
        ' local error handler, so any exception still reaches the caller.
        DataAccess2.ServerRegistry.Database.CloseReader(conn, reader)
        End Try

    End Sub
    ''' <summary>
    ''' Loads advance history for the current database and _lastFilterText into ChargeGrid.
    ''' </summary>
    Public Sub 가불_내역보기()
        Dim reader As SqlDataReader = Nothing
        Dim conn As SqlConnection = New SqlConnection
        Dim rowCount As Integer

        On Error Resume Next


        ' With no database name set there is nothing to query, so the grid is left as it is.
        If AppGlobals.GlobalState.DatabaseName = "" Then

            Exit Sub

        End If


        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1247318)
        sql = sql & StringTable.StringTable.GetResourceString(1247468) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1247506) & Replace(_lastFilterText, "'", "''") & StringTable.StringTable.GetResourceString(1247538)
        sql &= StringTable.StringTable.GetResourceString(1247548)

        ' When the query fails, the method exits before rebinding, so ChargeGrid keeps its
        ' previous rows.
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, _advanceAdapter, _advanceDataTable) = False Then

            Exit Sub

        End If
        ChargeGrid.DataSource = _advanceDataTable '데이터셋 을 그리드와 바인드 시킨다..


        rowCount = ChargeGrid.RowCount

        ' An empty result skips sizing and formatting. The binding above has already cleared the
        ' old rows.
        If rowCount < 1 Then
            Exit Sub
        End If

        dbg충전내역size조정()


        ' Columns 4 and 5 hold amounts, shown right-aligned with thousands separators.
        ChargeGrid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ChargeGrid.Columns(4).DefaultCellStyle.Format = "#,##0"

        ChargeGrid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ChargeGrid.Columns(5).DefaultCellStyle.Format = "#,##0"

    End Sub

    ''' <summary>
    ''' Loads the two source balance tables, the driver list, the point history and the advance
    ''' history, in that order.
    ''' </summary>
    Public Sub 기본내용읽기()


        ' An error raised in one of these calls only skips that call, so the later grids still
        ' load.
        On Error Resume Next


        기사_충전_잔액_원본_읽어오기()


        기사가불_잔액_원본_읽어오기()

        기사읽어오기()
        포인트내역보기()

        가불_내역보기()

    End Sub

    Private Sub UpdatePaymentHighlight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeriodComboBox.TextChanged
        ' Entering "취소" tints the amount box light orange. Typing in the amount box afterwards
        ' runs UpdateSecondHighlight, which turns it white again unless the combo reads "반려".
        If PeriodComboBox.Text = "취소" Then
            AmountInput.BackColor = Color.FromArgb(255, 234, 212)
        Else
            AmountInput.BackColor = Color.White
        End If
    End Sub


    Private Sub UpdateSecondHighlight(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmountInput.TextChanged
        If PeriodComboBox.Text = "반려" Then
            AmountInput.BackColor = Color.FromArgb(255, 234, 212)
        Else
            AmountInput.BackColor = Color.White
        End If

    End Sub


    Private Sub OnEmptyEventD(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' When partner filtering is on, only rows whose partner code starts with PartnerPrefix are
    ''' kept. The database name is embedded three times, and RetryCount picks two fragments.
    ''' </summary>
    Public Sub 기사_충전_잔액_원본_읽어오기()


        Dim reader As SqlDataReader = Nothing
        Dim conn As SqlConnection = New SqlConnection
        Dim rowCount As Integer

        rowCount = 0

        Dim partnerFilter As String = ""
        Dim sql As String


        If AppGlobals.GlobalState.PartnerFilterEnabled = True Then

            partnerFilter = "and ( left(a.partner,2)='" & Replace(AppGlobals.GlobalState.PartnerPrefix, "'", "''") & "') "

        End If

        sql = StringTable.StringTable.GetResourceString(1247704)
        sql = sql & StringTable.StringTable.GetResourceString(1247788) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1247914) & partnerFilter & StringTable.StringTable.GetResourceString(1247922)
        sql &= StringTable.StringTable.GetResourceString(1247936)
        sql &= StringTable.StringTable.GetResourceString(1247960)

        If AppSettings.Defaults.RetryCount = 1 Then
            sql &= StringTable.StringTable.GetResourceString(1248020)
        Else
            sql &= StringTable.StringTable.GetResourceString(1248098)
        End If

        sql &= StringTable.StringTable.GetResourceString(1248168)
        sql &= StringTable.StringTable.GetResourceString(1248184)

        If AppSettings.Defaults.RetryCount = 1 Then
            sql &= StringTable.StringTable.GetResourceString(1248268)
        Else
            sql &= StringTable.StringTable.GetResourceString(1248342)
        End If

        sql = sql & StringTable.StringTable.GetResourceString(1248408) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1248444)
        sql &= StringTable.StringTable.GetResourceString(1248452)
        sql &= StringTable.StringTable.GetResourceString(1248498)
        sql &= StringTable.StringTable.GetResourceString(1248544)
        sql = sql & StringTable.StringTable.GetResourceString(1248604) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1248646)
        sql &= StringTable.StringTable.GetResourceString(1248666)
        sql &= StringTable.StringTable.GetResourceString(1248706)

        ' The result is bound to HistoryGrid. On failure the grid keeps its last data.
        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, _advanceFinalAdapter, _advanceFinalTable) = False Then

            Exit Sub

        End If
        HistoryGrid.DataSource = _advanceFinalTable '데이터셋 을 그리드와 바인드 시킨다..


    End Sub


    ''' <summary>
    ''' Same pattern as 기사_충전_잔액_원본_읽어오기, but the partner filter is on alias i, there is no
    ''' RetryCount branch, and the result goes to ReportGrid.
    ''' </summary>
    Public Sub 기사가불_잔액_원본_읽어오기()


        Dim reader As SqlDataReader = Nothing
        Dim conn As SqlConnection = New SqlConnection
        Dim rowCount As Integer

        Dim partnerFilter As String = ""
        Dim sql As String

        If AppGlobals.GlobalState.PartnerFilterEnabled = True Then

            partnerFilter = "and ( left(i.partner,2)='" & Replace(AppGlobals.GlobalState.PartnerPrefix, "'", "''") & "') "
        End If

        rowCount = 0

        sql = StringTable.StringTable.GetResourceString(1248776)
        sql = sql & StringTable.StringTable.GetResourceString(1248860) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1248986) & partnerFilter & StringTable.StringTable.GetResourceString(1248994)
        sql &= StringTable.StringTable.GetResourceString(1249010)
        sql &= StringTable.StringTable.GetResourceString(1249034)
        sql &= StringTable.StringTable.GetResourceString(1249164)
        sql &= StringTable.StringTable.GetResourceString(1249180)
        sql = sql & StringTable.StringTable.GetResourceString(1249326) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1249362)
        sql &= StringTable.StringTable.GetResourceString(1249370)
        sql &= StringTable.StringTable.GetResourceString(1249416)
        sql &= StringTable.StringTable.GetResourceString(1249462)
        sql = sql & StringTable.StringTable.GetResourceString(1249522) & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(1249564)
        sql &= StringTable.StringTable.GetResourceString(1249582)
        sql &= StringTable.StringTable.GetResourceString(1249622)

        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, _advanceBalanceAdapter, _advanceBalanceTable) = False Then

            Exit Sub

        End If
        ReportGrid.DataSource = _advanceBalanceTable '데이터셋 을 그리드와 바인드 시킨다..


    End Sub

End Class
End Namespace
