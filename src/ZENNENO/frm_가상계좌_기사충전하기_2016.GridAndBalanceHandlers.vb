' Drives the driver-charge form's grids and balance display: it sets up the date boxes, loads
' saved column widths and runs the data loaders when the form opens. Each loader builds a SQL
' string from resource fragments plus quote-escaped values, fills a DataTable and binds it to a
' grid. Clicking a row in HistoryGrid2 stores that row's 사원코드 in _searchDate, and the balance
' query and 가불_내역보기 filter on it. Column widths live in _columnWidths and in GridSize2016.dat,
' which is rewritten whenever a DriverGrid column is resized.
Namespace ZENNENO
Partial Public Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by 기사_충전_잔액_원본_읽어오기 and bound to HistoryGrid; it keeps its previous contents when a
    ''' load fails.
    ''' </summary>
    Dim TB_기사_충전_잔액_원본 As DataTable

    Private Sub OnRefreshButtonClick(sender As Object, e As EventArgs) Handles RefreshButton.Click
        포인트내역보기()
        기사잔액읽어오기()
    End Sub

    Private Sub OnReloadButtonClick(sender As Object, e As EventArgs) Handles ReloadButton.Click
        기본내용읽기()
    End Sub

    ''' <summary>
    ''' Selecting a driver row makes it current, stores its employee code in _searchDate, then
    ''' reloads the history and the balance for that code.
    ''' </summary>
    Private Sub OnDriverGridCellClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles HistoryGrid2.CellMouseClick
        ' Header clicks report index -1, which would fail in Rows() or Cells().
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        GetHistoryGrid2().CurrentCell = GetHistoryGrid2().Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' From here on, any failing line is skipped and the handler continues, so a bad cell can
        ' leave _searchDate holding the previous driver's code.
        On Error Resume Next
        _searchDate = GetHistoryGrid2().CurrentRow.Cells("사원코드").Value.ToString
        GetEmployeeCodeLabel().Text = _searchDate
        GetEmployeeCodeLabel2().Text = _searchDate
        GetAgencyNameLabel().Text = AppGlobals.GlobalState.DatabaseName
        ' Setting this text raises OnStatusTextChanged, which tints AmountInput peach.
        GetPeriodComboBox().Text = "사원코드"


        GetAmountInput().Text = ""
        ' Clearing the text on the line above also re-tints the box through OnBalanceTextChanged,
        ' so this line must come after it for the box to end up white.
        GetAmountInput().BackColor = System.Drawing.Color.White
        포인트내역보기()
        ' Column 2 of the clicked row is shown date-formatted as yyyy-MM-dd.
        GetBalanceLabel().Text = Format(GetHistoryGrid2().Rows(e.RowIndex).Cells(2).Value, "yyyy-MM-dd")
        기사잔액읽어오기()
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load
        Dim S오늘 As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime
        ' The server time string is cut to its first 10 characters, the date part when it is laid
        ' out as yyyy-MM-dd, and used for both date boxes.
        Dim S As String = Strings.Left(S오늘, 10)
        GetStartDateBox().Text = S
        GetEndDateBox().Text = S
        GetEmployeeCodeLabel().Text = ""
        GetEmployeeCodeLabel2().Text = ""
        GetPeriodComboBox().Text = "관리자"
        GetAccountNumberBox().Text = ""

        ' Widths must be loaded before 기본내용읽기, because 가불_내역보기 applies _columnWidths to the grids.
        Call GridSize읽어오기()

        ' When RetryCount is 1 the charge panel is disabled, and the same setting chooses
        ' alternate query fragments in the balance and charge queries.
        If AppSettings.Defaults.RetryCount = 1 Then
            GetChargePanel().Enabled = False
        End If
        기본내용읽기()
        ' Cleared after loading so no grid starts out with a highlighted row.
        GetHistoryGrid2().ClearSelection()
        GetDriverGrid().ClearSelection()


    End Sub


    ''' <summary>
    ''' Opens a date picker captioned 지급일자 for the start box, writes the choice back, then refreshes
    ''' the history and the balance.
    ''' </summary>
    Private Sub OnStartDateButtonClick(sender As Object, e As EventArgs) Handles StartDateBox.Click
        Dim box As MaskedTextBox = GetStartDateBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(box, "지급일자")
        SetStartDateBox(box)
        포인트내역보기()
        기사잔액읽어오기()
    End Sub

    Private Sub OnStartDateMaskRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnStartDateMouseClick(sender As Object, e As MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Same flow as the start date, for the end box.
    ''' </summary>
    Private Sub OnEndDateButtonClick(sender As Object, e As EventArgs) Handles EndDateBox.Click
        Dim box As MaskedTextBox = GetEndDateBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(box, "지급일자")
        SetEndDateBox(box)
        포인트내역보기()
        기사잔액읽어오기()
    End Sub

    Private Sub OnEndDateEnter(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnEndDateMaskRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnEndDateMouseClick(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub OnSearchBoxEnter(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnRefreshRequested(sender As Object, e As EventArgs)
        포인트내역보기()
        기사잔액읽어오기()
    End Sub


    Private Sub OnSelectionChanged(sender As Object, e As EventArgs)


    End Sub


    Private Sub OnToolbarReloadClick(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        기본내용읽기()
    End Sub

    ''' <summary>
    ''' Each resize rewrites the whole width file, so the last widths survive a restart.
    ''' </summary>
    Private Sub OnColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DriverGrid.ColumnWidthChanged
        _columnWidths(e.Column.Index) = GetDriverGrid().Columns(e.Column.Index).Width
        Call GridSize저장하기()

    End Sub

    ''' <summary>
    ''' Applies widths 0–9 to both DriverGrid and ChargeGrid; any width under 20 is reset to 100, so
    ''' a stored 5 becomes 100. With Resume Next, a grid lacking column i just skips that
    ''' assignment.
    ''' </summary>
    Sub dbg충전내역size조정()
        On Error Resume Next
        Dim countRows As Integer = 0
        Dim endRows As Integer = 9
        Dim i As Integer
        For i = countRows To endRows
            If _columnWidths(i) < 20 Then
                _columnWidths(i) = 100
            End If
            GetDriverGrid().Columns(i).Width = _columnWidths(i)
            GetChargeGrid().Columns(i).Width = _columnWidths(i)
        Next
    End Sub

    ''' <summary>
    ''' Reads 12 widths from GridSize2016.dat. Slot 11 acts as a marker: unless it reads back 1000,
    ''' as when the file is missing or short and the failed Input calls are skipped, slots 0–9 get
    ''' defaults and the marker is set. The result is always written back.
    ''' </summary>
    Sub GridSize읽어오기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GridSize2016.dat", OpenMode.Input)
        Dim countRows As Integer = 0
        Dim endRows As Integer = 11
        Dim i As Integer
        For i = countRows To endRows
            Input(1, _columnWidths(i))
        Next
        FileClose(1)
        If _columnWidths(11) <> 1000 Then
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
        Call GridSize저장하기()
    End Sub
    ''' <summary>
    ''' Writes slots 0–11 in the delimited form that Input in GridSize읽어오기 reads back; both use file
    ''' number 1.
    ''' </summary>
    Sub GridSize저장하기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\GridSize2016.dat", OpenMode.Output)
        Dim countRows As Integer = 0
        Dim endRows As Integer = 11
        Dim i As Integer
        For i = countRows To endRows
            Write(1, _columnWidths(i))
        Next
        FileClose(1)
    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs) Handles ConfirmButton2.Click


        ' Exports DriverGrid as text to 기사충전내역2016.txt beside the executable.
        App.Configuration.RecordLoader.SaveGridAsText(GetDriverGrid(), My.Application.Info.DirectoryPath & "\기사충전내역2016.txt", True)

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. a'b becomes a''b;
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Shows the selected driver's balance in both balance labels, formatted with thousands
    ''' separators.
    ''' </summary>
    Sub 기사잔액읽어오기()
        Dim dbConn As New SqlClient.SqlConnection
        Dim dbRead As SqlClient.SqlDataReader = Nothing
        Dim s As String
        Dim iCount As Integer
        iCount = 0

        s = "SELECT SUM(입금금액-출금금액) AS SUM1 FROM 가상계좌입금내역 "

        If AppSettings.Defaults.RetryCount = 1 Then
            s = s & StringTable.StringTable.GetResourceString(75242)
        Else
            s = s & StringTable.StringTable.GetResourceString(75316)
        End If

        s = s & StringTable.StringTable.GetResourceString(75382) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(75416)
        ' The employee code is followed by a closing quote and parenthesis, so the fragment before
        ' it must leave a quote open.
        s = s & SqlText(_searchDate) & "' ) "
        s = s & StringTable.StringTable.GetResourceString(75452)



        ' Labels and _driverBalance are reset first, so a query with no row leaves the labels
        ' blank.
        GetDriverBalanceLabel().Text = ""
        GetDriverBalanceLabel2().Text = ""

        _driverBalance = 0

        DataAccess2.ServerRegistry.Database.GetReader(dbConn, s, dbRead)


        ' Finally closes the reader and connection even if Read or the conversion throws.
        Try
        If dbRead.Read Then

            ' The balance is the sum of deposits minus withdrawals. For example, rows of 50,000 in
            ' / 0 out and 0 in / 20,000 out give 30,000. A driver with no rows gets a NULL sum and
            ' keeps 0.
            If Not IsDBNull(dbRead("SUM1")) Then _driverBalance = Val(dbRead("SUM1"))
            ' For example, 30000 is shown as 30,000.
            GetDriverBalanceLabel().Text = Format(_driverBalance, "#,##0")
            GetDriverBalanceLabel2().Text = Format(_driverBalance, "#,##0")

        End If
        Finally
        DataAccess2.ServerRegistry.Database.CloseReader(dbConn, dbRead)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the rows of 가상계좌입금내역 for the current database name and _searchDate into ChargeGrid,
    ''' then sizes and formats its columns.
    ''' </summary>
    Sub 가불_내역보기()
        Dim dbConn As New SqlClient.SqlConnection
        Dim dbRead As SqlClient.SqlDataReader = Nothing
        On Error Resume Next
        Dim s As String
        ' With no database name the grid is left untouched.
        If AppGlobals.GlobalState.DatabaseName = "" Then Exit Sub
        s = ""
        s = "SELECT *  FROM 가상계좌입금내역 "

        s = s & StringTable.StringTable.GetResourceString(75708) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(75746) & SqlText(_searchDate) & "' ) "
        s = s & StringTable.StringTable.GetResourceString(75788)

        ' When the load fails, ChargeGrid keeps its previous data source.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(s, _advanceFinalBalanceAdapter, _advanceFinalBalanceTable) Then Exit Sub



        GetChargeGrid().DataSource = _advanceFinalBalanceTable
        Dim iCount As Integer

        iCount = GetChargeGrid().RowCount
        ' Column sizing and formatting only run when the charge grid has rows.
        If iCount < 1 Then Exit Sub

        Call dbg충전내역size조정()

        ' With "###,###", zero displays as an empty cell, while column 5's "#,##0" displays it as
        ' 0.
        GetChargeGrid().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetChargeGrid().Columns(4).DefaultCellStyle.Format = "###,###" '숫자포맷지정
        GetChargeGrid().Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetChargeGrid().Columns(5).DefaultCellStyle.Format = "#,##0" '숫자포맷지정


    End Sub

    ''' <summary>
    ''' Runs the loaders in a fixed order. Under Resume Next, an error escaping one call resumes at
    ''' the next line, so the remaining grids still load.
    ''' </summary>
    Sub 기본내용읽기()
        On Error Resume Next
        기사_충전_잔액_원본_읽어오기()
        기사가불_잔액_원본_읽어오기()
        기사읽어오기()
        포인트내역보기()
        가불_내역보기()

    End Sub

    ''' <summary>
    ''' Tints the amount box peach (255,234,212) while the combo reads 사원코드, white otherwise;
    ''' OnBalanceTextChanged applies the same rule when the amount text changes.
    ''' </summary>
    Private Sub OnStatusTextChanged(sender As Object, e As EventArgs) Handles PeriodComboBox.TextChanged
        If GetPeriodComboBox().Text = "사원코드" Then
            GetAmountInput().BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(234, Byte), CType(212, Byte))
        Else
            GetAmountInput().BackColor = System.Drawing.Color.White
        End If
    End Sub


    Private Sub OnBalanceTextChanged(sender As Object, e As EventArgs) Handles AmountInput.TextChanged
        If GetPeriodComboBox().Text = "사원코드" Then
            GetAmountInput().BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(234, Byte), CType(212, Byte))
        Else
            GetAmountInput().BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub OnPanelResize(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the charge-balance query from resource fragments, with the database name inserted
    ''' three times, and binds the result to HistoryGrid.
    ''' </summary>
    Sub 기사_충전_잔액_원본_읽어오기()
        Dim dbConn As New SqlClient.SqlConnection
        Dim dbRead As SqlClient.SqlDataReader = Nothing
        Dim s As String
        Dim iCount As Integer
        iCount = 0
        s = ""
        ' In 교육 mode an extra 사업장코드 filter on the test site code is spliced into the first WHERE
        ' section; otherwise s stays empty.
        If AppGlobals.GlobalState.교육 Then
            s = "AND ( 사업장코드= '" & SqlText(AppGlobals.GlobalState.S테스트사업장코드) & "' )"
        End If

        Dim S1 As String = "SELECT 지급일자, 입금금액, 출금금액, 입금구분, "
        S1 = S1 & StringTable.StringTable.GetResourceString(76028) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(76154) & s & StringTable.StringTable.GetResourceString(76162)
        S1 = S1 & StringTable.StringTable.GetResourceString(76176)
        S1 = S1 & StringTable.StringTable.GetResourceString(76200)
        ' RetryCount chooses between two fragment sets at two points in the query.
        If AppSettings.Defaults.RetryCount = 1 Then
            S1 = S1 & StringTable.StringTable.GetResourceString(76260)
        Else
            S1 = S1 & StringTable.StringTable.GetResourceString(76338)
        End If
        S1 = S1 & StringTable.StringTable.GetResourceString(76408)
        S1 = S1 & StringTable.StringTable.GetResourceString(76424)
        If AppSettings.Defaults.RetryCount = 1 Then
            S1 = S1 & StringTable.StringTable.GetResourceString(76508)
        Else
            S1 = S1 & StringTable.StringTable.GetResourceString(76582)
        End If
        S1 = S1 & StringTable.StringTable.GetResourceString(76648) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(76684)
        S1 = S1 & StringTable.StringTable.GetResourceString(76692)
        S1 = S1 & StringTable.StringTable.GetResourceString(76738)
        S1 = S1 & StringTable.StringTable.GetResourceString(76784)
        S1 = S1 & StringTable.StringTable.GetResourceString(76844) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(76886)
        S1 = S1 & StringTable.StringTable.GetResourceString(76906)

        ' Rows are sorted by 지급일자, with ties broken by 번호.
        S1 = S1 & "ORDER BY 지급일자 ASC, 번호 ASC"

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(S1, _chargeBalanceAdapter, TB_기사_충전_잔액_원본) Then Exit Sub

        GetHistoryGrid().DataSource = TB_기사_충전_잔액_원본

    End Sub

    ''' <summary>
    ''' Builds the advance (가불) query with the same shape as the charge query, but with no
    ''' RetryCount branches, and binds it to DetailGrid.
    ''' </summary>
    Sub 기사가불_잔액_원본_읽어오기()
        Dim dbConn As New SqlClient.SqlConnection
        Dim dbRead As SqlClient.SqlDataReader = Nothing
        Dim S As String

        Dim iCount As Integer
        S = ""
        If AppGlobals.GlobalState.교육 Then S = "AND ( 사업장코드= '" & SqlText(AppGlobals.GlobalState.S테스트사업장코드) & "' )"
        iCount = 0
        Dim S1 As String = "SELECT 지급일자, 입금금액, 출금금액, 입금구분, "
        S1 = S1 & StringTable.StringTable.GetResourceString(77100) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(77226) & S & StringTable.StringTable.GetResourceString(77234)
        S1 = S1 & StringTable.StringTable.GetResourceString(77250)
        S1 = S1 & StringTable.StringTable.GetResourceString(77274)
        S1 = S1 & StringTable.StringTable.GetResourceString(77404)
        S1 = S1 & StringTable.StringTable.GetResourceString(77420)
        S1 = S1 & StringTable.StringTable.GetResourceString(77566) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(77602)
        S1 = S1 & StringTable.StringTable.GetResourceString(77610)
        S1 = S1 & StringTable.StringTable.GetResourceString(77656)
        S1 = S1 & StringTable.StringTable.GetResourceString(77702)
        S1 = S1 & StringTable.StringTable.GetResourceString(77762) & SqlText(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(77804)
        S1 = S1 & StringTable.StringTable.GetResourceString(77822)

        S1 = S1 & "ORDER BY 지급일자 ASC, 번호 ASC"

        ' When the load fails, DetailGrid keeps its previous data.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(S1, _advanceAdapter, _advanceTable) Then Exit Sub

        GetDetailGrid().DataSource = _advanceTable


    End Sub


End Class
End Namespace
