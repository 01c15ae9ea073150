' Lets the user pick a row in RateGrid and redraws that row's exception areas in the preview
' browser, and toggles a global startup mode from two click handlers. A plain click records the
' row on mouse down and starts RefreshTimer, and ApplySelection_Tick then loads the row, chooses a
' tab and calls 해당동예외지역표시하기. That method reloads data, copies each BBB_distance_DataGridView1 row
' into DataGridView_show_for_used_reageon_20160911, then paints every row as a shape in the
' preview page. The index fields use -1 for "no row", _redrawCount carries the row count from the
' copy loop to the paint loop, and _exceptionZoneFlagA keeps the copy from repeating on tab 0.
Namespace ZENNENO
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits Form

    ''' <summary>
    ''' Set to True while ApplySelection_Tick loads a clicked row, and cleared again before that
    ''' handler returns and inside 해당동예외지역표시하기.
    ''' </summary>
    Dim _isUpdatingSelection As Boolean

    ''' <summary>
    ''' Does nothing if the mode is already 1, so the record call and the message run only when the
    ''' mode actually changes. The new value is what gets passed to DeleteRecord.
    ''' </summary>
    Private Sub EnableModeClick(e As Object, g As EventArgs)
        If AppGlobals.GlobalState.n_startup_mode_20160719 = 1 Then
            Exit Sub
        Else
            AppGlobals.GlobalState.n_startup_mode_20160719 = 1
            App.Configuration.RecordLoader.DeleteRecord(AppGlobals.GlobalState.n_startup_mode_20160719)

            MsgBox(StringTable.StringTable.GetResourceString(1191780), MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of EnableModeClick for mode 0: repeated clicks while already 0 have no effect.
    ''' </summary>
    Private Sub DisableModeClick(e As Object, g As EventArgs)
        If AppGlobals.GlobalState.n_startup_mode_20160719 = 0 Then
            Exit Sub
        Else
            AppGlobals.GlobalState.n_startup_mode_20160719 = 0
            App.Configuration.RecordLoader.DeleteRecord(AppGlobals.GlobalState.n_startup_mode_20160719)

            MsgBox(StringTable.StringTable.GetResourceString(1191836), MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub 대리점요금제_기본으로돌리기2015()

    End Sub

    ''' <summary>
    ''' The order matters: grid setup and saving run first, then the three index fields are set to
    ''' -1 so 기본내용읽기 and later calls see no selected row, and only then is the preview browser reset
    ''' and given the two global colour values.
    ''' </summary>
    Private Sub FormLoad(e As Object, g As EventArgs) Handles MyBase.Load

        Call 그리드정렬()
        Call 동이름표시정리하기()

        Call 설정내용저장()


        _activeMapIndex = -1
        _activeTabIndex = -1
        _selectedRowIndex = -1

        Call 기본내용읽기()

        Call 대리점요금제_기본으로돌리기2015()

        InvokeBrowserScriptOne(GetPreviewBrowser())

        LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser(), AppGlobals.GlobalState.e_highly_potential_color_20160627, AppGlobals.GlobalState.na_highly_potential_color_20160627)


    End Sub

    ''' <summary>
    ''' Reloads the current area's data and redraws the map. Both branches run the copy step; the
    ''' empty branch also zeroes _redrawCount, resets _drawStep to 1 and empties the display grid,
    ''' so nothing from an earlier area remains.
    ''' </summary>
    Public Sub 해당동예외지역표시하기()
        Try
            ' Any failure from the browser script is swallowed so the redraw below still runs.
            InvokeBrowserScriptOne(GetPreviewBrowser())
        Catch ex As Exception

        End Try


        해당동_예외지역_DB_읽기()

        Application.DoEvents()

        If BBB_distance_DataGridView1.RowCount > 0 Then
            Call 지도영역요금제테이블_원본을_연동지역표시1에_복사하기_20160921()

        Else
            Call 지도영역요금제테이블_원본을_연동지역표시1에_복사하기_20160921()
            _redrawCount = 0
            _drawStep = 1
            DataGridView_show_for_used_reageon_20160911.RowCount = 0
        End If


        Application.DoEvents()

        ' With no row selected (-1 after FormLoad or a header click), the map has been redrawn but
        ' there is no row to read script arguments from.
        If _selectedRowIndex < 0 Then
            Exit Sub
        End If

        _pendingPolygonXml = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1191892)).Value.ToString
        _pendingGpsXml = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1191904)).Value.ToString
        _lastStoreName = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1191916)).Value.ToString

        ' When the row's store cell matches the resource value, the row's own polygon and GPS
        ' strings go to the page; any other row gets the two global colour values instead.
        If _lastStoreName = StringTable.StringTable.GetResourceString(1191928) Then
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser(), _pendingPolygonXml, _pendingGpsXml)
        Else
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser(), AppGlobals.GlobalState.e_highly_potential_color_20160627, AppGlobals.GlobalState.na_highly_potential_color_20160627)

        End If

        Application.DoEvents()

        _isUpdatingSelection = False
        Application.DoEvents()

        ' Marks the tab as drawn: tab 0 sets flag A, which makes the next copy call on tab 0
        ' return at once; tab 1 sets nothing, so it redraws every time.
        Select Case MainTabs.SelectedIndex
            Case 0
                _exceptionZoneFlagA = True
            Case 1
            Case 2
                _exceptionZoneFlagC = True
        End Select

        _isUpdatingSelection = False


    End Sub


    ''' <summary>
    ''' RowIndex is -1 for a column-header click, which ApplySelection_Tick treats as no row.
    ''' </summary>
    Private Sub OnGridCellMouseDown(e As Object, g As DataGridViewCellMouseEventArgs)

        _mouseDownRowIndex = g.RowIndex

    End Sub


    ''' <summary>
    ''' Stops TabPage3_SearchWeb on this tick, so it runs only once after each start.
    ''' </summary>
    Private Sub StopTimer_Tick(e As Object, g As EventArgs)

        TabPage3_SearchWeb.Stop()


    End Sub

    ''' <summary>
    ''' With exactly one selected row, every row's selection colours are first set to an unassigned
    ''' Color (Color.Empty), which makes them fall back to the grid's defaults; then only the
    ''' selected row is painted yellow on black and its index kept in _firstSelectedRowIndex.
    ''' </summary>
    Private Sub HighlightSelectedRows(e As Object, g As EventArgs)
        Dim e_temp_color_dirty As Color
        _highlightedRowCount = 0

        If RateGrid.SelectedRows.Count = 1 Then

            Dim n_count_temp_loc As Integer = 0

            For n_count_temp_loc = 0 To RateGrid.RowCount - 1
                RateGrid.Rows(n_count_temp_loc).DefaultCellStyle.SelectionBackColor = e_temp_color_dirty
                RateGrid.Rows(n_count_temp_loc).DefaultCellStyle.SelectionForeColor = e_temp_color_dirty

            Next n_count_temp_loc

            _firstSelectedRowIndex =
            RateGrid.SelectedRows(0).Cells(0).RowIndex

            RateGrid.SelectedRows(0).DefaultCellStyle.SelectionBackColor =
            Color.Yellow

            RateGrid.SelectedRows(0).DefaultCellStyle.SelectionForeColor =
            Color.Black
        Else

        End If

        ' The save, cancel and apply buttons show only while two or more rows are selected; with
        ' one or none they are hidden.
        If RateGrid.SelectedRows.Count > 1 Then
            GetSaveButton().Visible = True
            GetCancelButton().Visible = True
            GetApplyButton().Visible = True
        Else
            GetSaveButton().Visible = False
            GetCancelButton().Visible = False
            GetApplyButton().Visible = False
        End If

    End Sub

    Private Sub OnGridCellMouseDownStartTimer(e As Object, g As DataGridViewCellMouseEventArgs)

        ' Ctrl or Shift clicks only extend the selection, so the load is skipped; a plain click
        ' starts RefreshTimer, and the actual load happens in ApplySelection_Tick.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Or (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Exit Sub
        Else

            GetRefreshTimer().Start()
        End If


    End Sub
    Private Sub ApplySelection_Tick(e As Object, g As EventArgs) Handles RefreshTimer.Tick

        ' Stopped first so one click produces exactly one load.
        GetRefreshTimer().Stop()


        _hasChanges = False

        _currentRowIndex = -1

        Select Case MainTabs.SelectedIndex
            Case 0
                InvokeBrowserScriptThree(GetPreviewBrowser())
            Case Else
                InvokeBrowserScriptThree(wb2_5_distance_use_pri_plan_20160629)
        End Select


        ' A header click left -1 here; the browser was already cleared above, but no row is
        ' loaded.
        If _mouseDownRowIndex < 0 Then
            Exit Sub
        End If

        ' The same clicked index is copied into the selected, map and tab index fields, so all
        ' three refer to one row.
        _selectedRowIndex = _mouseDownRowIndex

        _activeMapIndex = _selectedRowIndex


        _isUpdatingSelection = True

        _activeTabIndex = _selectedRowIndex

        _areaSearchKey = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1191936)).Value.ToString

        Call 선택동자료읽기()

        Dim sValue As String = ""

        sValue = RateGrid.Rows(_selectedRowIndex).Cells(StringTable.StringTable.GetResourceString(1191944)).Value.ToString


        ' Both flags are cleared so the copy step below is allowed to redraw for the new row.
        _exceptionZoneFlagA = False
        _exceptionZoneFlagC = False


        ' The first two resource values select group 1 and tab 1 and return without redrawing the
        ' map. The third value keeps the previous group and tab but still redraws. Any other value
        ' selects group 0 and tab 0 and redraws.
        Select Case sValue
            Case StringTable.StringTable.GetResourceString(1191960), StringTable.StringTable.GetResourceString(1191972)
                _baseRateGroup = 1
                MainTabs.SelectedIndex = 1
                _isUpdatingSelection = False
                Exit Sub
            Case StringTable.StringTable.GetResourceString(1191988)

            Case Else
                _baseRateGroup = 0
                MainTabs.SelectedIndex = 0
        End Select


        InvokeBrowserScriptOne(GetPreviewBrowser())

        해당동예외지역표시하기()

        _isUpdatingSelection = False


        LayoutHelpers.BrowserScriptHelper.InvokePageReset(GetPreviewBrowser())

        Application.DoEvents()


    End Sub

    Private Sub OpenSettingsDialog(e As Object, g As EventArgs)
        ' Shown modally through the form's default instance, so this handler waits until that
        ' dialog is closed.
        My.Forms.frmPreview_View_20160729.ShowDialog()


    End Sub

    Private Sub HandleNoOp(e As Object, g As EventArgs)



    End Sub

    ''' <summary>
    ''' Copies every source row into the display grid and then paints the map. On tab 0 it runs at
    ''' most once until flag A is cleared; for example, after ApplySelection_Tick clears the flag,
    ''' the first call draws and sets it, and any later call for that row returns at once.
    ''' </summary>
    Public Sub 지도영역요금제테이블_원본을_연동지역표시1에_복사하기_20160921()
        sPolygonXmlStore = ""
        Dim l_b_conti_flag_value As Boolean
        Dim n_current_list_cnt_min As Integer
        Dim n_loop_read As Integer
        Dim n_row_list_cnt As Integer
        Dim n_count_loc_gungu As Integer
        Dim s_data_return As String
        Dim s_data_returns As String
        Dim n_DB_source_distance_list_cnt As Integer
        Select Case MainTabs.SelectedIndex
            Case 0
                If _exceptionZoneFlagA = True Then
                    Exit Sub
                Else
                    _exceptionZoneFlagA = True
                End If
            Case 1
        End Select
        '--------------------------------------------------------
        ' 대리점 데이터의 전체 갯수 읽어서 대입한다.
        '---------------------------------------------------------------
        _redrawCount = BBB_distance_DataGridView1.RowCount
        ' The display grid is sized to the source row count so that Rows(i) exists for each index
        ' the loop writes.
        DataGridView_show_for_used_reageon_20160911.RowCount = _redrawCount

        n_loop_read = 0
        l_b_conti_flag_value = False
        n_current_list_cnt_min = 0
        _drawStep = 1
        _drawStep = 1


        For n_count_loc_gungu = 0 To _redrawCount - 1

            n_row_list_cnt = CInt(BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192004)).Value)

            s_data_return =
            BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192016)).Value.ToString &
            StringTable.StringTable.GetResourceString(1192028)

            s_data_returns =
            BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192038)).Value.ToString



            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192048)).Value = s_data_return
            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192066)).Value = s_data_returns

            ' A 0 in the source flag cell becomes one resource text and any other value becomes
            ' the other.
            If BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192086)).Value = 0 Then
                DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192106)).Value = StringTable.StringTable.GetResourceString(1192124)
            Else
                DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192132)).Value = StringTable.StringTable.GetResourceString(1192150)
            End If


            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192158)).Value = BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192176)).Value
            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192184)).Value = BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192204)).Value



            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192214)).Value =
            BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192236)).Value.ToString().Trim


            DataGridView_show_for_used_reageon_20160911.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192250)).Value = n_row_list_cnt

            ' _drawStep counts the leading run of row counts 1, 2, 3 and so on, and stops at the
            ' first gap. For counts 1, 2, 3, 5, 6 it goes 2, 3, 4, then freezes at 4; if the first
            ' count is 2, it stays 1.
            If l_b_conti_flag_value = False Then
                If _drawStep = n_row_list_cnt Then
                    _drawStep = _drawStep + 1
                Else
                    l_b_conti_flag_value = True
                End If
            End If

        Next n_count_loc_gungu

        Application.DoEvents()

        해당동_읽은DB_예외지역_지도에표시하기()
        ' Cleared so that no row in the display grid shows as selected after the refill.
        DataGridView_show_for_used_reageon_20160911.ClearSelection()

    End Sub

    ''' <summary>
    ''' Paints one shape per row, up to _redrawCount, so it relies on the copy step having set that
    ''' count from the same source grid.
    ''' </summary>
    Public Sub 해당동_읽은DB_예외지역_지도에표시하기()

        Dim s_temp_string_make As String = ""
        Dim s_temp_Loc_na As String
        Dim n_row_list_cnt As Integer
        Dim n_count_loc_gungu As Integer
        Dim s_Data_Read_Real_Loc_Gungu As String
        Dim s_temp_is_Handok_line As String
        Dim s_temp_line_broder_ceated_builder_ As String

        Try
            For n_count_loc_gungu = 0 To _redrawCount - 1

                ' 지역구 데이터 읽기

                n_row_list_cnt = CInt(BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192272)).Value)

                s_Data_Read_Real_Loc_Gungu = BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192284)).Value.ToString & StringTable.StringTable.GetResourceString(1192296)


                s_temp_is_Handok_line = BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192306)).Value.ToString.Trim
                s_temp_line_broder_ceated_builder_ = ""

                ' An empty line text falls back to the row's name label, so every shape gets some
                ' text.
                If s_temp_is_Handok_line.Trim = "" Then
                    s_temp_is_Handok_line = s_Data_Read_Real_Loc_Gungu
                End If

                ' A flag value of 1 adds a border prefix, and that prefix also decides which
                ' fallback text is used below when the formatted value is blank.
                If BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192316)).Value = 1 Then
                    s_temp_line_broder_ceated_builder_ = StringTable.StringTable.GetResourceString(1192336)
                Else
                    s_temp_line_broder_ceated_builder_ = ""
                End If

                s_temp_string_make = Format(BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192348)).Value, StringTable.StringTable.GetResourceString(1192356))



                If Trim(s_temp_string_make) = "" Then
                    If s_temp_line_broder_ceated_builder_ = "" Then
                        s_temp_string_make = StringTable.StringTable.GetResourceString(1192374)
                    Else
                        s_temp_string_make = StringTable.StringTable.GetResourceString(1192386)
                    End If
                End If


                s_temp_Loc_na = BBB_distance_DataGridView1.Rows(n_count_loc_gungu).Cells(StringTable.StringTable.GetResourceString(1192394)).Value.ToString.Trim
                ' Only the last row's shape key gets the extra suffix appended, which marks the
                ' final call of the batch.
                If n_count_loc_gungu = _redrawCount - 1 Then
                    s_temp_Loc_na += (StringTable.StringTable.GetResourceString(1192408))
                End If
                ' Rows whose shape key is empty are skipped and no call is made for them.
                If Not s_temp_Loc_na = "" Then
                    SetBrowserShapeDefaultColor(GetPreviewBrowser(), s_temp_Loc_na, s_temp_is_Handok_line & StringTable.StringTable.GetResourceString(1192466) & s_temp_line_broder_ceated_builder_ & s_temp_string_make & StringTable.StringTable.GetResourceString(1192512))
                End If

            Next n_count_loc_gungu

            Application.DoEvents()

        Catch ex As Exception
            ' Any failure ends the loop silently, so rows after the failing one are not painted.
            Exit Sub
        End Try
    End Sub

End Class
End Namespace
