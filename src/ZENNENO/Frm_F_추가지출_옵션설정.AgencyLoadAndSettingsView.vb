' Fills the form's agency combo boxes from a query keyed on the current center name, runs a
' filtered, date-bounded query into the history grid, and turns grid clicks into form state and
' button states. Handlers share form fields: _baseCode, _extraKind, _extraDetail and _clickedValue
' hold the detail-grid choice, while _lastRefreshTicks holds the key of the expense-grid row last
' selected. OnResetDataClick uses that key in its update, so it acts on whatever row
' OnGridRowSelected stored last. A detail-grid click sets the key back to 0. The date boxes are
' filled through a picker on mouse down, and the history query reads them later.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' With an empty center name, only SortCombo is refilled, with the single database name, and
    ''' the other combos keep their items. Otherwise all three are cleared and refilled from the
    ''' reader. When B_관리자여부 is False the base agency combo stays empty, yet its Text is still set
    ''' to the database name.
    ''' </summary>
    Public Sub 센터대리점읽기_20181128_2(B_관리자여부 As Boolean)
        Dim MyConnection As New SqlConnection
        Dim MyReader As SqlDataReader = Nothing
        Dim mCount As Integer
        Dim sSql, a As String

        If AppGlobals.GlobalState.gCenter_Name = "" Then
            SortCombo.Items.Clear()
            SortCombo.Items.Add(AppGlobals.GlobalState.DatabaseName)
            Exit Sub
        End If

        mCount = 0
        sSql = ""
        sSql = StringTable.StringTable.GetResourceString(855916)

        ' Single quotes in the center name are doubled so the value stays inside its quoted
        ' literal; for example a'b is sent as a''b.
        sSql = sSql & StringTable.StringTable.GetResourceString(856022) & Replace(AppGlobals.GlobalState.gCenter_Name, "'", "''") & "' "

        sSql = sSql & StringTable.StringTable.GetResourceString(856058)
        sSql = sSql & StringTable.StringTable.GetResourceString(856094)

        GetBaseAgencyCombo().Items.Clear()
        AccountCombo.Items.Clear()
        SortCombo.Items.Clear()


        Try
            DataAccess2.ServerRegistry.Server01.GetReader(MyConnection, sSql, MyReader)

            Do While MyReader.Read
                ' Prefixing "" turns a DBNull column into an empty string, which the Trim test
                ' below then skips along with blank names.
                a = "" & MyReader(StringTable.StringTable.GetResourceString(856140))

                If Trim(a) <> "" Then

                    If B_관리자여부 = True Then

                        GetBaseAgencyCombo().Items.Add(a)

                        AccountCombo.Items.Add(a)

                        SortCombo.Items.Add(a)


                    Else

                        AccountCombo.Items.Add(a)

                        SortCombo.Items.Add(a)


                    End If


                End If


            Loop
            ' The reader is closed on both paths. On an exception, rows read before the failure
            ' stay in the combos and _baseCode keeps its earlier value.
            DataAccess2.ServerRegistry.Server01.CloseReader(MyConnection, MyReader)


            GetBaseAgencyCombo().Text = AppGlobals.GlobalState.DatabaseName

            _baseCode = AppGlobals.GlobalState.DatabaseName

        Catch ex As Exception

            DataAccess2.ServerRegistry.Server01.CloseReader(MyConnection, MyReader)
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub HandleEmptyClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleFirstMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnShowSettingsRequested(sender As Object, e As EventArgs)

        설정내용보기_20240813()

    End Sub

    ''' <summary>
    ''' The query joins fixed resource fragments with the database name as 차량번호, the two date-box
    ''' texts as the range, and optional amount, memo and reason filters. An empty reason, or the
    ''' one resource-defined reason value, adds no reason filter. On failure a message is shown and
    ''' the grid keeps its previous data source.
    ''' </summary>
    Public Sub 설정내용보기_20240813()
        Dim Sql As String = ""



        Sql = ""

        Sql = StringTable.StringTable.GetResourceString(856152)
        Sql = Sql & StringTable.StringTable.GetResourceString(856336)
        Sql = Sql & " where 차량번호 ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"


        Sql = Sql & StringTable.StringTable.GetResourceString(856418)

        ' between includes both ends, so rows dated on the start or end text are returned.
        Sql = Sql & " and 날짜 between '" & Replace(GetStartDateBox().Text, "'", "''") & "' and '" & Replace(GetEndDateBox().Text, "'", "''") & "'"

        If GetAmountBox().Text <> "" Then
            Sql = Sql & StringTable.StringTable.GetResourceString(856540) & Replace(GetAmountBox().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(856570)
        End If

        If GetMemoBox().Text <> "" Then
            Sql = Sql & StringTable.StringTable.GetResourceString(856578) & Replace(GetMemoBox().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(856608)
        End If

        If GetReasonCombo().Text = "" Or GetReasonCombo().Text = StringTable.StringTable.GetResourceString(856616) Then

        Else
            Sql = Sql & StringTable.StringTable.GetResourceString(856628) & Replace(GetReasonCombo().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(856662)
        End If



        ' Rows come back by date and, within one date, by 순서.
        Sql = Sql & " order by 날짜 , 순서 "


        Dim blnRtn As Boolean
        blnRtn = DataAccess2.ServerRegistry.Server01.GetDatatable(Sql, _dataAdapter, _resultTable)



        If blnRtn = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(856704))
            Exit Sub
        End If


        GetHistoryGrid().DataSource = _resultTable
        ' The two columns are looked up by resource-defined names, so the query must return
        ' columns with those exact names.
        GetHistoryGrid().Columns(StringTable.StringTable.GetResourceString(856742)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetHistoryGrid().Columns(StringTable.StringTable.GetResourceString(856754)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(856766)
        GetHistoryGrid().ClearSelection()


    End Sub


    Private Sub HandleSecondMaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub OnFirstMaskMouseDown(sender As Object, e As MouseEventArgs)

        ' The box is fetched, filled by the picker helper and handed back through the setter; the
        ' end-date handler below does the same with its own box.
        Dim box As MaskedTextBox = GetStartDateBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(box, StringTable.StringTable.GetResourceString(856796))
        SetStartDateBox(box)
    End Sub

    Private Sub OnSecondMaskMouseDown(sender As Object, e As MouseEventArgs)

        Dim box As MaskedTextBox = GetEndDateBox()
        DatePicking.DatePickerHelper.PickDateIntoMaskedBoxAlternate(box, StringTable.StringTable.GetResourceString(856808))
        SetEndDateBox(box)
    End Sub
    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)

        Dim rowIdx As Integer = e.RowIndex
        ' Clicks on the column header row report RowIndex -1 and are ignored.
        If rowIdx < 0 Then
            Exit Sub
        End If


        GetDetailGrid().CurrentCell = GetDetailGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)


        ' From here on errors are passed over: if the first cell is Nothing, _clickedValue stays
        ' "" and the method goes on.
        On Error Resume Next
        _clickedValue = ""
        _clickedValue = GetDetailGrid().CurrentRow.Cells(0).Value.ToString()

        ' _actionMode decides where the value goes: 0 closes the form, 1 stores it as _baseCode, 2
        ' stores it as _extraKind and clears the detail, and 3 does the reverse. Any other value
        ' only updates the label and refreshes.
        Select Case _actionMode
            Case 0
                Me.Close()
            Case 1

                _baseCode = _clickedValue


            Case 2
                _extraKind = _clickedValue
                _extraDetail = ""

            Case 3
                _extraKind = ""
                _extraDetail = _clickedValue

        End Select

        GetTitleLabel().Text = "[" & _clickedValue & "]"

        해당_상점_기사_내용보기()

        ' Once the refresh is done the key is 0, so OnResetDataClick updates with Con_key=0 until
        ' a row is selected again in the expense grid.
        _lastRefreshTicks = 0

    End Sub


    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs)
        Call App.Configuration.RecordLoader.mGrid_ColumnText_Backup_(GetExpenseGrid2(), My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(856838), True)

    End Sub

    Private Sub OnResetDataClick(sender As Object, e As EventArgs)


        Dim mSql As String()


        ' Nothing changes unless the user answers Yes.
        If MsgBox(" 화면 설정을 변경 하시겠습니까? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else

            Exit Sub

        End If
        GetInUsePauseCheckBox().Checked = True
        ' With this flag set, later row selections disable the close and cancel buttons.
        _isDeductionChecked = True
        AppGlobals.GlobalState.gQuery = ""
        AppGlobals.GlobalState.gQuery = StringTable.StringTable.GetResourceString(856952)
        AppGlobals.GlobalState.gQuery = AppGlobals.GlobalState.gQuery & StringTable.StringTable.GetResourceString(857008)
        ' Mouse_enter_yn is stamped with the current local time.
        AppGlobals.GlobalState.gQuery = AppGlobals.GlobalState.gQuery & " set Mouse_enter_yn ='" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'"
        AppGlobals.GlobalState.gQuery = AppGlobals.GlobalState.gQuery & StringTable.StringTable.GetResourceString(857128)
        ' Only the user name has its quotes doubled; gTable_KEY is placed right after it
        ' unchanged.
        mSql = {AppGlobals.GlobalState.gQuery, " where Mouse_Use='", Replace(AppGlobals.GlobalState.CurrentUser, "'", "''"), AppGlobals.GlobalState.gTable_KEY, StringTable.StringTable.GetResourceString(857202)}

        AppGlobals.GlobalState.gQuery = String.Concat(mSql)
        AppGlobals.GlobalState.gQuery = AppGlobals.GlobalState.gQuery & " and Con_key=" & _lastRefreshTicks
        ' ExecuteSQL returning -1 is treated as failure. The view is refreshed in either case.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.gQuery) <> -1 Then

        Else

            MsgBox("설정 내용변경 실패 입니다. ", MsgBoxStyle.Critical)
        End If

        해당_상점_기사_내용보기()

    End Sub

    Private Sub OnGridRowSelected(sender As Object, e As DataGridViewCellMouseEventArgs)
        _lastSearchKey = ""

        Dim i As Integer
        ' Header-row and row-header clicks give a negative index and are skipped.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Exit Sub
        End If

        _lastRefreshTicks = 0
        GetExpenseGrid2().CurrentCell = GetExpenseGrid2().Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Each column's trimmed text goes into _cellValues and _itemNotes at the same index. Both
        ' arrays need at least ColumnCount slots, and no cell may be Nothing.
        For i = 0 To GetExpenseGrid2().ColumnCount - 1

            _cellValues(i) = GetExpenseGrid2().Rows(e.RowIndex).Cells(i).Value.ToString().Trim()

            _itemNotes(i) = _cellValues(i)

        Next

        _lastRefreshTicks = GetExpenseGrid2().Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(857296)).Value
        _lastSearchKey = GetExpenseGrid2().Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(857310)).Value
        선택항목을_변수를_TEXT로()
        ' Column 5 of the row decides the state: text containing "이벤트" disables both the cancel
        ' and the confirm button.
        If _itemNotes(5).IndexOf("이벤트") >= 0 Then
            GetCancelButton2().Enabled = False
            GetConfirmButton().Enabled = False
        Else
            GetCancelButton2().Enabled = True
            GetConfirmButton().Enabled = True
        End If

        ' This runs after the event check; when the flag is off, CancelButton2 is enabled only
        ' for rows without the event marker.
        If _isDeductionChecked = True Then
            GetCloseButton().Enabled = False
            GetCancelButton2().Enabled = False
        Else
            GetCloseButton().Enabled = True
            GetCancelButton2().Enabled = (_itemNotes(5).IndexOf("이벤트") < 0)
        End If


    End Sub


End Class
End Namespace
