' Loads and edits the per-dong rate table for a row picked in the page grid and keeps both map
' browsers in step with it. A mouse-down on a page-grid row records that row's keys, and the
' refresh timer then reads the rate table into the charge grid, reloads the favorites and redraws
' both maps. _isDirty is a busy flag shared by the mouse handler, the timer and 해당동예외지역표시하기, so
' clicks made during a load only update _currentRowIndex2. _lastLoadedRowIndex stops the same row
' from loading twice. The delete handlers run SQL built from string-table fragments through
' DataAccess2 and then re-read what they changed, while tab changes and resizing reset the grids
' and reposition the map pages.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled together with _dataAdapter by GetDatatable in 동별요금표테이블읽어오기201505 and bound to the
    ''' second rate grid, so it holds the last rate table read.
    ''' </summary>
    Private _destinationTable As DataTable

    Private _dataAdapter As SqlDataAdapter

    ''' <summary>
    ''' Cleared on every page-grid mouse-down.
    ''' </summary>
    Private movePosible As Boolean

    ''' <summary>
    ''' Set only while exactly one page-grid row is selected, so after a multi-selection it still
    ''' holds the earlier single row.
    ''' </summary>
    Private _selectedRowIndex As Integer
    ''' <summary>
    ''' Window state seen at the last ApplyLayout; OnWindowStateChanged compares against it so a
    ''' plain resize at the same state does not re-run the layout from that handler.
    ''' </summary>
    Private _lastWindowState As FormWindowState
    ''' <summary>
    ''' Row whose data the refresh timer last loaded; tab changes set it to -1 so the next tick
    ''' always loads.
    ''' </summary>
    Private _lastLoadedRowIndex As Integer


    Public Sub 해당동예외지역표시하기()

        해당동_예외지역_DB_읽기()
        ' Takes the main grid's row count right after the exception-area read.
        _currentZoneIndex = GetMainGrid().RowCount

        If GetMainGrid().RowCount > 0 Then
            해당상점예외지역금액설정표시()
        Else
            ' With no exception rows the counters reset, the rate-plan grid empties, and the map
            ' keys are re-read from page-grid row _currentRowIndex2 rather than kept from the last
            ' click.
            _cachedCount = 0
            _areaCode = 1

            GetRatePlanGrid().RowCount = 0


            '왜처음 null인 부분에서 에러가 발생하지않는지 궁금
            _altRegionKey = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(948444)).Value.ToString
            _cachedAgencyName = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(948456)).Value.ToString
            _zoneCode = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(948468)).Value.ToString

        End If
        ' Only when _zoneCode equals this string-table value do both maps get the row's own region
        ' key and agency name; any other value falls back to the global defaults.
        If _zoneCode = StringTable.StringTable.GetResourceString(948476) Then
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), _altRegionKey, _cachedAgencyName)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), _altRegionKey, _cachedAgencyName)
        Else
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), AppGlobals.GlobalState.DefaultRegionKey, AppGlobals.GlobalState.DefaultAgencyName)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), AppGlobals.GlobalState.DefaultRegionKey, AppGlobals.GlobalState.DefaultAgencyName)
        End If

        ' Ends the busy state that OnHoverTimerTick sets before calling this method.
        _isDirty = False
    End Sub

    Private Sub OnCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles pageGrid.CellClick

        ' The clicked row becomes the shared row index before its base content is read.
        _currentRowIndex2 = GetPageGrid().CurrentRow.Index

        선택동기본내용읽기()    '동명,단체명,지도를서울,부울,충청,대구,경북,대전,전북,전남

    End Sub


    Private Sub OnSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pageGrid.SelectionChanged

        _highlightIndex = 0

        ' Every row's selection colors are cleared first so only the newly selected row stays
        ' yellow on black.
        If GetPageGrid().SelectedRows.Count = 1 Then

            For rowIdx = 0 To GetPageGrid().RowCount - 1
                GetPageGrid().Rows(rowIdx).DefaultCellStyle.SelectionBackColor = Nothing
                GetPageGrid().Rows(rowIdx).DefaultCellStyle.SelectionForeColor = Nothing
            Next
            _selectedRowIndex = GetPageGrid().SelectedRows(0).Cells(0).RowIndex
            GetPageGrid().SelectedRows(0).DefaultCellStyle.SelectionBackColor = Color.Yellow
            GetPageGrid().SelectedRows(0).DefaultCellStyle.SelectionForeColor = Color.Black
        Else
        End If


        ' For a 400-pixel group panel the grid becomes 363 pixels high with several rows selected
        ' and 408 otherwise.
        If GetPageGrid().SelectedRows.Count > 1 Then
            GetPageGrid().Height = GetGroupPanel().Height - 37
        Else
            GetPageGrid().Height = GetGroupPanel().Height + 8
        End If
    End Sub

    Private Sub OnRowHeaderClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ratePlanGrid.RowHeaderMouseClick

        ' Header clicks arrive with RowIndex -1, which this range check rejects.
        If e.RowIndex >= 0 And e.RowIndex < GetRatePlanGrid().RowCount Then
            ' A blank second cell marks a row with no zone, so clicking it leaves the stored zone
            ' fields as they were.
            If GetRatePlanGrid().Rows(e.RowIndex).Cells(1).Value.ToString.Trim = "" Then
                Exit Sub
            End If
            _clickedRowIndex = e.RowIndex
            _fareId = GetRatePlanGrid().Rows(e.RowIndex).Cells(StringTable.StringTable.GetResourceString(948484)).Value
            _currentZoneText = GetRatePlanGrid().Rows(e.RowIndex).Cells(0).Value.ToString
            ' This cell-3 value is later put into the second statement of OnDeleteClick.
            _mapZoomLevel = GetRatePlanGrid().Rows(e.RowIndex).Cells(3).Value
            _coordinateSource = GetRatePlanGrid().Rows(e.RowIndex).Cells(4).Value.ToString.Trim
            선택한구역으로_중점을_이동하기()
        End If
    End Sub

    ''' <summary>
    ''' The prompt and both statements use the zone stored by OnRowHeaderClick, so a zone row must
    ''' be clicked first.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '선택한구역 삭제
        If MsgBox(Me._currentZoneText & StringTable.StringTable.GetResourceString(948504), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(948624)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(948682) & Me._fareId
            ' A result of -1 counts as failure; the message is shown but the second statement
            ' still runs.
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(948710), MsgBoxStyle.Critical)
            End If

            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(948760)
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(948810) & StringTable.StringTable.GetResourceString(948840) & Me._mapZoomLevel & StringTable.StringTable.GetResourceString(948870) & AppGlobals.GlobalState.SlipDate & StringTable.StringTable.GetResourceString(948896) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(948930)

            ' The favorites reload here only follows a successful second statement; the reload at
            ' the end runs either way.
            If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                해당상점_소속_주소즐겨찾기_2015()
            Else
                MsgBox(StringTable.StringTable.GetResourceString(948940), MsgBoxStyle.Critical)
            End If

            InvokeFirstMapScript(GetMapBrowser())
            InvokeFirstMapScript(GetMapBrowser2())

            ' Zeroing the id and text after the statements means a repeated delete without a new
            ' row click acts on id 0.
            Me._fareId = 0
            Me._currentZoneText = ""

            예외지역지도다시표시하기()
            해당상점_소속_주소즐겨찾기_2015()
            GetRateGrid().ClearSelection()
        End If


    End Sub

    Public Sub test()
    End Sub

    Private Sub OnDeleteSelectedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '선택한셀 삭제

        Dim selectedSeq As Long = 0

        ' Each selected row gets its own delete; a failure shows a message and the loop goes on,
        ' and the favorites refresh once after the loop.
        For rowIdx = 0 To GetRateGrid().RowCount - 1
            If GetRateGrid().Rows(rowIdx).Selected Then
                selectedSeq = GetRateGrid().Rows(rowIdx).Cells(StringTable.StringTable.GetResourceString(948990)).Value
                AppGlobals.GlobalState.SqlText = ""
                Dim sqlHead As String = StringTable.StringTable.GetResourceString(949004)
                AppGlobals.GlobalState.SqlText = sqlHead & StringTable.StringTable.GetResourceString(949054) & selectedSeq
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(949088), MsgBoxStyle.Critical)
                End If
            End If
        Next


        GetRateGrid().ClearSelection()


        해당상점_소속_주소즐겨찾기_2015()

    End Sub
    Private Sub OnTabChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settingsTabs.SelectedIndexChanged

        Select Case GetSettingsTabs().SelectedIndex
            Case 0
                _currentRowIndex = -1 '프로그램 시작이후 첫번째 comboChanged 를 대비
                _currentRowIndex2 = -1
                ' With all three indexes at -1 the first mouse-down never matches _currentRowIndex
                ' and the timer's row guard always lets that first row load.
                _lastLoadedRowIndex = -1
                Dim ratePlanCombo As ComboBox = GetRatePlanComboBox()
                ' The rate-plan combo is refilled using the filter box text before the area and
                ' shop lists are read.
                App.Configuration.RecordLoader.FillComboBoxFiltered(ratePlanCombo, GetRatePlanFilterBox().Text)
                SetRatePlanComboBox(ratePlanCombo)
                대리점별지역읽기()
                업체별지역읽기()                                   '대리점소속 업체지역 읽기
                대리점상점읽기2()
                상점읽어오기()
                GetPageGrid().ClearSelection()  '업체선택취소해서 나머지 설정데이터제거
                GetRateGrid().ClearSelection()
                GetHeaderPanel().Top = 4
                GetHeaderPanel().Left = 2
                GetRatePlanGrid().ClearSelection()
                GetChargeGrid().ClearSelection()

            Case 1

                _currentRowIndex = -1
                _currentRowIndex2 = -1
                _lastLoadedRowIndex = -1
                AppGlobals.GlobalState.SlipDate = ""

                GetPageGrid().ClearSelection()               '업체선택취소해서 나머지 설정데이터제거

                GetRatePlanGrid().Rows.Clear()
                GetRatePlanGrid().ClearSelection()

                GetChargeGrid().ClearSelection()
                ' DataSource goes to Nothing before Rows.Clear because a data-bound DataGridView
                ' throws when its rows are cleared directly.
                GetChargeGrid().DataSource = Nothing
                GetChargeGrid().Rows.Clear()

                GetRateGrid().ClearSelection()
                GetRateGrid().DataSource = Nothing
                GetRateGrid().Rows.Clear()
                ' Both maps return to the global default region and agency.
                LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), AppGlobals.GlobalState.DefaultRegionKey, AppGlobals.GlobalState.DefaultAgencyName)
                LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), AppGlobals.GlobalState.DefaultRegionKey, AppGlobals.GlobalState.DefaultAgencyName)

        End Select

    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnFormActivated(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnFormResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ApplyLayout()

    End Sub

    Private Sub ApplyLayout()
        _lastWindowState = Me.WindowState
        Select Case GetSettingsTabs().SelectedIndex
            Case 0
            Case 1
                ' Only tab 1 repositions the map pages, passing each browser panel's size less a
                ' few pixels of margin.
                LayoutHelpers.BrowserScriptHelper.ScrollPageTo(GetMapBrowser(), GetContentPanel2().Width - 7, GetContentPanel2().Height - 6)
                LayoutHelpers.BrowserScriptHelper.ScrollPageTo(GetMapBrowser2(), GetHeaderPanel().Width - 9, GetHeaderPanel().Height - 12)
        End Select

    End Sub

    Private Sub OnWindowStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Minimizing never triggers a layout.
        If Me.WindowState <> _lastWindowState And Me.WindowState <> FormWindowState.Minimized Then
            ApplyLayout()
        End If
    End Sub

    Private Sub OnGridCellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles pageGrid.CellMouseDown

        ' Any press on the page grid hides the header panel.
        If GetHeaderPanel().Visible Then GetHeaderPanel().Visible = False

        movePosible = False

        If e.RowIndex < 0 Then Exit Sub
        ' Ctrl or Shift clicks extend the selection and leave the loaded row alone.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Or (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Exit Sub
        End If

        _currentRowIndex2 = e.RowIndex

        ' Pressing the row already recorded returns here, so repeated clicks do not restart the
        ' timer.
        If _currentRowIndex = _currentRowIndex2 Then Exit Sub

        _altRegionKey = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949128)).Value.ToString
        _cachedAgencyName = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949140)).Value.ToString
        _zoneCode = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949152)).Value.ToString
        ' The fourth key feeds the rate-table query in 동별요금표테이블읽어오기201505.
        _cachedRate = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949160)).Value

        _currentRowIndex = _currentRowIndex2
        ' Clicks during a load only record the row and its keys here. The timer picks up the
        ' latest row once the load ends.
        If _isDirty = True Then Exit Sub
        GetRefreshTimer().Start()

        ' Pending messages are processed before the handler returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Example: a click on row 3 loads row 3; a click on row 5 during that load only records 5; at
    ''' the end 5 differs from _lastLoadedRowIndex 3, so the timer restarts and the next tick loads
    ''' row 5.
    ''' </summary>
    Private Sub OnHoverTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshTimer.Tick
        GetRefreshTimer().Stop()

        If _isDirty = True Then
            ' While a load is running the tick just re-arms the timer and waits.
            GetRefreshTimer().Start()
            Exit Sub
        Else
            ' The row is already loaded, so the timer stays stopped.
            If _currentRowIndex2 = _lastLoadedRowIndex Then
                Exit Sub
            End If
            _lastLoadedRowIndex = _currentRowIndex2
            ' Recording the row and raising the busy flag before DoEvents makes any clicks handled
            ' during the load only record their row.
            _isDirty = True

            System.Windows.Forms.Application.DoEvents()

            ' This address-code cell is stored before the rate table and favorites are read.
            _currentAddressCode = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949170)).Value.ToString                                                  '선택한상점위치
            동별요금표테이블읽어오기201505()

            해당상점_소속_주소즐겨찾기_2015() '소속단체 주소,상호 읽어오기

            Dim rowValue As String = ""
            rowValue = GetPageGrid().Rows(_currentRowIndex2).Cells(StringTable.StringTable.GetResourceString(949178)).Value.ToString

            ' These mode fields are reset before the maps are reset and the exception areas
            ' redrawn.
            _isReadOnly = False
            _exceptionMapDirty = False
            _viewMode = 2

            InvokeFirstMapScript(GetMapBrowser())
            InvokeFirstMapScript(GetMapBrowser2())
            해당동예외지역표시하기()
            _isDirty = False

            ' A different row picked during the load restarts the timer; otherwise it stays
            ' stopped.
            If _currentRowIndex2 = _lastLoadedRowIndex Then
                Exit Sub
            End If
            GetRefreshTimer().Start()
        End If

    End Sub


    Public Sub 동별요금표테이블읽어오기201505()

        ' The query joins string-table fragments with the global database name and the rate key
        ' taken from the page grid.
        Dim sql As String = StringTable.StringTable.GetResourceString(949194)
        sql = sql & StringTable.StringTable.GetResourceString(949254) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(949288) & Me._cachedRate
        sql = sql & StringTable.StringTable.GetResourceString(949320)

        If DataAccess2.ServerRegistry.Database.GetDatatable(sql, _dataAdapter, _destinationTable) = False Then
            MessageBox.Show(StringTable.StringTable.GetResourceString(949350))
        Else
            GetRateGrid2().DataSource = _destinationTable
            GetChargeGrid().Rows.Clear()
            ' An empty result leaves the charge grid empty.
            If GetRateGrid2().RowCount > 0 Then
            Else
                Exit Sub
            End If
            ' One row beyond the data: three rate rows give four charge rows with a blank last
            ' row, which OnDeleteCheckedRates skips by stopping at RowCount - 2.
            GetChargeGrid().RowCount = GetRateGrid2().RowCount + 1

            For rowIdx = 0 To GetRateGrid2().RowCount - 1
                GetChargeGrid().Rows(rowIdx).Cells(0).Value = GetRateGrid2().Rows(rowIdx).Cells(4).Value.ToString.Trim
                GetChargeGrid().Rows(rowIdx).Cells(1).Value = GetRateGrid2().Rows(rowIdx).Cells(5).Value
                ' Cell 0 goes into column 2, the key that the context menu and
                ' OnDeleteCheckedRates read back.
                GetChargeGrid().Rows(rowIdx).Cells(2).Value = GetRateGrid2().Rows(rowIdx).Cells(0).Value
            Next

        End If
    End Sub


    Private Sub OnCellRightClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles chargeGrid.CellMouseClick

        ' Clicks on header cells carry -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        If (e.Button <> Windows.Forms.MouseButtons.Right) Then Exit Sub
        ' The cell is fetched late-bound through property names held in the string table.
        Dim clickedCell As DataGridViewCell = CallByName(CallByName(sender, StringTable.StringTable.GetResourceString(949378), CallType.Get, e.RowIndex), StringTable.StringTable.GetResourceString(949390), CallType.Get, e.ColumnIndex)
        ' Making it the current cell makes CurrentRow the clicked row, which the last line of this
        ' method reads.
        GetChargeGrid().CurrentCell = clickedCell

        _contextRowIndex = e.RowIndex
        Dim menuPoint As Point = GetChargeGrid().PointToClient(Cursor.Position)
        ' The menu opens at the cursor, converted to grid coordinates.
        GetGridContextMenu().Show(GetChargeGrid(), menuPoint)
        _pageEndRow = GetChargeGrid().CurrentRow.Cells(2).Value

    End Sub

    '선택한 예외지역 삭제
    Private Sub OnDeleteCheckedRates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeMenuItem.Click
        For rowIdx = 0 To GetChargeGrid().RowCount - 2
            Dim rateSeq As Long = GetChargeGrid().Rows(rowIdx).Cells(2).Value
            ' Key 0 or below marks the blank appended row, so only selected rows with a real key
            ' are deleted.
            If GetChargeGrid().Rows(rowIdx).Selected = True And rateSeq > 0 Then
                AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(949404)
                AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(949456) & GetChargeGrid().Rows(rowIdx).Cells(2).Value
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(949088), MsgBoxStyle.Critical)
                End If
            Else
            End If
        Next

        동별요금표테이블읽어오기201505()
        ' The reload above rebuilds the charge grid, and clearing the selection afterwards leaves
        ' no row marked for another delete.
        GetChargeGrid().ClearSelection()
    End Sub


End Class
End Namespace
