' The partial form class fills two grids for the ID in the current DealerGrid3 row and builds two
' parallel context-menu trees. It also flips a check flag across every customer-grid row and
' handles clicks from the menus. The ID is matched against GetAccountGrid rows, and rows with four
' of the listed status values are copied into SummaryGrid3 with elapsed minutes, a computed time
' and a status colour. It then calls 강제배차완료자료읽어오기 and colours whatever StockGrid rows exist
' afterwards. The menus are built only once, guarded by _driverSettingsLoaded. Each click handler
' sets _isMonitoring to True, calls 감시상태변경, and then sets it back to False and calls 감시상태변경 again.
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Source of the top-level submenu names when GlobalState.logQueries is set; blank or
    ''' whitespace-only entries are skipped, so the menu can hold fewer items than the array.
    ''' </summary>
    Private _codeList As String()

    Public Sub 선택기사접수현황보기()
        ' Returns immediately when _cellClicked is set, leaving both grids and the timer as they
        ' were.
        If _cellClicked Then Exit Sub

        ' From here on, a runtime error on any statement is skipped and execution continues with
        ' the next one, so a row whose cell is Nothing or does not convert can be left partly
        ' filled instead of stopping the refresh.
        On Error Resume Next
        ' The timer from GetStatusTimer is stopped here and is not restarted anywhere in this
        ' method.
        GetStatusTimer().Stop()

        Dim i As Integer, j As Integer
        Dim call_i As Integer = 0
        j = 0
        Dim call_date As Date, give_date As Date
        Dim sub_status As String = ""
        Dim staff_arsid As String = ""
        staff_arsid = DealerGrid3.CurrentRow.Cells(StringTable.StringTable.GetResourceString(686104)).Value.ToString
        TotalLabel().Text = staff_arsid
        ' Both grids are emptied before refilling; j tracks the next free SummaryGrid3 row and
        ' starts at 0.
        StockGrid.RowCount = 0
        SummaryGrid3.RowCount = 0
        i = 0
        Dim call_staff As String
        For call_i = 0 To GetAccountGrid().RowCount - 1
            call_staff = ""
            call_staff = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686112)).Value.ToString
            ' Only account rows whose cell text equals the selected ID exactly are considered; the
            ' comparison is case- and space-sensitive.
            If staff_arsid = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686126)).Value.ToString Then
                sub_status = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686140)).Value.ToString

                ' The first and last case groups have empty bodies, so rows with those statuses,
                ' or with a status in no group, add nothing; only the four values in the middle
                ' group produce a SummaryGrid3 row.
                Select Case sub_status
                    Case StringTable.StringTable.GetResourceString(686154),
                         StringTable.StringTable.GetResourceString(686166)

                    Case StringTable.StringTable.GetResourceString(686172),
                         StringTable.StringTable.GetResourceString(686188),
                         StringTable.StringTable.GetResourceString(686194),
                         StringTable.StringTable.GetResourceString(686208)

                        ' i is reused as a minute offset; give_date is call_date plus that many
                        ' minutes, e.g. a call_date of 10:00 with i = 15 gives 10:15.
                        i = CInt(GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686214)).Value)

                        call_date = CDate(GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686236)).Value)
                        give_date = DateAdd(DateInterval.Minute, i, call_date)

                        Dim sysTime As Date = CDate(ScriptTools.Helpers.FormatCurrentTimestamp())
                        Dim reg_date As Date = CDate(GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686250)).Value)
                        Dim Second As Integer
                        Dim minute As Integer

                        ' The DateDiff result between reg_date and the current time is divided by
                        ' 60 and floored with Int, so 125 becomes 2.
                        Second = DateDiff(StringTable.StringTable.GetResourceString(686264), reg_date, sysTime)
                        minute = Int(Second / 60)
                        ' The row count grows by one per matching row, so row j exists before its
                        ' cells are written.
                        SummaryGrid3.RowCount = j + 1
                        SummaryGrid3.Rows(j).Cells(0).Value = Format(minute, StringTable.StringTable.GetResourceString(686270)) & StringTable.StringTable.GetResourceString(686286) & Format(give_date, StringTable.StringTable.GetResourceString(686296)) & StringTable.StringTable.GetResourceString(686310)

                        ' Two of the four statuses get light yellow on the first three cells; the
                        ' other two get orange (255, 192, 128).
                        If sub_status = StringTable.StringTable.GetResourceString(686316) Or sub_status = StringTable.StringTable.GetResourceString(686332) Then
                            SummaryGrid3.Rows(j).Cells(0).Style.BackColor = Color.LightYellow
                            SummaryGrid3.Rows(j).Cells(1).Style.BackColor = Color.LightYellow
                            SummaryGrid3.Rows(j).Cells(2).Style.BackColor = Color.LightYellow
                            ' Cell 0 is raised to a stronger yellow once minute reaches i + 5;
                            ' with i = 15, minute 20 turns yellow while 19 stays light yellow.
                            If Not minute < i + 5 Then
                                SummaryGrid3.Rows(j).Cells(0).Style.BackColor = Color.Yellow
                            End If
                        Else
                            SummaryGrid3.Rows(j).Cells(0).Style.BackColor = Color.FromArgb(255, 192, 128)
                            SummaryGrid3.Rows(j).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 128)
                            SummaryGrid3.Rows(j).Cells(2).Style.BackColor = Color.FromArgb(255, 192, 128)
                        End If
                        On Error Resume Next
                        Dim total_call, simple_Call As String
                        ' A suffix is appended, then Mid keeps at most the first 40 characters,
                        ' and the result is trimmed; shorter text is kept whole.
                        total_call = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686338)).Value.ToString & StringTable.StringTable.GetResourceString(686350)
                        simple_Call = Mid(total_call, 1, 40).Trim

                        ' Val returns 0 for non-numeric text, so such rows fall to the Else branch
                        ' and show only the plain cell text.
                        If Val(GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686576)).Value.ToString) > 0 Then
                            SummaryGrid3.Rows(j).Cells(1).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686600)).Value.ToString _
                                & StringTable.StringTable.GetResourceString(686614) & Format(Val(GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686624)).Value.ToString), StringTable.StringTable.GetResourceString(686648)) & StringTable.StringTable.GetResourceString(686670)
                        Else
                            SummaryGrid3.Rows(j).Cells(1).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686676)).Value.ToString

                        End If

                        SummaryGrid3.Rows(j).Cells(2).Value = simple_Call
                        SummaryGrid3.Rows(j).Cells(3).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686690)).Value.ToString
                        SummaryGrid3.Rows(j).Cells(4).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686704)).Value.ToString
                        SummaryGrid3.Rows(j).Cells(5).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686720)).Value.ToString
                        ' Cells 6 and 7 receive the raw cell objects rather than their string
                        ' forms.
                        SummaryGrid3.Rows(j).Cells(6).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686736)).Value
                        SummaryGrid3.Rows(j).Cells(7).Value = GetAccountGrid().Rows(call_i).Cells(StringTable.StringTable.GetResourceString(686758)).Value
                        ' j advances only after a row has been written, so skipped statuses leave
                        ' no gaps.
                        j = j + 1
                    Case StringTable.StringTable.GetResourceString(686772),
                         StringTable.StringTable.GetResourceString(686788),
                         StringTable.StringTable.GetResourceString(686794),
                         StringTable.StringTable.GetResourceString(686810),
                         StringTable.StringTable.GetResourceString(686826),
                         StringTable.StringTable.GetResourceString(686842),
                         StringTable.StringTable.GetResourceString(686854)

                End Select
            Else
            End If
        Next

        강제배차완료자료읽어오기(staff_arsid)
        ' StockGrid was emptied at the start and untouched by the loop, so any rows here were
        ' added by the call just above.
        If StockGrid.RowCount > 0 Then
            For j2 As Integer = 0 To StockGrid.RowCount - 1
                ' Uses the same minute-offset arithmetic as the summary rows, and the resulting
                ' time overwrites cell 0.
                i = CInt(StockGrid.Rows(j2).Cells(StringTable.StringTable.GetResourceString(686860)).Value)
                call_date = CDate(StockGrid.Rows(j2).Cells(StringTable.StringTable.GetResourceString(686880)).Value)
                give_date = DateAdd(DateInterval.Minute, i, call_date)
                StockGrid.Rows(j2).Cells(0).Value = Format(give_date, StringTable.StringTable.GetResourceString(686892))

                ' Rows whose value equals 5 get pink (255, 192, 192) on the first three cells, and
                ' the text check below is not made for them.
                If StockGrid.Rows(j2).Cells(StringTable.StringTable.GetResourceString(686906)).Value = 5 Then
                    StockGrid.Rows(j2).Cells(0).Style.BackColor = Color.FromArgb(255, 192, 192)
                    StockGrid.Rows(j2).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
                    StockGrid.Rows(j2).Cells(2).Style.BackColor = Color.FromArgb(255, 192, 192)
                Else
                    Dim isAction As Boolean = False
                    ' If the first checked cell is Nothing, isAction stays False; otherwise it
                    ' becomes True when the second cell's text contains the search text, giving
                    ' grey, and SkyBlue otherwise.
                    If StockGrid.Rows(j2).Cells(StringTable.StringTable.GetResourceString(686914)).Value Is Nothing Then
                    ElseIf Not StockGrid.Rows(j2).Cells(StringTable.StringTable.GetResourceString(686922)).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(686930)) < 0 Then
                        isAction = True
                    End If
                    If isAction = True Then
                        StockGrid.Rows(j2).Cells(0).Style.BackColor = Color.FromArgb(210, 210, 210)
                        StockGrid.Rows(j2).Cells(1).Style.BackColor = Color.FromArgb(210, 210, 210)
                        StockGrid.Rows(j2).Cells(2).Style.BackColor = Color.FromArgb(210, 210, 210)
                    Else
                        StockGrid.Rows(j2).Cells(0).Style.BackColor = Color.SkyBlue
                        StockGrid.Rows(j2).Cells(1).Style.BackColor = Color.SkyBlue
                        StockGrid.Rows(j2).Cells(2).Style.BackColor = Color.SkyBlue
                    End If
                End If
            Next
        End If
        ' The widths are reapplied on every refresh, with the first column slightly wider in
        ' SummaryGrid3 (43) than in StockGrid (38).
        StockGrid.Columns(0).Width = 38
        SummaryGrid3.Columns(0).Width = 43
        StockGrid.Columns(1).Width = 122
        SummaryGrid3.Columns(1).Width = 122
        StockGrid.Columns(2).Width = 150
        SummaryGrid3.Columns(2).Width = 150
        ' Clearing the selection leaves no row highlighted after the refill.
        StockGrid.ClearSelection()
        SummaryGrid3.ClearSelection()
    End Sub
    Private Sub OnCellClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Return
        End If
    End Sub
    ''' <summary>
    ''' Each call inverts _isAllChecked and then writes the new value into cell 1 of every
    ''' customer-grid row, overriding any checks set one by one; two calls restore the flag.
    ''' </summary>
    Private Sub ToggleAllChecks(sender As Object, e As EventArgs)
        If _isAllChecked = True Then
            _isAllChecked = False
        Else
            _isAllChecked = True
        End If
        If GetCustomerGrid().RowCount > 0 Then
            For j As Integer = 0 To GetCustomerGrid().RowCount - 1
                GetCustomerGrid().Rows(j).Cells(1).Value = _isAllChecked
            Next

        End If

    End Sub
    Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Private Sub OnFormLoad3(sender As Object, e As EventArgs)

    End Sub
    Private Sub OnDriverSelected(sender As Object, e As EventArgs)
        On Error Resume Next

    End Sub
    Private Sub OnRegionSelected(sender As Object, e As EventArgs)
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Builds the menu trees only while _driverSettingsLoaded is False and sets it at the end, so
    ''' later calls do nothing unless the flag is cleared elsewhere.
    ''' </summary>
    Public Sub 배달원상태읽기20210107()
        If Not _driverSettingsLoaded Then
            Dim sql = "", staff_name As String = ""
            ' With logQueries set, the trees are nested: parent, then a name from _codeList, then
            ' entries; otherwise entries sit directly under the parents.
            If GlobalState.logQueries Then
                Dim parent_0_0 As ToolStripMenuItem = CType(GridContextMenu().Items(StringTable.StringTable.GetResourceString(686944)), ToolStripMenuItem)
                Dim parent_1_0 As ToolStripMenuItem = CType(GridContextMenu().Items(StringTable.StringTable.GetResourceString(686990)), ToolStripMenuItem)
                parent_0_0.DropDownItems.Clear()
                parent_1_0.DropDownItems.Clear()
                Dim i As Integer = 0
                ' i counts only the names actually added, so DropDownItems(i) is the item just
                ' created; with _codeList {"A", " ", "B"}, "B" is at j = 2 but i = 1, and indexing
                ' by j would fail or pick the wrong item.
                For j As Integer = 0 To (_codeList.Length - 1)
                    staff_name = _codeList(j)
                    If Not Trim(staff_name) = "" Then
                        parent_0_0.DropDownItems.Add(staff_name, Nothing, AddressOf OnDriverSelected)
                        parent_1_0.DropDownItems.Add(staff_name, Nothing, AddressOf OnRegionSelected)
                        Dim child_0_0 As ToolStripMenuItem = CType(parent_0_0.DropDownItems(i), ToolStripMenuItem)
                        Dim child_1_0 As ToolStripMenuItem = CType(parent_1_0.DropDownItems(i), ToolStripMenuItem)
                        child_0_0.DropDownItems.Clear()
                        child_1_0.DropDownItems.Clear()
                        ' Every GetItemsGrid2 row whose trimmed name cell matches the current name
                        ' adds the same text under both children, wired to OnDispatchMenuClick and
                        ' OnDelivererMenuClick respectively.
                        For k As Integer = 0 To GetItemsGrid2().RowCount - 1
                            If GetItemsGrid2().Rows(k).Cells(StringTable.StringTable.GetResourceString(687038)).Value.ToString.Trim = staff_name.Trim Then
                                ' The variable sql holds menu item text here; empty texts are not
                                ' added.
                                sql = GetItemsGrid2().Rows(k).Cells(StringTable.StringTable.GetResourceString(687052)).Value.ToString.Trim
                                If Not Trim(sql) = "" Then

                                    child_0_0.DropDownItems.Add(sql, Nothing, AddressOf OnDispatchMenuClick)
                                    child_1_0.DropDownItems.Add(sql, Nothing, AddressOf OnDelivererMenuClick)
                                End If
                            End If

                        Next
                        i = i + 1
                    End If

                Next

            Else

                ' The flat layout keeps only the GetItemsGrid2 rows whose trimmed name cell equals
                ' GlobalState.DatabaseName.
                Dim parent_0_0 As ToolStripMenuItem = CType(GridContextMenu().Items(StringTable.StringTable.GetResourceString(687060)), ToolStripMenuItem)
                Dim parent_1_0 As ToolStripMenuItem = CType(GridContextMenu().Items(StringTable.StringTable.GetResourceString(687106)), ToolStripMenuItem)
                parent_0_0.DropDownItems.Clear()
                parent_1_0.DropDownItems.Clear()

                For k As Integer = 0 To GetItemsGrid2().RowCount - 1
                    If GetItemsGrid2().Rows(k).Cells(StringTable.StringTable.GetResourceString(687154)).Value.ToString.Trim = GlobalState.DatabaseName Then
                        sql = GetItemsGrid2().Rows(k).Cells(StringTable.StringTable.GetResourceString(687168)).Value.ToString.Trim
                        If Not Trim(sql) = "" Then
                            parent_0_0.DropDownItems.Add(sql, Nothing, AddressOf OnDispatchMenuClick)
                            parent_1_0.DropDownItems.Add(sql, Nothing, AddressOf OnDelivererMenuClick)
                        End If

                    End If
                Next

            End If
            _driverSettingsLoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Ignores senders that are not menu items; otherwise it records a log entry and builds a
    ''' statement in GlobalState.BstrSQL from resource fragments, GlobalState.DatabaseName and the
    ''' clicked item's text.
    ''' </summary>
    Private Sub OnStatusMenuClick(sender As Object, e As EventArgs)
        Dim mnu As ToolStripMenuItem

        If TypeOf sender Is ToolStripMenuItem Then
            mnu = CType(sender, ToolStripMenuItem)
        Else
            Exit Sub
        End If

        ' The monitoring flag is held True for the whole database exchange and set back to False
        ' after it.
        _isMonitoring = True
        감시상태변경()

        Dim call_log_reg_sqldate As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()
        Dim staff_arsid = mnu.Text

        App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(687176), StringTable.StringTable.GetResourceString(687190), StringTable.StringTable.GetResourceString(687196), staff_arsid, 0, StringTable.StringTable.GetResourceString(687202))

        GlobalState.BstrSQL = StringTable.StringTable.GetResourceString(687218)
        GlobalState.BstrSQL &= StringTable.StringTable.GetResourceString(687260)
        ' Single quotes are doubled before embedding, so a value O'Neil is inserted as O''Neil and
        ' cannot end the SQL string early.
        GlobalState.BstrSQL = GlobalState.BstrSQL & StringTable.StringTable.GetResourceString(687292) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(687332)
        GlobalState.BstrSQL = GlobalState.BstrSQL & StringTable.StringTable.GetResourceString(687340) & Replace(staff_arsid, "'", "''") & StringTable.StringTable.GetResourceString(687364)
        If (DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.BstrSQL) = 1) Then
        Else


        End If

        _isMonitoring = False
        감시상태변경()

    End Sub
    ''' <summary>
    ''' Handles the leaf items created with OnDelivererMenuClick; the clicked text becomes
    ''' GlobalState.chgST and, unless it matches the current value, is passed to 기사변경하기 with 1.
    ''' </summary>
    Private Sub OnDelivererMenuClick(sender As Object, e As EventArgs)
        Dim mnu As ToolStripMenuItem

        If TypeOf sender Is ToolStripMenuItem Then
            mnu = CType(sender, ToolStripMenuItem)
        Else
            Exit Sub
        End If

        _isMonitoring = True
        감시상태변경()

        Dim call_log_reg_sqldate As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()

        If GlobalState.logQueries Then
            ' In the nested layout, the owner item is the top-level name entry the leaf was added
            ' under, so its text identifies the selected name.
            Dim parent_0_0 As ToolStripMenuItem = CType(mnu.OwnerItem, ToolStripMenuItem)
            GlobalState.L_Select_staff_arsid = parent_0_0.Text
        Else
            GlobalState.L_Select_staff_arsid = GlobalState.DatabaseName
        End If
        Dim addr As String = mnu.Text
        GlobalState.chgST = mnu.Text
        ' When the clicked text equals _rowValues(5), nothing changes; the flag must still be
        ' reset before returning, as it is otherwise reset only at the end.
        If _rowValues(5) = addr Then
            _isMonitoring = False
            감시상태변경()
            Return
        Else

        End If
        기사변경하기(1, addr)

        _isMonitoring = False
        감시상태변경()
    End Sub

End Class

End Namespace
