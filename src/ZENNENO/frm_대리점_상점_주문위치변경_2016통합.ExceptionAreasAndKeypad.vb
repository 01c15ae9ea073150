' Loads a dong's bookmarked addresses and exception areas into grids, filters the bookmarks by
' text typed on an on-screen keypad, and draws the exception areas on a map page hosted in a
' WebBrowser control. Each query result comes back through ServerRegistry.Database.GetDatatable as
' a DataTable bound to a grid. Later methods walk that grid using a row count saved at load time,
' so each loader must run before the method that reads its grid. RefreshDongMap chains exception
' loading, drawing and recentring of the map, while GlobalState supplies the selected dong and
' store id shared by all queries.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSession
Imports DataAccess2
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits Form

    ''' <summary>
    ''' Bookmark result for the selected dong, bound to the source grid by 전체가나다_주소즐겨찾기_읽어오기.
    ''' </summary>
    Dim _destinationTable As DataTable
    Dim _destinationAdapter As SqlDataAdapter
    ''' <summary>
    ''' Source-grid row count taken right after the bookmark load; it bounds the filter loop in
    ''' 입력한동이있는지확인표시하기, so it goes stale if that grid changes later.
    ''' </summary>
    Dim int_juso_guyek_count As Integer
    ''' <summary>
    ''' Exception-area result bound to DataGridMain by 해당동_예외지역_DB_읽기.
    ''' </summary>
    Dim _exceptionTable As DataTable
    Dim _exceptionAdapter As SqlDataAdapter
    ''' <summary>
    ''' When empty, RefreshDongMap centres the map on the default address with Zoom_value_Dae;
    ''' otherwise it centres on this value with CityCode.
    ''' </summary>
    Dim str_balgju_doro_ab_dong As String


    Public Sub 전체가나다_주소즐겨찾기_읽어오기()
        Dim strSQL As String

        ' Single quotes in the dong and store id are doubled so they stay inside their SQL string
        ' literals.
        strSQL = "" + "[Usp_DaeriJum_juso_Bookmark_Load_all_20150515] "
        strSQL = strSQL + "'" + Replace(GlobalState.str_sellected_dong, "'", "''") + "'" + ", '" + Replace(GlobalState.str_store_id, "'", "''") + "'"
        strSQL = strSQL + ", '" + MyTodoStoreID + "'"

        ' On failure the grid keeps its previous DataSource, so the count below then reflects the
        ' older data.
        If Not ServerRegistry.Database.GetDatatable(strSQL, _destinationAdapter, _destinationTable) Then
        Else
            GetSourceGrid().DataSource = _destinationTable
        End If

        int_juso_guyek_count = GetSourceGrid().RowCount

        ' The else branch changes only the text, so a bold font set by an earlier call stays.
        If int_juso_guyek_count > 0 Then
            lbl_Bunmu_row_length.Font = New Font(lbl_Bunmu_row_length.Font, FontStyle.Bold)
            lbl_Bunmu_row_length.Text = "자주주소전체"
        Else
            lbl_Bunmu_row_length.Text = "선택없음"
        End If

    End Sub
    Public Sub 입력한동이있는지확인표시하기()

        Dim i As Integer, int_row As Integer
        Dim s_address As String
        Dim l_plus_input_money As Long
        Dim l_sellected_money As Long

        Dim str_sea_address As String


        Dim str_edit_juso_juso_choose As String
        Dim str_edit_juso_bunmu_name As String

        Dim str_temp As String

        l_plus_input_money = 0
        l_sellected_money = 0

        s_address = ""
        str_edit_juso_juso_choose = ""
        str_sea_address = ""
        str_edit_juso_bunmu_name = ""


        ' Rows qualify when their space-stripped doro_name contains this text. InStr returns 1 for
        ' an empty search string, so a blank box lists every row whose stripped name is not empty.
        str_edit_juso_juso_choose = txt_guyek_search.Text

        ' From here on, any error (missing column, null cell, failed cast) moves to the next
        ' statement, so a bad row is skipped instead of stopping the loop.
        On Error Resume Next
        grd_choose_adding.RowCount = 0

        grd_choose_adding.Columns(0).Width = 270
        grd_choose_adding.Columns(1).Width = 80


        ' The address column takes the panel width less the 80-pixel money column and a 5-pixel
        ' margin, e.g. a 400-pixel panel gives 315.
        grd_choose_adding.Columns(0).Width = GetStorePanel().Width - 80 - 5
        grd_choose_adding.Columns(1).Width = 80

        i = 0
        int_row = 0
        For i = 0 To int_juso_guyek_count - 1
            ' Clearing here makes the Err.Number test below reflect only the reads for this row.
            Err.Clear()

            str_temp = GetSourceGrid().Rows(i).Cells("doro_name").Value.ToString
            ' All spaces are removed, so "12 34" becomes "1234" and matches digits typed on the
            ' keypad.
            s_address = Replace(str_temp, " ", "", 1)

            l_sellected_money = CLng(GetSourceGrid().Rows(i).Cells("money").Value)

            ' With BonusRateCount 2, SettlementRound × SettlementLimit acts as a percentage of
            ' MONEY3PEOPLE2: MONEY3PEOPLE1 3000, MONEY3PEOPLE2 500, round 1, limit 20 gives 3000 +
            ' Int(500 × 20 / 100) = 3100. Otherwise the product is added flat, giving 3020.
            If CommissionState.BonusRateCount = 2 Then
                l_plus_input_money = GetSourceGrid().Rows(i).Cells("MONEY3PEOPLE1").Value + Int((GetSourceGrid().Rows(i).Cells("MONEY3PEOPLE2").Value * (CommissionState.SettlementRound * CommissionState.SettlementLimit)) / 100)
            Else
                l_plus_input_money = GetSourceGrid().Rows(i).Cells("MONEY3PEOPLE1").Value + (CommissionState.SettlementRound * CommissionState.SettlementLimit)
            End If

            str_sea_address = GetSourceGrid().Rows(i).Cells("juso").Value.ToString.Trim
            str_edit_juso_bunmu_name = GetSourceGrid().Rows(i).Cells("bunmu_name").Value.ToString.Trim


            ' A row is added only when every read above succeeded; int_row tracks the next index
            ' because rows are added one at a time.
            If Err.Number = 0 And InStr(s_address, str_edit_juso_juso_choose) > 0 Then

                grd_choose_adding.Rows.Add()
                grd_choose_adding.Rows(int_row).Cells(0).Value = str_temp
                grd_choose_adding.Rows(int_row).Cells(1).Value = l_plus_input_money
                grd_choose_adding.Rows(int_row).Cells(2).Value = l_sellected_money
                grd_choose_adding.Rows(int_row).Cells(3).Value = str_sea_address
                grd_choose_adding.Rows(int_row).Cells(4).Value = str_edit_juso_bunmu_name
                ' The added amount is shown in red only for round 1 with a positive limit.
                If CommissionState.SettlementRound = 1 And CommissionState.SettlementLimit > 0 Then
                    grd_choose_adding.Rows(int_row).Cells(1).Style.ForeColor = Color.Red
                Else
                    grd_choose_adding.Rows(int_row).Cells(1).Style.ForeColor = Color.Black
                End If

                int_row = int_row + 1

            End If
            grd_choose_adding.Columns("MONEY3PEOPLE1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' The custom format adds thousands separators (3100 shows as "3,100"); a zero value
            ' displays blank because every digit placeholder is optional.
            grd_choose_adding.Columns("MONEY3PEOPLE1").DefaultCellStyle.Format = "###,###,###,###"
        Next



    End Sub

    Private Sub RefreshDongMap()

        ' The filter grid is hidden so the map is what the user sees after the refresh.
        grd_choose_adding.Visible = False
        Call 해당동_예외지역_DB_읽기()

        ' Saved before drawing because 해당상점예외지역_전체그리기 loops up to this count.
        _exceptionRowCount = DataGridMain.RowCount
        If DataGridMain.RowCount > 0 Then
            Call 해당동_읽은DB_예외지역_지도에표시하기()
        Else

        End If
        ' Clears any destination picked before, so stale coordinates and distance are not shown
        ' for the new dong.
        DestinationCoordinate = ""
        DetailAddress = ""
        DistanceText = ""

        If str_balgju_doro_ab_dong = "" Then
            Call BrowserScriptHelper.InvokeScriptWithLabel(wb_juso_guyek_search, GlobalState.str_default_address_center, GlobalState.Zoom_value_Dae, 0)
            Call BrowserScriptHelper.InvokeScriptPair(wb_juso_guyek_search, GlobalState.str_default_address_center, GlobalState.Zoom_value_Dae)
            wb_juso_guyek_search.Visible = True

        Else
            Call BrowserScriptHelper.InvokeScriptWithLabel(wb_juso_guyek_search, str_balgju_doro_ab_dong, CityCode, 0)
            Call BrowserScriptHelper.InvokeScriptPair(wb_juso_guyek_search, str_balgju_doro_ab_dong, CityCode)
            wb_juso_guyek_search.Visible = True
        End If

        ' Marks the map as showing its default view after recentring.
        _isDefault = True

    End Sub
    Public Sub 해당동_예외지역_DB_읽기()
        Dim str_guyek_search As String
        ' A blank dong returns before the grid is cleared or queried.
        If GlobalState.str_sellected_dong.Trim = "" Then Exit Sub
        ' From here on, a failing statement is skipped and execution continues with the next one.
        On Error Resume Next
        str_guyek_search = ""

        str_guyek_search = "[Usp_Guyek_Address_exception_load_20150509]"
        str_guyek_search = str_guyek_search + "'" + Replace(GlobalState.str_sellected_dong, "'", "''") + "','" + Replace(GlobalState.str_store_id, "'", "''") + "'"
        ' Arguments are passed in the order dong, store id, ZoneCode, then MyTodoStoreID, appended
        ' below after the grid is cleared.
        str_guyek_search = str_guyek_search + ",'" + CStr(ZoneCode) + "'"

        DataGridMain.RowCount = 0

        str_guyek_search = str_guyek_search + ",'" + MyTodoStoreID + "'"


        ' On query failure DataGridMain keeps no new DataSource and the method returns.
        If Not ServerRegistry.Database.GetDatatable(str_guyek_search, _exceptionAdapter, _exceptionTable) Then Exit Sub
        DataGridMain.DataSource = _exceptionTable


    End Sub

    ''' <summary>
    ''' The name and colour are appended to the segment string as quoted arguments, and the whole
    ''' string is passed as the single argument of the page function add_bunmu_gugan. The colour is
    ''' rebuilt from R, G and B alone, so alpha is dropped and ToHtml yields the "#RRGGBB" form.
    ''' </summary>
    Private Sub SetBrowserHtmlColor(ByVal wb_view As WebBrowser, ByVal s_C_gugan As String, _
                                            ByVal str_bunmu_name As String, ByVal MyColor As System.Drawing.Color)

        s_C_gugan = s_C_gugan + ",'" + str_bunmu_name + "'"
        s_C_gugan = s_C_gugan + ",'" + System.Drawing.ColorTranslator.ToHtml( _
                                System.Drawing.Color.FromArgb(MyColor.R, MyColor.G, MyColor.B)) + "'"

        '파라메타 스크립트 
        wb_view.Document.InvokeScript("add_bunmu_gugan", New String() {s_C_gugan})

    End Sub
    Private Sub ShowHighlightMarker(ByVal wb_view As WebBrowser, ByVal s_C_gugan As String, _
                                            ByVal str_bunmu_name As String)

        ' Every highlight uses RGB (0, 238, 238), which reaches the page as "#00EEEE".
        Call SetBrowserHtmlColor(wb_view, s_C_gugan, str_bunmu_name, System.Drawing.Color.FromArgb(0, 238, 238))

    End Sub
    Private Sub OnSearchBoxLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If cmb_Eup_myun.Text.Trim = "" Then
            ' A blank town box falls back to the "기존자료없음" entry instead of staying empty.
            cmb_Eup_myun.SelectedItem = "기존자료없음"
        End If
    End Sub

    ''' <summary>
    ''' Each keypad handler's number is one above the digit it appends: Key1 adds "0" and Key10 adds
    ''' "9".
    ''' </summary>
    Private Sub AppendKeypadKey1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "0"

    End Sub

    Private Sub AppendKeypadKey2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "1"
    End Sub

    Private Sub AppendKeypadKey3(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "2"
    End Sub

    Private Sub AppendKeypadKey4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt_guyek_search.Text = txt_guyek_search.Text + "3"
    End Sub

    Private Sub AppendKeypadKey5(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "4"
    End Sub

    Private Sub AppendKeypadKey6(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "5"
    End Sub

    Private Sub AppendKeypadKey7(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "6"
    End Sub

    Private Sub AppendKeypadKey8(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "7"
    End Sub

    Private Sub AppendKeypadKey9(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "8"
    End Sub

    Private Sub AppendKeypadKey10(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txt_guyek_search.Text = txt_guyek_search.Text + "9"
    End Sub

    Private Sub BackspaceKeypad(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Text that is empty or only whitespace is left untouched; otherwise the last character is
        ' removed.
        If Trim(txt_guyek_search.Text) <> "" Then
            If Len(txt_guyek_search.Text) > 1 Then
                txt_guyek_search.Text = Mid(txt_guyek_search.Text, 1, Len(txt_guyek_search.Text) - 1)
            Else
                txt_guyek_search.Text = ""
            End If
        End If

    End Sub

    Private Sub AppendKeypadKey11(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Appends the unit character "건" to the search text.
        txt_guyek_search.Text = txt_guyek_search.Text + "건"

    End Sub

    Public Sub 해당동_읽은DB_예외지역_지도에표시하기()
        Call 해당상점예외지역_전체그리기()
        ' Runs only after every exception area has been sent to the page.
        Call SubmitOnce()
    End Sub

    Public Sub 해당상점예외지역_전체그리기()
        Dim str_money As String = ""
        ' Runs the page script before any area is drawn.
        Call BrowserScriptHelper.TryRunPageScript(wb_juso_guyek_search)
        Dim str_gugan As String
        Dim int_no As Integer, i As Integer
        Dim str_name As String

        ' Uses the count saved by RefreshDongMap, so a direct call draws as many rows as that last
        ' saved count.
        For i = 0 To _exceptionRowCount - 1
            int_no = CInt(DataGridMain.Rows(i).Cells(StringTable.StringTable.GetResourceString(1260356)).Value)
            str_name = DataGridMain.Rows(i).Cells(StringTable.StringTable.GetResourceString(1260368)).Value.ToString + StringTable.StringTable.GetResourceString(1260380)
            str_money = Format(DataGridMain.Rows(i).Cells(StringTable.StringTable.GetResourceString(1260390)).Value, StringTable.StringTable.GetResourceString(1260398))
            str_gugan = DataGridMain.Rows(i).Cells(StringTable.StringTable.GetResourceString(1260418)).Value.ToString.Trim
            ' Rows with a blank segment string are skipped; the label combines the name, the
            ' formatted amount and string-table text.
            If str_gugan <> "" Then Call ShowHighlightMarker(wb_juso_guyek_search, str_gugan, str_name + StringTable.StringTable.GetResourceString(1260432) + str_money + StringTable.StringTable.GetResourceString(1260478))
            ' Lets the form and browser process pending messages between rows so the UI stays
            ' responsive during a long draw.
            Application.DoEvents()
        Next
    End Sub

    Public Sub 지역선택버턴자동조절(ByVal i_heigh As Integer)
        btn_guyek_select1.Height = i_heigh
        btn_guyek_select2.Height = i_heigh
        ' The row-count label is shown only when the buttons are exactly 40 pixels high.
        If i_heigh = 40 Then
            lbl_Bunmu_row_length.Visible = True
        Else
            lbl_Bunmu_row_length.Visible = False
        End If
    End Sub

    Public Sub 상점_해당지역주소_즐겨찾기읽어오기20150515(ByVal s동명 As String)
        Dim bool_found As Boolean
        Dim int_pos As Integer, int_row As Integer, int_count As Integer
        Dim arr_bunmu() As String
        Dim str_bunmu As String
        Dim strSQL As String = ""
        Dim j As Integer

        int_row = 0
        int_pos = 0
        str_bunmu = Trim(GlobalState.str_bunmu_list)
        bool_found = False
        ' Splitting an empty list still gives one element, so a blank list takes the single-entry
        ' branch.
        arr_bunmu = str_bunmu.Split(","c)
        int_count = arr_bunmu.Length

        strSQL = StringTable.StringTable.GetResourceString(1260504)
        ' A single entry uses the whole list in one pair of fragments; several entries use the
        ' first element with their own fragments, each remaining entry with another pair, and a
        ' closing fragment.
        If int_count = 1 Then
            strSQL = strSQL + StringTable.StringTable.GetResourceString(1260636) + Replace(GlobalState.str_bunmu_list, "'", "''") + StringTable.StringTable.GetResourceString(1260682)
            strSQL = strSQL + StringTable.StringTable.GetResourceString(1260692) + Replace(GlobalState.str_bunmu_list, "'", "''") + StringTable.StringTable.GetResourceString(1260728)
        Else
            strSQL = strSQL + StringTable.StringTable.GetResourceString(1260742) + Replace(arr_bunmu(0), "'", "''") + StringTable.StringTable.GetResourceString(1260786)
            strSQL = strSQL + StringTable.StringTable.GetResourceString(1260796) + Replace(arr_bunmu(0), "'", "''") + StringTable.StringTable.GetResourceString(1260830)
            For j = 1 To int_count - 1
                strSQL = strSQL + StringTable.StringTable.GetResourceString(1260840) + Replace(arr_bunmu(j), "'", "''") + StringTable.StringTable.GetResourceString(1260874)
                strSQL = strSQL + StringTable.StringTable.GetResourceString(1260884) + Replace(arr_bunmu(j), "'", "''") + StringTable.StringTable.GetResourceString(1260918)
            Next
            strSQL = strSQL + StringTable.StringTable.GetResourceString(1260928)
        End If
        ' The dong name and store id are appended with their quotes doubled, the same as each list
        ' entry.
        strSQL = strSQL + Replace(s동명, "'", "''")
        strSQL = strSQL + StringTable.StringTable.GetResourceString(1260938) + Replace(GlobalState.str_store_id, "'", "''") + StringTable.StringTable.GetResourceString(1260996)
        strSQL = strSQL + StringTable.StringTable.GetResourceString(1261006)

        If Not ServerRegistry.Database.GetDatatable(strSQL, _dataAdapter, _apartmentTable) Then
        Else
            GetLocationGrid().DataSource = _apartmentTable
        End If

        ' Seven columns are hidden even when the query failed, acting on whatever the grid was
        ' already bound to.
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261052)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261062)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261074)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261086)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261094)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261106)).Visible = False
        GetLocationGrid().Columns(StringTable.StringTable.GetResourceString(1261116)).Visible = False
        ' Stores the resulting row count in _rowCount.
        _rowCount = GetLocationGrid().RowCount
    End Sub

    Public Sub 해당동에_설정된_금액을_읽어오기(ByVal s_검사동이름 As String, ByRef L_해당동금액 As Long)
        '//주문한_해당동에 설정된 금액을 읽어오기
        If DataGridDetail.RowCount > 0 Then
            Dim i As Integer
            For i = 0 To DataGridDetail.RowCount - 1

                ' A linear search on column 4 (trimmed) takes the amount from column 5 of the
                ' first match.
                If DataGridDetail.Rows(i).Cells(4).Value.ToString.Trim = s_검사동이름 Then
                    L_해당동금액 = DataGridDetail.Rows(i).Cells(5).Value
                    Exit For
                End If

            Next
        Else
            ' Only an empty grid forces 0; with rows but no match, the caller's value is left
            ' unchanged.
            L_해당동금액 = 0
        End If

    End Sub

    Private Sub HandleDistanceRateReset(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resets the distance-rate view first, then rebuilds the default screen.
        Call 거리요금제선택2()
        Call 제일처음_기본화면설정하기20150515()
    End Sub

    Public Sub 상점주문초기설정으로돌아가기()

        ' Hides the keypad search box and shows the row-count label again.
        txt_guyek_search.Visible = False
        lbl_Bunmu_row_length.Visible = True


    End Sub

    Private Sub OnResetDefaultScreenClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Call 제일처음_기본화면설정하기20150515()

    End Sub

    Public Sub 거리요금제선택2()
        ' Errors anywhere in this method are skipped, so the map refresh still runs if an earlier
        ' step fails.
        On Error Resume Next

        Call cmb_동선택_text를_동선택_으로표시하기()

        GetLocationGrid2().Visible = False
        Call RefreshDongMap()
    End Sub
End Class
End Namespace
